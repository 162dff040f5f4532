''' <summary>
''' The entity of the order-fulfilment dialogs: the choice of the commitments to process (Seic), the
''' rows proposed for fulfilment (Gndt), the order numbers chosen (Senu) and the data of the documents
''' to generate (Dtac). The host sets and reads its public fields; what it has to tell the user it
''' raises through RemoteEvent.
''' </summary>
Public Class CLEORGNNP

  '--- Selection of the commitments (FRMORSEIC)
  Public strSeicQuery As String = ""
  Public nSeicPriorita As Integer
  Public nSeicMagaz As Integer
  Public strTipoConferma As String = "R"
  Public bDaSelezioneArticoli As Boolean
  Public strWhereFiar As String = ""
  Public lIITTOltomo As Integer
  '--- Order numbers (FRMORSENU)
  Public nSenuAnno As Integer
  Public strSenuSerie As String = " "
  Public lSenuInstid As Integer
  '--- Rows proposed for fulfilment (FRMORGNDT)
  Public strGndtCodart As String = ""
  Public strGndtSerie As String = " "
  Public lGndtNumdoc As Integer
  Public dGndtDispon As Decimal
  Public dGndtQtaass As Decimal
  Public lGndtCommeca As Integer
  Public lGndtLotto As Integer
  Public nGndtFase As Integer
  Public nGndtTaglia As Integer
  '--- Documents to generate (FRMVEDTA1)
  Public nDtacEscomp As Integer
  Public strDtacTipork As String = ""
  Public lDtacNumdoc As Integer
  Public strDtacSerie As String = " "
  Public nDtacAnno As Integer
  Public dDtacDatdoc As Date = New Date(1900, 1, 1)
  Public strDtacDtiniz As String = ""
  Public dDtacOriniz As Decimal
  Public nDtacCodvett As Integer
  Public strDtacAcuradi As String = " "
  Public bDtacVariaAcc As Boolean
  Public bDtacCreaPicking As Boolean
  Public bDtacPickingDistinti As Boolean
  Public bDtacUnaNotaPerImpegno As Boolean

  Protected oApp As CLE__APP
  Protected strDittaCorrente As String = ""
  Protected dsShared As DataSet

  Public Event RemoteEvent As NTSEventHandler

  Public Overridable Function Init(ByVal App As CLE__APP, Optional ByVal strDitta As String = "") As Boolean
    oApp = App
    strDittaCorrente = If(strDitta <> "", strDitta, App.Ditta)
    Return True
  End Function

  Protected Sub ThrowRemoteEvent(ByVal strTipo As String, ByVal strMsg As String)
    RaiseEvent RemoteEvent(Me, New NTSEventArgs(strTipo, strMsg))
  End Sub

  Private Function Errore(ByVal strMsg As String) As Boolean
    ThrowRemoteEvent(NTSEventArgs.TIPO_ERRORE, oApp.Tr(Me, 0, strMsg))
    Return False
  End Function

  ''' <summary>The description of a code of a company table (of the article strCodart, for the phases of
  ''' ARTFASI); 0 means none. An unknown code is reported and gives False.</summary>
  Private Function ValCodice(ByVal strTabella As String, ByVal strCampoCod As String, ByVal strCampoDescr As String, _
                             ByVal strNome As String, ByVal nCodice As Integer, ByRef strDescr As String, _
                             Optional ByVal strCodart As String = Nothing) As Boolean
    Dim dtt As DataTable
    strDescr = ""
    If nCodice = 0 Then Return True
    Dim strSql As String = "SELECT " & strCampoDescr & " FROM " & strTabella & " WHERE codditt = @p0 AND " & strCampoCod & " = @p1"
    If strCodart Is Nothing Then
      dtt = oApp.Db.ApriQuery(strSql, strDittaCorrente, nCodice)
    Else
      dtt = oApp.Db.ApriQuery(strSql & " AND af_codart = @p2", strDittaCorrente, nCodice, strCodart)
    End If
    If dtt.Rows.Count = 0 Then Return Errore(strNome & " " & nCodice & " inesistente")
    strDescr = NTSCStr(dtt.Rows(0)(0))
    Return True
  End Function

  Private Shared Function Sql(ByVal strTesto As String) As String
    Return "'" & strTesto.Replace("'", "''") & "'"
  End Function

  Private Shared Function SqlData(ByVal strData As String) As String
    Return "'" & NTSCDate(IntSetDate(strData)).ToString("yyyy-MM-dd") & "'"
  End Function

