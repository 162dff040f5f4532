''' <summary>
''' Checks the FRMVEDTA1 document dialog: the number it proposes from TABNUMA, the code boxes and
''' their descriptions, the options enabled for each document type, and what confirm and cancel
''' write into the entity and into the RECENT settings. Setting reads those settings back and
''' returns '?' for a key never written.
''' </summary>
Public Class FRMVEDTA1Tests

  Private Shared Function Setting(ByVal amb As Ambiente, ByVal strChiave As String) As String
    Return amb.oMenu.GetSettingBus("BSORGNNP", "RECENT", ".", strChiave, "?", " ", "?")
  End Function

  <Fact>
  Public Sub AperturaProponeIlPrimoNumero()
    Using amb As New Ambiente
      ' The proposal is DEMO's last number for type B, blank series and the current year, plus
      ' one, so 41 gives 42; the row of XXX is ignored.
      amb.Sql("INSERT INTO TABNUMA VALUES ('DEMO', 'B', ' ', @p0, 41), ('XXX', 'B', ' ', @p0, 7)", Now.Year)
      ' A saved ScriviRighe0 of -1 shows as ckEvadiRigheaZero ticked.
      amb.oMenu.SaveSettingBus("BSORGNNP", "RECENT", ".", "ScriviRighe0", "-1", " ", "NS.", "...", "...")
      Dim frm As FRMVEDTA1 = amb.Apri(Of FRMVEDTA1)()
      Assert.Equal("B", frm.cbTipoRk.SelectedValue)
      Assert.Equal("42", frm.edNumfat.Text)
      Assert.Equal(CStr(Now.Year), frm.edAnnofat.Text)
      Assert.Equal(Now.ToShortDateString, frm.edDatfat.Text)
      Assert.Equal(" ", frm.edSerfat.Text)
      Assert.Equal("M", frm.cbTrasp.SelectedValue)
      ' The start time shows as two digits, a comma and two digits.
      Assert.Matches("^\d\d,\d\d$", frm.edOriniz.Text)
      Assert.True(frm.ckEvadiRigheaZero.Checked)
      Assert.False(frm.ckUnaNotaPerImpegno.Enabled)
      Assert.False(frm.ckCreaPick.Enabled)
      Assert.Same(frm.cmdOk, frm.Controls.Find("cmdOk", True).Single)
      Assert.Empty(amb.oApp.lstMsg)
    End Using
  End Sub

  <Fact>
  Public Sub PickingSenzaLicenzaResteDisabilitato()
    Using amb As New Ambiente
      ' Both options are saved as ticked, but with type W only the one-note option comes up
      ' enabled and ticked; picking stays disabled and clear.
      amb.oMenu.SaveSettingBus("BSORGNNP", "RECENT", ".", "CreaPicking", "-1", " ", "NS.", "...", "...")
      amb.oMenu.SaveSettingBus("BSORGNNP", "RECENT", ".", "UnaNotaPerOgniImpegno", "-1", " ", "NS.", "...", "...")
      amb.oCleGnnp.strDtacTipork = "W"
      Dim frm As FRMVEDTA1 = amb.Apri(Of FRMVEDTA1)()
      Assert.False(frm.ckCreaPick.Enabled)
      Assert.False(frm.ckCreaPick.Checked)
      Assert.False(frm.ckPickinglistdistinte.Enabled)
      Assert.True(frm.ckUnaNotaPerImpegno.Enabled)
      Assert.True(frm.ckUnaNotaPerImpegno.Checked)
      frm.cbTipoRk.Focus()
      ' Whatever the keys pass through, the combo ends on W and the picking boxes stay disabled,
      ' so confirming stores both picking flags as False.
      Ambiente.Premi(frm, "{HOME}{END}{UP}")
      Assert.Equal("W", frm.cbTipoRk.SelectedValue)
      Assert.False(frm.ckCreaPick.Enabled)
      Assert.False(frm.ckPickinglistdistinte.Enabled)
      frm.cmdOk.PerformClick()
      Assert.True(frm.bOk)
      Assert.False(amb.oCleGnnp.bDtacCreaPicking)
      Assert.False(amb.oCleGnnp.bDtacPickingDistinti)
    End Using
  End Sub

  <Fact>
  Public Sub AnnoSerieETipoRicalcolanoIlNumero()
    Using amb As New Ambiente
      ' No row exists for the current year, so 1 is proposed; each change then recomputes last
      ' plus one: B, blank series, 2025 gives 91; B, X, 2025 gives 6; A, X, 2025 gives 13.
      amb.Sql("INSERT INTO TABNUMA VALUES ('DEMO', 'B', ' ', 2025, 90), ('DEMO', 'B', 'X', 2025, 5), ('DEMO', 'A', 'X', 2025, 12)")
      Dim frm As FRMVEDTA1 = amb.Apri(Of FRMVEDTA1)()
      Assert.Equal("1", frm.edNumfat.Text)
      Ambiente.Digita(frm.edAnnofat, "2025")
      Assert.Equal("91", frm.edNumfat.Text)
      ' The leading space is dropped and the series uppercased, and the number follows the B X
      ' 2025 row.
      Ambiente.Digita(frm.edSerfat, " x")
      Assert.Equal("X", frm.edSerfat.Text)
      Assert.Equal("6", frm.edNumfat.Text)
      ' A number typed stays when the boxes it depends on are passed through unchanged.
      Ambiente.Digita(frm.edNumfat, "100")
      ' Focusing series, year and type and tabbing out without changing them keeps the typed 100;
      ' only an actual change of type recomputes the number.
      For Each ctl As Control In New Control() {frm.edSerfat, frm.edAnnofat, frm.cbTipoRk}
        ctl.Focus()
        Ambiente.Premi(frm, "{TAB}")
      Next
      Assert.Equal("100", frm.edNumfat.Text)
      frm.cbTipoRk.Focus()
      Ambiente.Premi(frm, "{UP}")
      Assert.Equal("A", frm.cbTipoRk.SelectedValue)
      Assert.Equal("13", frm.edNumfat.Text)
    End Using
  End Sub

  <Fact>
  Public Sub VettoreConDescrizione()
    Using amb As New Ambiente
      amb.Sql("INSERT INTO TABVETT VALUES ('DEMO', 8, 'Corriere Otto')")
      Dim frm As FRMVEDTA1 = amb.Apri(Of FRMVEDTA1)()
      Ambiente.Digita(frm.edVettor, "8")
      Assert.Equal("Corriere Otto", frm.lbXx_Vettor.Text)
      ' An unknown carrier keeps 8 in the box and gives one message.
      Ambiente.Digita(frm.edVettor, "9")
      Assert.Equal("8", frm.edVettor.Text)
      Assert.Contains("Vettore 9 inesistente", amb.oApp.lstMsg.Single)
    End Using
  End Sub

  <Fact>
  Public Sub ConfermaPassaIDatiAllEntity()
    Using amb As New Ambiente
      amb.Sql("INSERT INTO TABNUMA VALUES ('DEMO', 'W', ' ', @p0, 41)", Now.Year)
      amb.oCleGnnp.strDtacTipork = "W"
      Dim frm As FRMVEDTA1 = amb.Apri(Of FRMVEDTA1)()
      Assert.Equal("42", frm.edNumfat.Text)
      frm.ckUnaNotaPerImpegno.Checked = True
      frm.ckEvadiRigheaZero.Checked = True
      ' '09:30' is stored as 9.3, that is, hours with the minutes as hundredths.
      frm.edOriniz.Text = "09:30"
      ' Transport V ends up in strDtacAcuradi, and bDtacVariaAcc comes out True.
      frm.cbTrasp.SelectedValue = "V"
      frm.cmdOk.PerformClick()
      Assert.True(frm.bOk)
      Assert.Equal(42, amb.oCleGnnp.lDtacNumdoc)
      Assert.Equal("W", amb.oCleGnnp.strDtacTipork)
      Assert.Equal(" ", amb.oCleGnnp.strDtacSerie)
      Assert.Equal(Now.Year, amb.oCleGnnp.nDtacAnno)
      Assert.Equal(Now.Date, amb.oCleGnnp.dDtacDatdoc)
      Assert.Equal(9.3D, amb.oCleGnnp.dDtacOriniz)
      Assert.Equal("V", amb.oCleGnnp.strDtacAcuradi)
      Assert.True(amb.oCleGnnp.bDtacVariaAcc)
      Assert.True(amb.oCleGnnp.bDtacUnaNotaPerImpegno)
      ' Confirming writes both options to the RECENT settings as -1.
      Assert.Equal("-1", Setting(amb, "UnaNotaPerOgniImpegno"))
      Assert.Equal("-1", Setting(amb, "ScriviRighe0"))
      Assert.Empty(amb.oApp.lstMsg)
    End Using
  End Sub

  <Fact>
  Public Sub ConfermaRifiutaNumeroAnnoEData()
    Using amb As New Ambiente
      Dim frm As FRMVEDTA1 = amb.Apri(Of FRMVEDTA1)()
      ' Three refused OKs, one message each: number 0, year '20x5', and year 2020, whose message
      ' names that year. Nothing reaches the entity or the settings.
      frm.edNumfat.Text = "0"
      frm.cmdOk.PerformClick()
      frm.edNumfat.Text = "5"
      frm.edAnnofat.Text = "20x5"
      frm.cmdOk.PerformClick()
      frm.edAnnofat.Text = "2020"
      frm.cmdOk.PerformClick()
      Assert.False(frm.bOk)
      Assert.True(frm.Visible)
      Assert.Equal(0, amb.oCleGnnp.lDtacNumdoc)
      Assert.Equal(3, amb.oApp.lstMsg.Count)
      Assert.Contains("diverso da 0", amb.oApp.lstMsg(0))
      Assert.Contains("Anno non valido", amb.oApp.lstMsg(1))
      Assert.Contains("dell'anno 2020", amb.oApp.lstMsg(2))
      Assert.Equal("?", Setting(amb, "ScriviRighe0"))
      ' Cancelling resets tipork to blank and dDtacDatdoc to New Date(1900, 1, 1), and it still
      ' writes ScriviRighe0, as 0.
      frm.cmdAnnulla.PerformClick()
      Assert.False(frm.bOk)
      Assert.Equal(" ", amb.oCleGnnp.strDtacTipork)
      Assert.Equal(New Date(1900, 1, 1), amb.oCleGnnp.dDtacDatdoc)
      Assert.Equal("0", Setting(amb, "ScriviRighe0"))
    End Using
  End Sub

  <Fact>
  Public Sub DatiPreesistentiBloccanoIlTrasporto()
    Using amb As New Ambiente
      amb.Sql("INSERT INTO TABVETT VALUES ('DEMO', 8, 'Corriere Otto')")
      Dim frm As FRMVEDTA1 = amb.Apri(Of FRMVEDTA1)()
      Ambiente.Digita(frm.edVettor, "8")
      ' Ticking ckPreesist clears the carrier and its label and disables carrier and transport;
      ' clearing it re-enables transport, the carrier stays 0, and 0 is what confirm stores.
      frm.ckPreesist.Checked = True
      Assert.Equal("0", frm.edVettor.Text)
      Assert.Equal("", frm.lbXx_Vettor.Text)
      Assert.False(frm.edVettor.Enabled)
      Assert.False(frm.cbTrasp.Enabled)
      frm.ckPreesist.Checked = False
      Assert.True(frm.cbTrasp.Enabled)
      frm.cmdOk.PerformClick()
      Assert.True(amb.oCleGnnp.bDtacVariaAcc)
      Assert.Equal(0, amb.oCleGnnp.nDtacCodvett)
    End Using
  End Sub

End Class
