''' <summary>
''' Drives the FRMORGNDT grid of assigned quantities, opened either for one order (number and series
''' set on the entity) or for one article with its available and assigned totals. Proposte seeds the
''' tables. Articolo sets the article filter and opens the form. DigitaQuantita leaves a typed value
''' pending in the cell editor. Quantita reads what was actually written to TTMOPERNP. Each test
''' also checks lstMsg, because CLE__APPTEST records every MsgBox text and answers with RispostaMsg
''' instead of showing anything.
''' </summary>
Public Class FRMORGNDTTests

  ''' <summary>Order 7/A of customer 1001 with two rows of ART1 (lot 4) and one of ART2, order 8/B with
  ''' one row of ART1; assigned to fulfil: 10, 5, 3 and 5.</summary>
  Private Shared Sub Proposte(ByVal amb As Ambiente)
    ' Customer 1001 has destination 3, which is named only by the three rows of order 7/A; order
    ' 8/B uses destination 0.
    amb.Sql("INSERT INTO ANAGRA (codditt, an_conto, an_descr1, an_descr2, an_indir, an_citta, an_prov) VALUES ('DEMO', 1001, 'Rossi Srl', 'Ingrosso', 'Via Roma 1', 'Milano', 'MI')")
    amb.Sql("INSERT INTO DESTDIV (codditt, dd_conto, dd_coddest, dd_nomdest, dd_nomdest2, dd_inddest, dd_locdest, dd_prodest) VALUES ('DEMO', 1001, 3, 'Magazzino Rossi', 'Reparto B', 'Via Po 2', 'Monza', 'MB')")
    amb.Sql("INSERT INTO COMMESS VALUES ('DEMO', 12, 'Commessa dodici')")
    ' Lot 4, phase 2 and size 1 of ART1 match the codes Riga writes on every ART1 row, so the
    ' per-article view can show their descriptions.
    amb.Sql("INSERT INTO ANALOTTI VALUES ('DEMO', 'ART1', 4, 'L-2026-04', 'Lotto aprile')")
    amb.Sql("INSERT INTO ARTFASI VALUES ('DEMO', 'ART1', 2, 'Verniciatura')")
    amb.Sql("INSERT INTO TABTAGL VALUES ('DEMO', 1, 'Taglia S')")
    ' For the ART1 filter the grid holds three rows: grid row 0 is 7/A row 1 (10), grid row 1 is
    ' 7/A row 2 (5), then 8/B row 1 (5).
    Riga(amb, "A", 7, 1, "ART1", 10, 3)
    Riga(amb, "A", 7, 2, "ART1", 5, 3)
    Riga(amb, "A", 7, 3, "ART2", 3, 3)
    Riga(amb, "B", 8, 1, "ART1", 5, 0)
  End Sub

  Private Shared Sub Riga(ByVal amb As Ambiente, ByVal strSerie As String, ByVal nNum As Integer, ByVal nRiga As Integer, _
                          ByVal strCodart As String, ByVal dMmquant As Decimal, ByVal nCoddest As Integer)
    ' Parameters are positional, and @p4 is used twice, so ART1 rows get the description 'Articolo
    ' ART1'; lot, phase and size are 4, 2 and 1 for ART1 and 0 otherwise, and mn_quant is 20 on
    ' every row whatever mn_mmquant is.
    amb.Sql("INSERT INTO TTMOPERNP (codditt, mn_anno, mn_serie, mn_numord, mn_riga, mn_conto, mn_descr1, mn_coddest, mn_codart, " & _
            "mn_descr, mn_datord, mn_quant, mn_mmquant, mn_commeca, mn_lotto, mn_fase, mn_tcindtagl) " & _
            "VALUES ('DEMO', 2026, @p0, @p1, @p2, 1001, 'Rossi Srl', @p3, @p4, 'Articolo ' || @p4, '2026-11-20', 20, @p5, 12, @p6, @p7, @p8)", _
            strSerie, nNum, nRiga, nCoddest, strCodart, dMmquant, If(strCodart = "ART1", 4, 0), If(strCodart = "ART1", 2, 0), If(strCodart = "ART1", 1, 0))
  End Sub

  Private Shared Function Articolo(ByVal amb As Ambiente, ByVal dDispon As Decimal) As FRMORGNDT
    With amb.oCleGnnp
      ' dGndtQtaass 15 is the assigned total the form starts from, not the sum of the rows: saving
      ' row 0 from 10 to 12 raises it to 22, which is 15 plus the difference of 2.
      .strGndtCodart = "ART1" : .dGndtDispon = dDispon : .dGndtQtaass = 15
      .lGndtCommeca = 12 : .lGndtLotto = 4 : .nGndtFase = 2 : .nGndtTaglia = 1
    End With
    Return amb.Apri(Of FRMORGNDT)()
  End Function

  ''' <summary>Types strQta as the quantity to fulfil of the grid's row nRiga, as the user does.</summary>
  Private Shared Sub DigitaQuantita(ByVal frm As FRMORGNDT, ByVal nRiga As Integer, ByVal strQta As String)
    frm.grGndt.Focus()
    ' Setting CurrentCell before BeginEdit puts the editor on that row's mn_mmquant cell; moving
    ' the current cell off an edited row is itself enough to save that row.
    frm.grGndt.CurrentCell = frm.grGndt.Rows(nRiga).Cells("mn_mmquant")
    frm.grGndt.BeginEdit(True)
    ' Only the editor's text changes here; the value is parsed, checked and stored when the cell
    ' is left with TAB, when the row is left, or when Salva, F9 or Esci runs.
    frm.grGndt.EditingControl.Text = strQta
  End Sub

  Private Shared Function Quantita(ByVal amb As Ambiente, ByVal strSerie As String, ByVal nNum As Integer, ByVal nRiga As Integer) As Decimal
    ' Reads the stored value, not the dataset's, so after a refused save this returns the old
    ' quantity while dsGndt already holds the typed one.
    Return CDec(amb.oApp.Db.Scalare("SELECT mn_mmquant FROM TTMOPERNP WHERE mn_serie = @p0 AND mn_numord = @p1 AND mn_riga = @p2", strSerie, nNum, nRiga))
  End Function

  <Fact>
  Public Sub PerOrdineMostraRigheEIntestazione()
    Using amb As New Ambiente
      Proposte(amb)
      amb.oCleGnnp.lGndtNumdoc = 7
      amb.oCleGnnp.strGndtSerie = "A"
      Dim frm As FRMORGNDT = amb.Apri(Of FRMORGNDT)()
      ' Only the three rows of 7/A appear, ART2 included, and none from 8/B.
      Assert.Equal(3, frm.grGndt.Rows.Count)
      Assert.Equal("Commessa dodici", frm.dsGndt.Tables("TTMOPERNP").Rows(0)("xx_commeca"))
      Assert.Equal("L-2026-04", frm.dsGndt.Tables("TTMOPERNP").Rows(0)("xx_lottox"))
      Assert.Equal("Lotto aprile", frm.dsGndt.Tables("TTMOPERNP").Rows(0)("xx_lotto"))
      Assert.Equal("Taglia S", frm.dsGndt.Tables("TTMOPERNP").Rows(0)("mn_tctaglia"))
      Assert.Equal("7/A del 20/11/2026", frm.edImpegno.Text)
      Assert.Equal("1001 - Rossi Srl", frm.edCliente.Text)
      Assert.Equal("Ingrosso", frm.edAndescr2.Text)
      Assert.Equal("Via Roma 1", frm.edAnindir.Text)
      Assert.Equal("MI", frm.edAnprov.Text)
      Assert.Equal("3 - Magazzino Rossi", frm.edCoddest.Text)
      Assert.Equal("Reparto B", frm.edCoddest2.Text)
      Assert.Equal("Monza", frm.edDdcitta.Text)
      ' In the per-order view quantities can't be edited, and there is nothing to save or restore.
      Assert.True(frm.grGndt.Columns("mn_mmquant").ReadOnly)
      Assert.False(frm.tlbSalva.Enabled)
      Assert.False(frm.tlbRipristina.Enabled)
      Assert.Empty(amb.oApp.lstMsg)
    End Using
  End Sub

  <Fact>
  Public Sub SenzaRigheSegnalaEChiude()
    Using amb As New Ambiente
      amb.oCleGnnp.lGndtNumdoc = 99
      Dim frm As FRMORGNDT = amb.Apri(Of FRMORGNDT)()
      ' IsDisposed is checked only after one more pass of the message loop.
      Application.DoEvents()
      Assert.Equal("Nessuna quantità assegnata.", amb.oApp.lstMsg.Single)
      Assert.True(frm.IsDisposed)
    End Using
  End Sub

  <Fact>
  Public Sub PerArticoloMostraDisponibilitaECodici()
    Using amb As New Ambiente
      Proposte(amb)
      Dim frm As FRMORGNDT = Articolo(amb, 40)
      ' Filtering by ART1 takes rows across orders: 7/A rows 1 and 2 and 8/B row 1.
      Assert.Equal(3, frm.grGndt.Rows.Count)
      Assert.Equal("ART1", frm.edImpegno.Text)
      Assert.Equal("Articolo ART1", frm.edCliente.Text)
      Assert.Equal("40", frm.edDisp.Text)
      Assert.Equal("15", frm.edQtaass.Text)
      Assert.Equal("Commessa dodici", frm.lbXx_Commeca.Text)
      Assert.Equal("Lotto aprile", frm.lbXx_Lotto.Text)
      Assert.Equal("L-2026-04", frm.edLottox.Text)
      Assert.Equal("Verniciatura", frm.lbXx_Fase.Text)
      Assert.Equal("Taglia S", frm.lbXx_Taglia.Text)
      Assert.False(frm.grGndt.Columns("mn_mmquant").ReadOnly)
      ' Here only the quantity to fulfil is editable; the ordered mn_quant stays read-only.
      Assert.True(frm.grGndt.Columns("mn_quant").ReadOnly)
      Assert.True(frm.tlbSalva.Enabled)
      Assert.Empty(amb.oApp.lstMsg)
      frm.Close()
      ' With the descriptions deleted, reopening with the same entity values resets commessa and
      ' lot to 0 and clears their texts, yet only the commessa gives a message.
      amb.Sql("DELETE FROM COMMESS")
      amb.Sql("DELETE FROM ANALOTTI")
      frm = amb.Apri(Of FRMORGNDT)()
      Assert.Equal("0", frm.edCommeca.Text)
      Assert.Equal("", frm.lbXx_Commeca.Text)
      Assert.Equal("0", frm.edLotto.Text)
      Assert.Equal("", frm.edLottox.Text)
      Assert.Contains("Commessa 12 inesistente", amb.oApp.lstMsg.Single)
    End Using
  End Sub

  <Fact>
  Public Sub SalvaScriveLaRigaEAggiornaLAssegnato()
    Using amb As New Ambiente
      Proposte(amb)
      Dim frm As FRMORGNDT = Articolo(amb, 40)
      ' Four bad inputs, one message each: out of range on Salva, 'abc' reported on TAB and again
      ' on F9, and '1.000' refused as not valid; row 7/A/1 keeps 10 in the table throughout.
      DigitaQuantita(frm, 0, "-1000000000")
      frm.tlbSalva.PerformClick()
      DigitaQuantita(frm, 0, "abc")
      Ambiente.Premi(frm, "{TAB}{F9}")
      DigitaQuantita(frm, 0, "1.000")
      Ambiente.Premi(frm, "{TAB}")
      Assert.Equal(4, amb.oApp.lstMsg.Count)
      Assert.Contains("Q.tà evadibile: valore fuori dall'intervallo", amb.oApp.lstMsg(0))
      Assert.Equal("Q.tà evadibile: valore non numerico", amb.oApp.lstMsg(1))
      Assert.Equal(amb.oApp.lstMsg(1), amb.oApp.lstMsg(2))
      Assert.Equal("Q.tà evadibile: valore non valido", amb.oApp.lstMsg(3))
      Assert.Equal(10D, Quantita(amb, "A", 7, 1))
      amb.oApp.lstMsg.Clear()
      DigitaQuantita(frm, 0, "12")
      ' F9 saves as tlbSalva does: 12 is stored, the assigned total becomes 15 - 10 + 12 = 22 on
      ' both the form and the entity, and the entity's changed flag is cleared.
      Ambiente.Premi(frm, "{F9}")
      Assert.Equal(12D, Quantita(amb, "A", 7, 1))
      Assert.Equal("22", frm.edQtaass.Text)
      Assert.Equal(22D, amb.oCleGnnp.dGndtQtaass)
      Assert.False(amb.oCleGnnp.GndtRecordIsChanged)
      Assert.Empty(amb.oApp.lstMsg)
    End Using
  End Sub

  <Fact>
  Public Sub EvasoTotaleMostraEMemorizzaSeC()
    Using amb As New Ambiente
      Proposte(amb)
      ' Row 7/A/1 starts fully fulfilled, so grid row 0 shows a ticked box and row 1 a clear one.
      amb.Sql("UPDATE TTMOPERNP SET mn_mmflevas = 'S' WHERE mn_numord = 7 AND mn_riga = 1")
      Dim frm As FRMORGNDT = Articolo(amb, 40)
      Assert.Equal(True, frm.grGndt.Rows(0).Cells("mn_mmflevas").FormattedValue)
      Assert.Equal(False, frm.grGndt.Rows(1).Cells("mn_mmflevas").FormattedValue)
      frm.grGndt.Focus()
      frm.grGndt.CurrentCell = frm.grGndt.Rows(1).Cells("mn_mmflevas")
      ' SPACE toggles the checkbox cell and F9 saves: ticking row 1 stores 'S' on 7/A/2, and
      ' clearing row 0 stores 'C', not a blank, on 7/A/1, so the query ordered by mn_riga reads
      ' 'C,S'.
      Ambiente.Premi(frm, "{SPACE}{F9}")
      frm.grGndt.CurrentCell = frm.grGndt.Rows(0).Cells("mn_mmflevas")
      Ambiente.Premi(frm, "{SPACE}{F9}")
      Assert.Equal("C,S", amb.oApp.Db.Scalare("SELECT group_concat(mn_mmflevas) FROM (SELECT mn_mmflevas FROM TTMOPERNP WHERE mn_numord = 7 AND mn_riga < 3 ORDER BY mn_riga)"))
      Assert.Empty(amb.oApp.lstMsg)
    End Using
  End Sub

  <Fact>
  Public Sub LasciareLaRigaModificataSalva()
    Using amb As New Ambiente
      Proposte(amb)
      Dim frm As FRMORGNDT = Articolo(amb, 40)
      DigitaQuantita(frm, 0, "9")
      ' There is no save key here; leaving the edited row for another one stores 9.
      frm.grGndt.CurrentCell = frm.grGndt.Rows(1).Cells("mn_mmquant")
      Assert.Equal(9D, Quantita(amb, "A", 7, 1))
      Assert.Empty(amb.oApp.lstMsg)
    End Using
  End Sub

  <Fact>
  Public Sub OltreIlDisponibileRifiuta()
    Using amb As New Ambiente
      Proposte(amb)
      ' Available 15, against row 0 raised from 10 to 16.
      Dim frm As FRMORGNDT = Articolo(amb, 15)
      DigitaQuantita(frm, 0, "16")
      ' The save is refused with a message: the table keeps 10, while the dataset keeps the typed
      ' 16.
      frm.tlbSalva.PerformClick()
      Assert.Contains("supera la quantità disponibile", amb.oApp.lstMsg.Single)
      Assert.Equal(10D, Quantita(amb, "A", 7, 1))
      Assert.Equal(16D, CDec(frm.dsGndt.Tables("TTMOPERNP").Rows(0)("mn_mmquant")))
      ' Closing attempts the same save and gets the same refusal as the second message, and the
      ' form stays open.
      frm.Close()
      Assert.False(frm.IsDisposed)
      Assert.Equal(2, amb.oApp.lstMsg.Count)
      ' Lowering a total that is already above the available quantity is saved.
      DigitaQuantita(frm, 0, "8")
      Ambiente.Premi(frm, "{F9}")
      Assert.Equal(8D, Quantita(amb, "A", 7, 1))
      Assert.Equal(2, amb.oApp.lstMsg.Count)
    End Using
  End Sub

  <Fact>
  Public Sub RipristinaTornaAiValoriMemorizzati()
    Using amb As New Ambiente
      Proposte(amb)
      Dim frm As FRMORGNDT = Articolo(amb, 40)
      DigitaQuantita(frm, 0, "7")
      ' Answering No to the restore question keeps the edited 7; that question is the first of the
      ' two recorded messages.
      amb.oApp.RispostaMsg = MsgBoxResult.No
      frm.tlbRipristina.PerformClick()
      Assert.Equal(7D, CDec(frm.dsGndt.Tables("TTMOPERNP").Rows(0)("mn_mmquant")))
      amb.oApp.RispostaMsg = MsgBoxResult.Yes
      DigitaQuantita(frm, 0, "8")
      ' F8 acts as Ripristina. With Yes the row goes back to the stored 10, which the grid shows
      ' as '10,00' in it-IT format, and the entity is no longer marked changed.
      Ambiente.Premi(frm, "{F8}")
      Assert.Equal(10D, CDec(frm.dsGndt.Tables("TTMOPERNP").Rows(0)("mn_mmquant")))
      Assert.Equal("10,00", frm.grGndt.Rows(0).Cells("mn_mmquant").FormattedValue)
      Assert.False(amb.oCleGnnp.GndtRecordIsChanged)
      Assert.Equal(2, amb.oApp.lstMsg.Count)
    End Using
  End Sub

  <Fact>
  Public Sub GuidaEdEsci()
    Using amb As New Ambiente
      Proposte(amb)
      With amb.oCleGnnp
        ' These are the same values Articolo sets, except dGndtQtaass, which is left as the entity
        ' holds it.
        .strGndtCodart = "ART1" : .dGndtDispon = 40 : .lGndtCommeca = 12 : .lGndtLotto = 4 : .nGndtFase = 2 : .nGndtTaglia = 1
      End With
      ' The form is opened through ApriForm and ShowDialog rather than Apri, so tlbEsci ends the
      ' modal loop; the scripted steps run inside that loop on QuandoAperto's timer.
      Dim frm As FRMORGNDT = CType(CLE__AVVIO.ApriForm("FRMORGNDT", amb.oMenu, amb.oCleGnnp), FRMORGNDT)
      Ambiente.QuandoAperto("FRMORGNDT", Sub(f)
                                           ' Three messages result. Guida and F1 give the same
                                           ' help text naming the form, and F1 says nothing about
                                           ' the pending 'abc'. The first Esci rejects 'abc' and
                                           ' leaves the form open. The second Esci saves 6 on
                                           ' 7/A/2 and closes it.
                                           frm.tlbGuida.PerformClick()
                                           DigitaQuantita(frm, 1, "abc")
                                           Ambiente.Premi(frm, "{F1}")
                                           frm.tlbEsci.PerformClick()
                                           DigitaQuantita(frm, 1, "6")
                                           frm.tlbEsci.PerformClick()
                                         End Sub)
      frm.ShowDialog()
      Assert.Equal(3, amb.oApp.lstMsg.Count)
      Assert.Contains("(FRMORGNDT)", amb.oApp.lstMsg(0))
      Assert.Equal(amb.oApp.lstMsg(0), amb.oApp.lstMsg(1))
      Assert.Contains("valore non numerico", amb.oApp.lstMsg(2))
      Assert.Equal(6D, Quantita(amb, "A", 7, 2))
    End Using
  End Sub

End Class