#Region "Selezione impegni (FRMORSEIC)"

  ''' <summary>Reads the data of the company that the entity works for; reports a company that does not exist.</summary>
  Public Overridable Function LeggiDatiDitta(ByVal strDitta As String) As Boolean
    strDittaCorrente = strDitta
    If oApp.Db.ApriQuery("SELECT * FROM ANADITT WHERE codditt = @p0", strDitta).Rows.Count = 0 Then
      Return Errore("La ditta '" & strDitta & "' non esiste nell'archivio ditte")
    End If
    Return True
  End Function

  Public Overridable Function edCodcage_Validated(ByVal nCodcage As Integer, ByRef strDescr As String) As Boolean
    Return ValCodice("TABCAGE", "tb_codcage", "tb_descage", "Agente", nCodcage, strDescr)
  End Function

  Public Overridable Function edTipoBf_Validated(ByVal nTipobf As Integer, ByRef strDescr As String) As Boolean
    Return ValCodice("TABTPBF", "tb_codtpbf", "tb_destpbf", "Tipo bolla/fattura", nTipobf, strDescr)
  End Function

  Public Overridable Function edCodzona_Validated(ByVal nCodzona As Integer, ByRef strDescr As String) As Boolean
    Return ValCodice("TABZONE", "tb_codzone", "tb_deszone", "Zona", nCodzona, strDescr)
  End Function

  ''' <summary>Refuses, with a message, a customer, date or job range whose start is after its end, and
  ''' a date that can't be read. An empty date leaves that end of the range open.</summary>
  Public Overridable Function CheckSelection(ByVal strDalcliente As String, ByVal strAlcliente As String, _
                                             ByVal strDalladata As String, ByVal strAlladata As String, _
                                             ByVal strCommecaini As String, ByVal strCommecafin As String) As Boolean
    If NTSCInt(strDalcliente) > NTSCInt(strAlcliente) Then Return Errore("Il cliente iniziale non può essere maggiore del cliente finale")
    For Each strData As String In {strDalladata, strAlladata}
      If strData.Trim <> "" AndAlso Not IsDate(IntSetDate(strData)) Then Return Errore("Data non valida: " & strData)
    Next
    If strDalladata.Trim <> "" AndAlso strAlladata.Trim <> "" AndAlso _
       NTSCDate(IntSetDate(strDalladata)) > NTSCDate(IntSetDate(strAlladata)) Then
      Return Errore("La data iniziale non può essere successiva alla data finale")
    End If
    If NTSCInt(strCommecaini) > NTSCInt(strCommecafin) Then Return Errore("La commessa iniziale non può essere maggiore della commessa finale")
    Return True
  End Function

  ''' <summary>
  ''' Composes into strSeicQuery the SELECT of the company's open commitment rows that the choices
  ''' describe, in the order of the priority, at most strMaxnumord orders (9999: all); with bTutto
  ''' the customer, date, type, agent, zone, confirmation and job choices are left out.
  ''' </summary>
  Public Overridable Sub ComponiQuerySeic(ByVal strADataCons As String, ByVal strCodmaga As String, ByVal strSerie As String, _
      ByVal bTutto As Boolean, ByVal bTuttiClienti As Boolean, ByVal strDalcliente As String, ByVal strAlcliente As String, _
      ByVal bTutteDate As Boolean, ByVal strDalladata As String, ByVal strAlladata As String, _
      ByVal bTutteBolle As Boolean, ByVal strTipobf As String, _
      ByVal bTuttiAgenti As Boolean, ByVal strCodcage As String, _
      ByVal bTutteZone As Boolean, ByVal strCodzona As String, _
      ByVal bConf As Boolean, ByVal strCommecaini As String, ByVal strCommecafin As String, _
      ByVal bImp0 As Boolean, ByVal bImp1 As Boolean, ByVal bImp2 As Boolean, ByVal bSoloasaldo As Boolean, _
      ByVal strMaxnumord As String, ByVal bPriorData As Boolean, ByVal bPriorCliente As Boolean, _
      ByVal bPriorNumero As Boolean, ByVal bPriorAffidab As Boolean)

    Dim strFrom As String = " FROM TESTORD INNER JOIN MOVORD ON MOVORD.codditt = TESTORD.codditt AND MOVORD.mo_tipork = TESTORD.td_tipork" & _
      " AND MOVORD.mo_anno = TESTORD.td_anno AND MOVORD.mo_serie = TESTORD.td_serie AND MOVORD.mo_numord = TESTORD.td_numord" & _
      " LEFT JOIN ANAGRA ON ANAGRA.codditt = TESTORD.codditt AND ANAGRA.an_conto = TESTORD.td_conto"
    Dim strWhere As String = " WHERE TESTORD.codditt = " & Sql(strDittaCorrente) & _
      " AND TESTORD.td_tipork = " & Sql(If(bImp2, "Y", If(bImp1, "X", "R"))) & _
      " AND MOVORD.mo_flevas <> 'C' AND MOVORD.mo_quant > MOVORD.mo_quaeva" & _
      " AND date(MOVORD.mo_datcons) <= " & SqlData(strADataCons) & _
      " AND MOVORD.mo_magaz = " & NTSCInt(strCodmaga)
    Dim strOrdine As String
    Dim strOrdineOrdini As String

    If strSerie <> "*" Then strWhere &= " AND TESTORD.td_serie = " & Sql(strSerie)
    If Not bTutto Then
      If Not bTuttiClienti Then strWhere &= " AND TESTORD.td_conto BETWEEN " & NTSCInt(strDalcliente) & " AND " & NTSCInt(strAlcliente)
      If Not bTutteDate Then
        If strDalladata.Trim <> "" Then strWhere &= " AND date(TESTORD.td_datord) >= " & SqlData(strDalladata)
        If strAlladata.Trim <> "" Then strWhere &= " AND date(TESTORD.td_datord) <= " & SqlData(strAlladata)
      End If
      If Not bTutteBolle Then strWhere &= " AND TESTORD.td_tipobf = " & NTSCInt(strTipobf)
      If Not bTuttiAgenti Then strWhere &= " AND TESTORD.td_codcage = " & NTSCInt(strCodcage)
      If Not bTutteZone Then strWhere &= " AND ANAGRA.an_zona = " & NTSCInt(strCodzona)
      If bConf Then strWhere &= If(strTipoConferma = "R", " AND MOVORD.mo_confermato = 'S'", " AND TESTORD.td_confermato = 'S'")
      strWhere &= " AND MOVORD.mo_commeca BETWEEN " & NTSCInt(strCommecaini) & " AND " & NTSCInt(strCommecafin)
    End If
    If bSoloasaldo Then strWhere &= " AND TESTORD.td_soloasaldo = 'S'"
    If NTSCInt(oApp.Db.Scalare("SELECT COUNT(*) FROM TTOLTOMO WHERE codditt = @p0 AND instid = @p1", strDittaCorrente, lIITTOltomo)) > 0 Then
      strWhere &= " AND EXISTS (SELECT 1 FROM TTOLTOMO WHERE TTOLTOMO.codditt = TESTORD.codditt AND TTOLTOMO.instid = " & lIITTOltomo & _
        " AND TTOLTOMO.tt_anno = TESTORD.td_anno AND TTOLTOMO.tt_serie = TESTORD.td_serie AND TTOLTOMO.tt_numord = TESTORD.td_numord)"
    End If
    If bDaSelezioneArticoli Then
      strWhere &= " AND MOVORD.mo_codart IN (SELECT ARTICO.ar_codart FROM ARTICO WHERE ARTICO.codditt = TESTORD.codditt AND (" & strWhereFiar & "))"
    End If

    Const strChiave As String = "TESTORD.td_anno, TESTORD.td_serie, TESTORD.td_numord"
    If bPriorCliente Then
      nSeicPriorita = 2
      strOrdineOrdini = "TESTORD.td_conto, " & strChiave
      strOrdine = strOrdineOrdini & ", MOVORD.mo_riga"
    ElseIf bPriorNumero Then
      nSeicPriorita = 3
      strOrdineOrdini = "date(TESTORD.td_datord), " & strChiave
      strOrdine = strOrdineOrdini & ", MOVORD.mo_riga"
    ElseIf bPriorAffidab Then
      nSeicPriorita = 4
      strOrdineOrdini = "ANAGRA.an_affidab DESC, TESTORD.td_conto, " & strChiave
      strOrdine = strOrdineOrdini & ", MOVORD.mo_riga"
    Else
      nSeicPriorita = 1
      strOrdineOrdini = "MIN(date(MOVORD.mo_datcons)), " & strChiave
      strOrdine = "date(MOVORD.mo_datcons), " & strChiave & ", MOVORD.mo_riga"
    End If
    nSeicMagaz = NTSCInt(strCodmaga)

    If NTSCInt(strMaxnumord) > 0 AndAlso NTSCInt(strMaxnumord) < 9999 Then
      strWhere &= " AND (" & strChiave & ") IN (SELECT " & strChiave & strFrom & strWhere & _
        " GROUP BY " & strChiave & " ORDER BY " & strOrdineOrdini & " LIMIT " & NTSCInt(strMaxnumord) & ")"
    End If
    strSeicQuery = "SELECT MOVORD.codditt, MOVORD.mo_tipork, MOVORD.mo_anno, MOVORD.mo_serie, MOVORD.mo_numord, MOVORD.mo_riga," & _
      " MOVORD.mo_codart, MOVORD.mo_magaz, MOVORD.mo_datcons, MOVORD.mo_quant - MOVORD.mo_quaeva AS xx_daevadere, TESTORD.td_conto" & _
      strFrom & strWhere & " ORDER BY " & strOrdine
  End Sub

  ''' <summary>Stores the order numbers of the column tt_numord, with year nSenuAnno and series
  ''' strSenuSerie, in TTOLTOMO under instance lSenuInstid. An empty list or a number below 1 is refused.</summary>
  Public Overridable Function SenuSalva(ByVal dttNumeri As DataTable) As Boolean
    Dim lstNumeri As New List(Of Integer)
    For Each dr As DataRow In dttNumeri.Rows
      If dr.RowState = DataRowState.Deleted OrElse NTSCStr(dr("tt_numord")).Trim = "" Then Continue For
      If NTSCInt(dr("tt_numord")) < 1 Then Return Errore("Numero d'ordine non valido: " & NTSCStr(dr("tt_numord")))
      lstNumeri.Add(NTSCInt(dr("tt_numord")))
    Next
    If lstNumeri.Count = 0 Then Return Errore("Indicare almeno un numero d'ordine")
    oApp.Db.Esegui("DELETE FROM TTOLTOMO WHERE codditt = @p0 AND instid = @p1", strDittaCorrente, lSenuInstid)
    For Each nNumero As Integer In lstNumeri
      oApp.Db.Esegui("INSERT INTO TTOLTOMO (codditt, instid, tt_anno, tt_serie, tt_numord) VALUES (@p0, @p1, @p2, @p3, @p4)", _
                     strDittaCorrente, lSenuInstid, nSenuAnno, strSenuSerie, nNumero)
    Next
    Return True
  End Function

