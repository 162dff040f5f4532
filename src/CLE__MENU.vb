''' <summary>
''' The menu that opens the forms: code checks against the company's tables, the settings stored in the
''' database, the instance numbers of the work tables and the licensed modules.
''' </summary>
Public Class CLE__MENU

  Public App As CLE__APP

  Public Sub New(ByVal oApp As CLE__APP)
    App = oApp
  End Sub

  ''' <summary>
  ''' Checks that the code stands in the table and gives its description and row. Code 0 of a numeric
  ''' (tipo "N") table means none and is valid. ANALOTTI: the lots of the article strParam1;
  ''' ANADITAC: the additional data of a company.
  ''' </summary>
  Public Function ValCodiceDb(ByVal strCodice As String, ByVal strDitta As String, ByVal strTabella As String, _
                              ByVal strTipo As String, ByRef strDescr As String, ByRef dttOut As DataTable, _
                              ByVal strParam1 As String, ByVal strParam2 As String, ByVal strParam3 As String) As Boolean
    strDescr = ""
    If strTipo = "N" AndAlso NTSCInt(strCodice) = 0 Then
      dttOut = New DataTable
      Return True
    End If
    Select Case strTabella.ToUpper
      Case "ANALOTTI"
        dttOut = App.Db.ApriQuery("SELECT * FROM ANALOTTI WHERE codditt = @p0 AND alo_codart = @p1 AND alo_lotto = @p2", _
                                  strDitta, strParam1, NTSCInt(strCodice))
        If dttOut.Rows.Count > 0 Then strDescr = NTSCStr(dttOut.Rows(0)("alo_descr"))
      Case "ANADITAC"
        dttOut = App.Db.ApriQuery("SELECT * FROM ANADITAC WHERE codditt = @p0", strCodice)
      Case Else
        Throw New ArgumentException("ValCodiceDb: tabella " & strTabella & " non gestita")
    End Select
    Return dttOut.Rows.Count > 0
  End Function

  Private Function LeggiSetting(ByVal strDitta As String, ByVal strProgramma As String, ByVal strSezione As String, _
                                ByVal strSottosez As String, ByVal strChiave As String, ByVal strDefault As String) As String
    Dim oValore As Object = App.Db.Scalare("SELECT st_valore FROM SETTINGS WHERE st_codditt = @p0 AND st_programma = @p1 " & _
      "AND st_sezione = @p2 AND st_sottosez = @p3 AND st_chiave = @p4", _
      strDitta, strProgramma.ToUpper, strSezione.ToUpper, strSottosez.ToUpper, strChiave.ToUpper)
    If oValore Is Nothing OrElse IsDBNull(oValore) Then Return strDefault
    Return NTSCStr(oValore)
  End Function

  ''' <summary>The setting of the program, or strDefault when it was never stored. Names are read
  ''' regardless of case.</summary>
  Public Function GetSettingBus(ByVal strProgramma As String, ByVal strSezione As String, ByVal strSottosez As String, _
                                ByVal strChiave As String, ByVal strDefault As String, ByVal strDescr As String, _
                                ByVal strValoriAmmessi As String) As String
    Return LeggiSetting("", strProgramma, strSezione, strSottosez, strChiave, strDefault)
  End Function

  ''' <summary>The setting as GetSettingBus, kept for one company.</summary>
  Public Function GetSettingBusDitt(ByVal strDitta As String, ByVal strProgramma As String, ByVal strSezione As String, _
                                    ByVal strSottosez As String, ByVal strChiave As String, ByVal strDefault As String, _
                                    ByVal strDescr As String, ByVal strValoriAmmessi As String) As String
    Return LeggiSetting(strDitta, strProgramma, strSezione, strSottosez, strChiave, strDefault)
  End Function

  Public Sub SaveSettingBus(ByVal strProgramma As String, ByVal strSezione As String, ByVal strSottosez As String, _
                            ByVal strChiave As String, ByVal strValore As String, ByVal strDescr As String, _
                            ByVal strTipo As String, ByVal strValoriAmmessi As String, ByVal strNote As String)
    App.Db.Esegui("INSERT OR REPLACE INTO SETTINGS (st_codditt, st_programma, st_sezione, st_sottosez, st_chiave, st_valore) " & _
      "VALUES ('', @p0, @p1, @p2, @p3, @p4)", strProgramma.ToUpper, strSezione.ToUpper, strSottosez.ToUpper, strChiave.ToUpper, strValore)
  End Sub

  ''' <summary>A new instance number for the rows that one use of a work table writes; the numbers are
  ''' kept per table and, unless bNoDitta, per company.</summary>
  Public Function GetTblInstId(ByVal strTabella As String, ByVal bNoDitta As Boolean) As Integer
    Dim strDitta As String = If(bNoDitta, "", App.Ditta)
    App.Db.Esegui("INSERT OR IGNORE INTO INSTID (ii_codditt, ii_tabella, ii_ultimo) VALUES (@p0, @p1, 0)", strDitta, strTabella.ToUpper)
    App.Db.Esegui("UPDATE INSTID SET ii_ultimo = ii_ultimo + 1 WHERE ii_codditt = @p0 AND ii_tabella = @p1", strDitta, strTabella.ToUpper)
    Return NTSCInt(App.Db.Scalare("SELECT ii_ultimo FROM INSTID WHERE ii_codditt = @p0 AND ii_tabella = @p1", strDitta, strTabella.ToUpper))
  End Function

  ''' <summary>Empties the rows of one instance of a work table, of the current company unless bNoDitta.</summary>
  Public Sub ResetTblInstId(ByVal strTabella As String, ByVal bNoDitta As Boolean, ByVal lInstId As Integer)
    If bNoDitta Then
      App.Db.Esegui("DELETE FROM " & strTabella & " WHERE instid = @p0", lInstId)
    Else
      App.Db.Esegui("DELETE FROM " & strTabella & " WHERE instid = @p0 AND codditt = @p1", lInstId, App.Ditta)
    End If
  End Sub

  ''' <summary>Licence check: the extended modules licensed to the company. This program holds no
  ''' licence, so none is, whatever the company.</summary>
  Public Function ModuliExtDittaDitt(ByVal strDitta As String) As Integer
    Return 0
  End Function

  ''' <summary>Licence check: the additional modules licensed to the company; none, as above.</summary>
  Public Function ModuliSupDittaDitt(ByVal strDitta As String) As Integer
    Return 0
  End Function

End Class
