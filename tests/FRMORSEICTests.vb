''' <summary>
''' Checks the FRMORSEIC selection dialog, which on confirm composes a query into the entity's
''' strSeicQuery; Selezionati runs it and lists mo_numord in the result's order. Impegni seeds seven
''' one-row orders. Four are kept out by default: order 4 for a delivery date past the bound that
''' Conferma types, 5 for quaeva equal to quant, 6 for flevas C, and 7 for tipork Y. That leaves
''' 2,1,3 in delivery-date order. Conferma opens a fresh dialog for each set of choices, so each
''' assertion shows what that one choice keeps, while saved settings persist across dialogs.
''' </summary>
Public Class FRMORSEICTests

  ''' <summary>Orders (key anno/serie/numero) with one open row each, and the customers, agents, zones
  ''' and articles they name.</summary>
  Private Shared Sub Impegni(ByVal amb As Ambiente)
    ' 1001 and 2001 are in zone 5 and 1002 in zone 6; by an_affidab, 1002 (9) ranks over 2001 (5),
    ' which ranks over 1001 (1).
    amb.Sql("INSERT INTO ANAGRA (codditt, an_conto, an_descr1, an_zona, an_affidab) VALUES ('DEMO', 1001, 'Rossi Srl', 5, 1), ('DEMO', 1002, 'Bianchi Spa', 6, 9), ('DEMO', 2001, 'Verdi Sas', 5, 5)")
    amb.Sql("INSERT INTO TABCAGE VALUES ('DEMO', 3, 'Agente Tre')")
    amb.Sql("INSERT INTO ARTICO (codditt, ar_codart, ar_descr) VALUES ('DEMO', 'ART1', 'Vite'), ('DEMO', 'ART2', 'Bullone'), ('DEMO', 'BRT3', 'Dado')")
    '                 numero serie conto datord        tipobf agente conf  tipork saldo  codart datcons      quant quaeva flevas commessa
    Ordine(amb, 1, "A", 1001, "2026-11-02", 1, 3, "S", "R", "N", "ART1", "2026-12-01", 10, 0, " ", 0)
    ' Order 2 alone has conf N, saldo S, bill type 2, no agent and commessa 7, and it has the
    ' earliest delivery date, which puts it first by default.
    Ordine(amb, 2, "A", 1002, "2026-11-05", 2, 0, "N", "R", "S", "ART2", "2026-11-20", 10, 0, " ", 7)
    ' Order 3 alone is series B, customer 2001 and article BRT3, and it has the earliest order
    ' date.
    Ordine(amb, 3, "B", 2001, "2026-10-01", 1, 3, "S", "R", "N", "BRT3", "2026-12-05", 10, 0, " ", 0)
    ' Besides the order date, each of orders 4 to 7 differs from order 1 in one field: delivery
    ' date, quaeva, flevas and tipork in turn.
    Ordine(amb, 4, "A", 1001, "2026-11-03", 1, 3, "S", "R", "N", "ART1", "2099-01-01", 10, 0, " ", 0)
    Ordine(amb, 5, "A", 1001, "2026-11-04", 1, 3, "S", "R", "N", "ART1", "2026-12-01", 10, 10, " ", 0)
    Ordine(amb, 6, "A", 1001, "2026-11-04", 1, 3, "S", "R", "N", "ART1", "2026-12-01", 10, 0, "C", 0)
    Ordine(amb, 7, "A", 1001, "2026-11-04", 1, 3, "S", "Y", "N", "ART1", "2026-12-01", 10, 0, " ", 0)
  End Sub

  Private Shared Sub Ordine(ByVal amb As Ambiente, ByVal nNum As Integer, ByVal strSerie As String, ByVal nConto As Integer, _
                            ByVal strDatord As String, ByVal nTipobf As Integer, ByVal nAgente As Integer, ByVal strConf As String, _
                            ByVal strTipork As String, ByVal strSaldo As String, ByVal strCodart As String, ByVal strDatcons As String, _
                            ByVal dQuant As Decimal, ByVal dQuaeva As Decimal, ByVal strFlevas As String, ByVal nCommessa As Integer)
    ' Header and row are inserted without column lists, so the arguments follow the tables' column
    ' order; both get the same tipork, series, number and conf value.
    amb.Sql("INSERT INTO TESTORD VALUES ('DEMO', @p0, 2026, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)", _
            strTipork, strSerie, nNum, nConto, strDatord, nTipobf, nAgente, strConf, strSaldo)
    amb.Sql("INSERT INTO MOVORD VALUES ('DEMO', @p0, 2026, @p1, @p2, 1, @p3, 1, @p4, @p5, @p6, @p7, @p8, @p9)", _
            strTipork, strSerie, nNum, strCodart, strDatcons, dQuant, dQuaeva, strFlevas, nCommessa, strConf)
  End Sub

  ''' <summary>The order numbers that the composed query selects, in its order.</summary>
  Private Shared Function Selezionati(ByVal amb As Ambiente) As String
    ' Runs the query left in the entity by the last confirm and joins mo_numord in that query's
    ' order, so ordering and limits are part of what gets compared.
    Return String.Join(",", amb.oApp.Db.ApriQuery(amb.oCleGnnp.strSeicQuery).Rows.Cast(Of DataRow).Select(Function(r) CStr(r("mo_numord"))))
  End Function

  <Fact>
  Public Sub AperturaLeggeImpostazioniEDitta()
    Using amb As New Ambiente
      ' Settings saved before opening are read when the dialog opens: TipoConferma becomes
      ' strTipoConferma, and with ElaboraClientiBloccati at 1 the info text speaks of non-blocked
      ' orders.
      amb.oMenu.SaveSettingBus("BSORGNNP", "OPZIONI", ".", "TipoConferma", "T", " ", "NS.", "...", "...")
      amb.oMenu.SaveSettingBus("BSORGNNP", "OPZIONI", ".", "ElaboraClientiBloccati", "1", " ", "NS.", "...", "...")
      Dim frm As FRMORSEIC = amb.Apri(Of FRMORSEIC)()
      ' lIITTOltomo grows by one with each opening, as the second opening below checks.
      Dim lPrimo As Integer = amb.oCleGnnp.lIITTOltomo
      Assert.Equal("T", amb.oCleGnnp.strTipoConferma)
      Assert.StartsWith("Saranno trattati solo gli Impegni non bloccati", frm.lbInfo.Text)
      Assert.Equal("9999", frm.edMaxnumord.Text)
      Assert.Equal("*", frm.edSerie.Text)
      Assert.Same(frm.cmdOk, frm.Controls.Find("cmdOk", True).Single)
      Assert.Empty(amb.oApp.lstMsg)
      frm.Close()
      amb.Apri(Of FRMORSEIC)().Close()
      Assert.Equal(lPrimo + 1, amb.oCleGnnp.lIITTOltomo)
      ' A firm that ANADITT does not contain is reported in one message when the dialog opens.
      amb.oApp.Ditta = "XXX"
      amb.Apri(Of FRMORSEIC)()
      Assert.Contains("La ditta 'XXX' non esiste", amb.oApp.lstMsg.Single)
    End Using
  End Sub

  <Fact>
  Public Sub CodiciConDescrizione()
    Using amb As New Ambiente
      amb.Sql("INSERT INTO TABCAGE VALUES ('DEMO', 3, 'Agente Tre')")
      amb.Sql("INSERT INTO TABZONE VALUES ('DEMO', 5, 'Nord')")
      amb.Sql("INSERT INTO TABTPBF VALUES ('DEMO', 2, 'Bolla vendita')")
      Dim frm As FRMORSEIC = amb.Apri(Of FRMORSEIC)()
      frm.opAlcuniAgenti.Checked = True
      frm.opAlcuneZone.Checked = True
      frm.opAlcuneBolle.Checked = True
      ' Digita validates each code on leaving the box and fills the label from TABCAGE, TABZONE
      ' and TABTPBF.
      Ambiente.Digita(frm.edCodcage, "3")
      Ambiente.Digita(frm.edCodzona, "5")
      Ambiente.Digita(frm.edTipobf, "2")
      Assert.Equal("Agente Tre", frm.lbXx_Codcage.Text)
      Assert.Equal("Nord", frm.lbXx_Codzona.Text)
      Assert.Equal("Bolla vendita", frm.lbXx_Tipobf.Text)
      ' An unknown agent is refused with one message, and both the box and the label return to
      ' agent 3.
      Ambiente.Digita(frm.edCodcage, "4")
      Assert.Equal("3", frm.edCodcage.Text)
      Assert.Equal("Agente Tre", frm.lbXx_Codcage.Text)
      Assert.Contains("Agente 4 inesistente", amb.oApp.lstMsg.Single)
    End Using
  End Sub

  <Fact>
  Public Sub ConfermaComponeLaQueryDelleScelte()
    Using amb As New Ambiente
      Impegni(amb)
      Dim frm As FRMORSEIC = amb.Apri(Of FRMORSEIC)()
      ' Set as plain Text, this bound is read only on OK; it is what leaves order 4 out.
      frm.edADataCons.Text = "31/12/2026"
      frm.cmdOk.PerformClick()
      Assert.True(frm.bOk)
      Assert.False(frm.Visible)
      ' Default priority 1 sorts by delivery date: order 2, then 1, then 3.
      Assert.Equal("2,1,3", Selezionati(amb))
      Assert.Equal(1, amb.oCleGnnp.nSeicPriorita)
      Assert.Equal(1, amb.oCleGnnp.nSeicMagaz)
    End Using
  End Sub

  ''' <summary>Opens the dialog, makes the choices and confirms: the orders selected.</summary>
  Private Shared Function Conferma(ByVal amb As Ambiente, ByVal scelte As Action(Of FRMORSEIC)) As String
    Dim frm As FRMORSEIC = amb.Apri(Of FRMORSEIC)()
    ' Text is set directly, without Digita, so these values are only read when OK builds the
    ' query.
    frm.edADataCons.Text = "31/12/2026"
    scelte(frm)
    frm.cmdOk.PerformClick()
    Assert.True(frm.bOk)
    Return Selezionati(amb)
  End Function

  <Fact>
  Public Sub OgniSceltaRestringeLaQuery()
    Using amb As New Ambiente
      Impegni(amb)
      ' Only orders 1 and 3 have conf S.
      Assert.Equal("1,3", Conferma(amb, Sub(f) f.ckConf.Checked = True))
      amb.oMenu.SaveSettingBus("BSORGNNP", "OPZIONI", ".", "TipoConferma", "T", " ", "NS.", "...", "...")
      ' With TipoConferma T, marking only order 2's MOVORD row as confirmed still leaves that
      ' order out.
      Assert.Equal("1,3", Conferma(amb, Sub(f)
                                          amb.Sql("UPDATE MOVORD SET mo_confermato = 'S' WHERE mo_numord = 2")
                                          f.ckConf.Checked = True
                                        End Sub))
      ' Only order 2 has saldo S.
      Assert.Equal("2", Conferma(amb, Sub(f) f.ckConssoloasa.Checked = True))
      Assert.Equal("3", Conferma(amb, Sub(f) f.edSerie.Text = "B"))
      ' An end bound of 1999 admits customers 1001 and 1002 and drops order 3 of customer 2001.
      Assert.Equal("2,1", Conferma(amb, Sub(f)
                                          f.opAlcuniClienti.Checked = True
                                          f.edAlcliente.Text = "1999"
                                        End Sub))
      ' Of the orders still eligible, only order 1 falls in this range of order dates: order 2 is
      ' a day later and order 3 a month earlier.
      Assert.Equal("1", Conferma(amb, Sub(f)
                                        f.opAlcuneDate.Checked = True
                                        f.edDalladata.Text = "01/11/2026"
                                        f.edAlladata.Text = "04/11/2026"
                                      End Sub))
      ' Agent 3 is on orders 1 and 3, and zone 5 selects the same pair through customers 1001 and
      ' 2001.
      Assert.Equal("1,3", Conferma(amb, Sub(f)
                                          f.opAlcuniAgenti.Checked = True
                                          f.edCodcage.Text = "3"
                                        End Sub))
      Assert.Equal("1,3", Conferma(amb, Sub(f)
                                          f.opAlcuneZone.Checked = True
                                          f.edCodzona.Text = "5"
                                        End Sub))
      ' Only order 2 has bill type 2, and only order 2 has a commessa between 5 and 9.
      Assert.Equal("2", Conferma(amb, Sub(f)
                                        f.opAlcuneBolle.Checked = True
                                        f.edTipobf.Text = "2"
                                      End Sub))
      Assert.Equal("2", Conferma(amb, Sub(f)
                                        f.edCommecaini.Text = "5"
                                        f.edCommecafin.Text = "9"
                                      End Sub))
      ' opImp2 switches to tipork Y orders, so only order 7 is selected.
      Assert.Equal("7", Conferma(amb, Sub(f) f.opImp2.Checked = True))
      Assert.Empty(amb.oApp.lstMsg)
    End Using
  End Sub

  <Fact>
  Public Sub PrioritaEMassimoOrdini()
    Using amb As New Ambiente
      Impegni(amb)
      ' By customer code, 1001, 1002 and 2001 give 1,2,3.
      Assert.Equal("1,2,3", Conferma(amb, Sub(f) f.opPriorCliente.Checked = True))
      Assert.Equal(2, amb.oCleGnnp.nSeicPriorita)
      ' opPriorNumero gives 3,1,2 and sets priority 3, as the last assertion shows.
      Assert.Equal("3,1,2", Conferma(amb, Sub(f) f.opPriorNumero.Checked = True))
      ' By an_affidab, highest first: 9, 5, 1.
      Assert.Equal("2,3,1", Conferma(amb, Sub(f) f.opPriorAffidab.Checked = True))
      ' A fresh dialog starts again from delivery-date priority, and a maximum of 2 keeps its
      ' first two orders.
      Assert.Equal("2,1", Conferma(amb, Sub(f) f.edMaxnumord.Text = "2"))
      ' A maximum of 1 with opPriorNumero keeps only the head of 3,1,2.
      Assert.Equal("3", Conferma(amb, Sub(f)
                                        f.opPriorNumero.Checked = True
                                        f.edMaxnumord.Text = "1"
                                      End Sub))
      Assert.Equal(3, amb.oCleGnnp.nSeicPriorita)
    End Using
  End Sub

  <Fact>
  Public Sub CheckSelectionRifiutaIntervalliRovesciati()
    Using amb As New Ambiente
      Dim frm As FRMORSEIC = amb.Apri(Of FRMORSEIC)()
      frm.opAlcuniClienti.Checked = True
      ' Each OK here stops at one check and records one message; then the bad value is corrected
      ' and the next error is set: reversed customers, reversed dates, 31/02 as an invalid date,
      ' reversed commesse.
      frm.edDalcliente.Text = "20" : frm.edAlcliente.Text = "10"
      frm.cmdOk.PerformClick()
      frm.edDalcliente.Text = "1"
      frm.opAlcuneDate.Checked = True
      frm.edDalladata.Text = "10/11/2026" : frm.edAlladata.Text = "01/11/2026"
      frm.cmdOk.PerformClick()
      frm.edAlladata.Text = "31/02/2026"
      frm.cmdOk.PerformClick()
      frm.edAlladata.Text = "30/11/2026"
      frm.edCommecaini.Text = "9" : frm.edCommecafin.Text = "5"
      frm.cmdOk.PerformClick()
      Assert.False(frm.bOk)
      Assert.True(frm.Visible)
      Assert.Equal(4, amb.oApp.lstMsg.Count)
      Assert.Contains("cliente iniziale", amb.oApp.lstMsg(0))
      Assert.Contains("data iniziale", amb.oApp.lstMsg(1))
      Assert.Contains("Data non valida", amb.oApp.lstMsg(2))
      Assert.Contains("commessa iniziale", amb.oApp.lstMsg(3))
      ' Annulla hides the dialog and leaves bOk False.
      frm.cmdAnnulla.PerformClick()
      Assert.False(frm.bOk)
      Assert.False(frm.Visible)
    End Using
  End Sub

  <Fact>
  Public Sub SelezionePerNumeroOrdine()
    Using amb As New Ambiente
      Impegni(amb)
      Dim frm As FRMORSEIC = amb.Apri(Of FRMORSEIC)()
      frm.edADataCons.Text = "31/12/2026"
      ' Closing FRMORSENU without confirming leaves nSenuAnno at 0 and the main dialog
      ' unconfirmed.
      Ambiente.QuandoAperto("FRMORSENU", Sub(f) f.Close())
      frm.cmdSeleziona.PerformClick()
      Assert.Equal(0, amb.oCleGnnp.nSenuAnno)
      Assert.False(frm.bOk)
      ' These steps run on QuandoAperto's timer while FRMORSENU is shown modally. The year
      ' defaults to the current one. OK with no numbers is refused and so is a 0 among the
      ' numbers, and each refusal leaves the dialog open. After ESCAPE, the last OK closes it.
      Ambiente.QuandoAperto("FRMORSENU", Sub(f)
                                           Dim senu As FRMORSENU = CType(f, FRMORSENU)
                                           Assert.Equal(CStr(Now.Year), senu.edAnno.Text)
                                           Ambiente.Digita(senu.edAnno, "2026")
                                           Ambiente.Digita(senu.edSerie, " a")
                                           senu.cmdOk.PerformClick()
                                           Assert.True(senu.Visible)
                                           senu.grNumeri.Focus()
                                           ' Each digit goes into the current grid row, and DOWN
                                           ' moves to the next row.
                                           Ambiente.Premi(senu, "1{DOWN}2{DOWN}3{DOWN}0")
                                           senu.cmdOk.PerformClick()
                                           Assert.True(senu.Visible)
                                           Ambiente.Premi(senu, "{ESCAPE}")
                                           senu.cmdOk.PerformClick()
                                         End Sub)
      frm.cmdSeleziona.PerformClick()
      Assert.True(frm.bOk)
      Assert.Equal(2, amb.oApp.lstMsg.Count)
      Assert.Equal("Indicare almeno un numero d'ordine", amb.oApp.lstMsg(0))
      Assert.Contains("fuori dall'intervallo", amb.oApp.lstMsg(1))
      ' The numbers are stored in TTOLTOMO under this opening's instance id, with series ' a'
      ' saved as A; 3A matches no order because order 3 is series B, so the selection is 2,1.
      Assert.Equal("1A,2A,3A", amb.oApp.Db.Scalare("SELECT group_concat(tt_numord || tt_serie) FROM TTOLTOMO WHERE instid = @p0", amb.oCleGnnp.lIITTOltomo))
      Assert.Equal("2,1", Selezionati(amb))
    End Using
  End Sub

  <Fact>
  Public Sub SelezionePerArticolo()
    Using amb As New Ambiente
      Impegni(amb)
      Dim frm As FRMORSEIC = amb.Apri(Of FRMORSEIC)()
      frm.edADataCons.Text = "31/12/2026"
      ' ZOOMARTICO's controls are reached by name through Controls; cancelling leaves
      ' bDaSelezioneArticoli False.
      Ambiente.QuandoAperto("ZOOMARTICO", Sub(f) CType(f.Controls("cmdAnnulla"), Button).PerformClick())
      frm.cmdSelCodart.PerformClick()
      Assert.False(frm.bOk)
      Assert.False(amb.oCleGnnp.bDaSelezioneArticoli)
      ' Codes A to AZZ take in ART1 and ART2 but not BRT3, and of those only Vite contains 'it',
      ' so order 1 alone is selected.
      Ambiente.QuandoAperto("ZOOMARTICO", Sub(f)
                                            f.Controls("edDacodart").Text = "A"
                                            f.Controls("edAcodart").Text = "AZZ"
                                            f.Controls("edDescr").Text = "it"
                                            CType(f.Controls("cmdOk"), Button).PerformClick()
                                          End Sub)
      frm.cmdSelCodart.PerformClick()
      Assert.True(frm.bOk)
      Assert.True(amb.oCleGnnp.bDaSelezioneArticoli)
      Assert.Equal("1", Selezionati(amb))
    End Using
  End Sub

  <Fact>
  Public Sub ClienteCercatoPerNome()
    Using amb As New Ambiente
      Impegni(amb)
      ' Customer 3001 also has Rossi in its name but an_tipo F; typing 'rossi' still resolves to
      ' 1001 and copies it into the end box.
      amb.Sql("INSERT INTO ANAGRA (codditt, an_conto, an_tipo, an_descr1) VALUES ('DEMO', 3001, 'F', 'Rossi Forniture')")
      Dim frm As FRMORSEIC = amb.Apri(Of FRMORSEIC)()
      frm.opAlcuniClienti.Checked = True
      Ambiente.Digita(frm.edDalcliente, "rossi")
      Assert.Equal("1001", frm.edDalcliente.Text)
      Assert.Equal("1001", frm.edAlcliente.Text)
      ' A name with no match keeps the previous code and gives one message.
      Ambiente.Digita(frm.edAlcliente, "Neri")
      Assert.Equal("1001", frm.edAlcliente.Text)
      Assert.Contains("Nessun codice corrisponde a 'Neri'", amb.oApp.lstMsg.Single)
    End Using
  End Sub

  <Fact>
  Public Sub TuttoBloccaIFiltri()
    Using amb As New Ambiente
      Dim frm As FRMORSEIC = amb.Apri(Of FRMORSEIC)()
      frm.opAlcuniClienti.Checked = True
      Assert.False(frm.opTuttiClienti.Checked)
      Assert.True(frm.edDalcliente.Enabled)
      ' Choosing some customers enables the start box and shows 999999999 as the end bound.
      Assert.Equal("999999999", frm.edAlcliente.Text)
      frm.ckConf.Checked = True
      ' ckTutto forces all customers, disables the customer frame and the commessa boxes, and
      ' clears ckConf.
      frm.ckTutto.Checked = True
      Assert.True(frm.opTuttiClienti.Checked)
      Assert.False(frm.opAlcuniClienti.Checked)
      Assert.False(frm.frClienti.Enabled)
      Assert.False(frm.ckConf.Checked)
      Assert.False(frm.edCommecaini.Enabled)
      ' Clearing ckTutto re-enables the frame but leaves the all-customers option selected, so the
      ' start box stays disabled.
      frm.ckTutto.Checked = False
      Assert.True(frm.frClienti.Enabled)
      Assert.False(frm.edDalcliente.Enabled)
      Ambiente.Digita(frm.edSerie, "ab")
      Assert.Equal("AB", frm.edSerie.Text)
      ' The series is uppercased, and an empty series becomes '*'.
      Ambiente.Digita(frm.edSerie, "")
      Assert.Equal("*", frm.edSerie.Text)
    End Using
  End Sub

End Class