#End Region

#Region "Dettaglio righe impegni (FRMORGNDT)"

  Private Const GNDT_CHIAVE As String = " WHERE codditt = @p0 AND mn_anno = @p1 AND mn_serie = @p2 AND mn_numord = @p3 AND mn_riga = @p4 AND mn_rigaa = @p5"

  Private Function GndtParChiave(ByVal dr As DataRow, ByVal ParamArray oAltri() As Object) As Object()
    Dim oPar As New List(Of Object) From {strDittaCorrente, dr("mn_anno"), dr("mn_serie"), dr("mn_numord"), dr("mn_riga"), dr("mn_rigaa")}
    oPar.AddRange(oAltri)
    Return oPar.ToArray
  End Function

  Private Const GNDT_ARTICOLO As String = " WHERE codditt = @p0 AND mn_codart = @p1 AND mn_commeca = @p2 AND mn_lotto = @p3 AND mn_fase = @p4 AND mn_tcindtagl = @p5"

  ''' <summary>
  ''' Fills ds's table TTMOPERNP with the company's work rows of the order lGndtNumdoc/strGndtSerie, or,
  ''' when strGndtCodart is set, of that article with job, lot, phase and size as the Gndt fields give
  ''' them; with the job's description, the lot's text code and description and the size's description.
  ''' </summary>
  Public Overridable Function GndtApri(ByVal strDitta As String, ByRef ds As DataSet) As Boolean
    Dim dtt As DataTable
    Dim strSql As String = "SELECT TTMOPERNP.*, COMMESS.co_descr1 AS xx_commeca, ANALOTTI.alo_lottox AS xx_lottox," & _
      " ANALOTTI.alo_descr AS xx_lotto, TABTAGL.tb_destagl AS mn_tctaglia FROM TTMOPERNP" & _
      " LEFT JOIN COMMESS ON COMMESS.codditt = TTMOPERNP.codditt AND COMMESS.co_comme = TTMOPERNP.mn_commeca" & _
      " LEFT JOIN ANALOTTI ON ANALOTTI.codditt = TTMOPERNP.codditt AND ANALOTTI.alo_codart = TTMOPERNP.mn_codart AND ANALOTTI.alo_lotto = TTMOPERNP.mn_lotto" & _
      " LEFT JOIN TABTAGL ON TABTAGL.codditt = TTMOPERNP.codditt AND TABTAGL.tb_codtagl = TTMOPERNP.mn_tcindtagl" & _
      " WHERE TTMOPERNP.codditt = @p0 AND "
    strDittaCorrente = strDitta
    If strGndtCodart = "" Then
      dtt = oApp.Db.ApriQuery(strSql & "mn_numord = @p1 AND mn_serie = @p2 ORDER BY mn_riga, mn_rigaa", strDitta, lGndtNumdoc, strGndtSerie)
    Else
      dtt = oApp.Db.ApriQuery(strSql & "mn_codart = @p1 AND mn_commeca = @p2 AND mn_lotto = @p3 AND mn_fase = @p4 AND mn_tcindtagl = @p5" & _
        " ORDER BY mn_datcons, mn_numord, mn_riga, mn_rigaa", strDitta, strGndtCodart, lGndtCommeca, lGndtLotto, nGndtFase, nGndtTaglia)
    End If
    If ds.Tables.Contains("TTMOPERNP") Then
      ds.Tables("TTMOPERNP").Clear()
      ds.Tables("TTMOPERNP").Merge(dtt)
    Else
      dtt.TableName = "TTMOPERNP"
      ds.Tables.Add(dtt)
    End If
    ds.Tables("TTMOPERNP").AcceptChanges()
    dsShared = ds
    Return True
  End Function

  ''' <summary>Whether a row of the rows opened by GndtApri has been changed since it was read.</summary>
  Public Overridable Function GndtRecordIsChanged() As Boolean
    Return dsShared IsNot Nothing AndAlso dsShared.Tables("TTMOPERNP").GetChanges IsNot Nothing
  End Function

  ''' <summary>
  ''' Writes the changed rows' quantity, packages and "fulfilled in full" to TTMOPERNP (bDelete: removes
  ''' them). In article mode a change that raises the article's assigned total (job, lot, phase and
  ''' size as given) above dGndtDispon is reported and nothing is written.
  ''' </summary>
  Public Overridable Function GndtSalva(ByVal bDelete As Boolean, ByVal strCommeca As String, ByVal strLotto As String, _
                                        ByVal strFase As String, ByVal strTaglia As String) As Boolean
    Dim dttMod As DataTable = dsShared.Tables("TTMOPERNP").GetChanges(DataRowState.Modified)
    If dttMod Is Nothing Then Return True
    If strGndtCodart <> "" AndAlso Not bDelete Then
      Dim dQta As Decimal = NTSCDec(oApp.Db.Scalare("SELECT SUM(mn_mmquant) FROM TTMOPERNP" & GNDT_ARTICOLO, strDittaCorrente, _
        strGndtCodart, NTSCInt(strCommeca), NTSCInt(strLotto), NTSCInt(strFase), NTSCInt(strTaglia)))
      Dim dVariazione As Decimal = 0
      For Each dr As DataRow In dttMod.Rows
        dVariazione += NTSCDec(dr("mn_mmquant")) - NTSCDec(dr("mn_mmquant", DataRowVersion.Original))
      Next
      dQta += dVariazione
      If dVariazione > 0 AndAlso dQta > dGndtDispon Then
        Return Errore("La quantità assegnata (" & dQta.ToString(oApp.FormatQta) & ") supera la quantità disponibile (" & _
                      dGndtDispon.ToString(oApp.FormatQta) & ")")
      End If
    End If
    For Each dr As DataRow In dttMod.Rows
      If bDelete Then
        oApp.Db.Esegui("DELETE FROM TTMOPERNP" & GNDT_CHIAVE, GndtParChiave(dr))
      Else
        oApp.Db.Esegui("UPDATE TTMOPERNP SET mn_mmquant = @p6, mn_mmcolli = @p7, mn_mmflevas = @p8" & GNDT_CHIAVE, _
          GndtParChiave(dr, NTSCDec(dr("mn_mmquant")), NTSCDec(dr("mn_mmcolli")), NTSCStr(dr("mn_mmflevas"))))
      End If
    Next
    dsShared.Tables("TTMOPERNP").AcceptChanges()
    Return True
  End Function

  ''' <summary>Whether the row saved from drRiga stands in TTMOPERNP with the quantity it was saved
  ''' with, so that ds is read again to show what is stored.</summary>
  Public Overridable Function AggiornaQtaLottoSuTTMOPERNP(ByVal drRiga As DataRow, ByVal ds As DataSet) As Boolean
    Dim oQta As Object = oApp.Db.Scalare("SELECT mn_mmquant FROM TTMOPERNP" & GNDT_CHIAVE, GndtParChiave(drRiga))
    Return oQta IsNot Nothing AndAlso NTSCDec(oQta) = NTSCDec(drRiga("mn_mmquant"))
  End Function

  ''' <summary>The article's assigned quantity, the sum of mn_mmquant over its rows, as expr1 in dsKey's
  ''' table TTMOPERNP.</summary>
  Public Overridable Sub GetSumTTMopernp(ByVal strCodart As String, ByVal strCommeca As String, ByVal strLotto As String, _
                                         ByVal strFase As String, ByVal strTaglia As String, ByRef dsKey As DataSet)
    Dim dtt As DataTable = oApp.Db.ApriQuery("SELECT SUM(mn_mmquant) AS expr1 FROM TTMOPERNP" & GNDT_ARTICOLO, strDittaCorrente, _
      strCodart, NTSCInt(strCommeca), NTSCInt(strLotto), NTSCInt(strFase), NTSCInt(strTaglia))
    dtt.TableName = "TTMOPERNP"
    dsKey = New DataSet
    dsKey.Tables.Add(dtt)
  End Sub

  ''' <summary>Puts the row at nPosition of the rows that strFilter shows back to its stored values.</summary>
  Public Overridable Sub GndtRipristina(ByVal nPosition As Integer, ByVal strFilter As String)
    Dim dv As New DataView(dsShared.Tables("TTMOPERNP"), strFilter, "", DataViewRowState.CurrentRows)
    If nPosition >= 0 AndAlso nPosition < dv.Count Then dv(nPosition).Row.RejectChanges()
  End Sub

  ''' <summary>The customer's row of ANAGRA, or Nothing.</summary>
  Public Overridable Sub GetAnagra(ByVal strConto As String, ByRef drAnagra As DataRow)
    Dim dtt As DataTable = oApp.Db.ApriQuery("SELECT * FROM ANAGRA WHERE codditt = @p0 AND an_conto = @p1", strDittaCorrente, NTSCInt(strConto))
    drAnagra = If(dtt.Rows.Count = 0, Nothing, dtt.Rows(0))
  End Sub

  ''' <summary>The customer's destination row of DESTDIV, or Nothing.</summary>
  Public Overridable Sub GetDestDiv(ByVal strConto As String, ByVal strCoddest As String, ByRef drDest As DataRow)
    Dim dtt As DataTable = oApp.Db.ApriQuery("SELECT * FROM DESTDIV WHERE codditt = @p0 AND dd_conto = @p1 AND dd_coddest = @p2", _
                                             strDittaCorrente, NTSCInt(strConto), NTSCInt(strCoddest))
    drDest = If(dtt.Rows.Count = 0, Nothing, dtt.Rows(0))
  End Sub

  Public Overridable Function edCommeca_Validated(ByVal nCommeca As Integer, ByRef strDescr As String) As Boolean
    Return ValCodice("COMMESS", "co_comme", "co_descr1", "Commessa", nCommeca, strDescr)
  End Function

  Public Overridable Function edTaglia_Validated(ByVal nTaglia As Integer, ByRef strDescr As String) As Boolean
    Return ValCodice("TABTAGL", "tb_codtagl", "tb_destagl", "Taglia", nTaglia, strDescr)
  End Function

  ''' <summary>The description of the phase of the article strGndtCodart.</summary>
  Public Overridable Function edFase_Validated(ByVal nFase As Integer, ByRef strDescr As String) As Boolean
    Return ValCodice("ARTFASI", "af_fase", "af_descr", "Fase dell'articolo " & strGndtCodart, nFase, strDescr, strGndtCodart)
  End Function

#End Region

#Region "Dati documenti da generare (FRMVEDTA1)"

  ''' <summary>The first free number for the type, series and year: the last one used, plus one.</summary>
  Public Overridable Function LegNuma(ByVal strTipork As String, ByVal strSerie As String, ByVal nAnno As Integer) As Integer
    Return NTSCInt(oApp.Db.Scalare("SELECT tb_numero FROM TABNUMA WHERE codditt = @p0 AND tb_tipork = @p1 AND tb_serie = @p2 AND tb_anno = @p3", _
                                   strDittaCorrente, strTipork, strSerie, nAnno)) + 1
  End Function

  ''' <summary>Licence check: whether the company's picking modules are licensed. This program holds no
  ''' licence, so they never are.</summary>
  Public Overridable Function ControllaModuliPickingAnazmod() As Boolean
    Return False
  End Function

  ''' <summary>Refuses, with a message, a year that is not a year and a document date outside it.</summary>
  Public Overridable Function DtacCheckSelection(ByVal strAnno As String, ByVal strDatdoc As String) As Boolean
    Dim nAnno As Integer
    If Not Integer.TryParse(strAnno.Trim, nAnno) OrElse nAnno < 1900 OrElse nAnno > 2099 Then Return Errore("Anno non valido: " & strAnno)
    If Not IsDate(IntSetDate(strDatdoc)) OrElse NTSCDate(IntSetDate(strDatdoc)).Year <> nAnno Then
      Return Errore("La data del documento deve essere una data dell'anno " & nAnno)
    End If
    Return True
  End Function

  Public Overridable Function edVettor_Validated(ByVal nVettor As Integer, ByRef strDescr As String) As Boolean
    Return ValCodice("TABVETT", "tb_codvett", "tb_desvett", "Vettore", nVettor, strDescr)
  End Function

#End Region

End Class
