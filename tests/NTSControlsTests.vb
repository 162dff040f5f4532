Imports System.IO

''' <summary>The rules of the NTS boxes and grid, and the error path, as the dialogs use them.</summary>
Public Class NTSControlsTests

  <Fact>
  Public Sub BoxRifiutanoValoriFuoriRegola()
    ' Each rejected entry adds one message to amb.oApp.lstMsg, so the indices checked below follow
    ' the order of the bad inputs.
    Using amb As New Ambiente
      Dim frm As FRMORSEIC = amb.Apri(Of FRMORSEIC)()
      Ambiente.Digita(frm.edMaxnumord, "0")
      ' The out-of-range "0" leaves the box at 9999 and gives message 0.
      Assert.Equal("9999", frm.edMaxnumord.Text)
      Ambiente.Digita(frm.edMaxnumord, "12")
      Assert.Equal("12", frm.edMaxnumord.Text)
      Ambiente.Digita(frm.edADataCons, "31/02/2026")
      ' An impossible date is replaced by today's date and gives message 1.
      Assert.Equal(Now.ToShortDateString, frm.edADataCons.Text)
      Ambiente.Digita(frm.edADataCons, "")
      ' Four digits are read as day then month in the current year, so "0301" gives 3 January.
      Ambiente.Digita(frm.edADataCons, "0301")
      Assert.Equal(New Date(Now.Year, 1, 3).ToShortDateString, frm.edADataCons.Text)
      Ambiente.Digita(frm.edADataCons, "20")
      Assert.Equal(New Date(Now.Year, Now.Month, 20).ToShortDateString, frm.edADataCons.Text)
      ' Three messages come from "0", the bad date and the empty entry; "12", "0301" and "20" add
      ' none.
      Assert.Equal(3, amb.oApp.lstMsg.Count)
      Assert.Contains("fuori dall'intervallo", amb.oApp.lstMsg(0))
      Assert.Contains("Data non valida", amb.oApp.lstMsg(1))
      Assert.Contains("non può essere vuoto", amb.oApp.lstMsg(2))
      Dim frmDtac As FRMVEDTA1 = amb.Apri(Of FRMVEDTA1)()
      Ambiente.Digita(frmDtac.edOriniz, "9.5")
      ' "9.5" becomes hours and minutes with a comma, giving "09,05".
      Assert.Equal("09,05", frmDtac.edOriniz.Text)
      Ambiente.Digita(frmDtac.edOriniz, "25,00")
      ' Hour 25 is rejected and the previous time is kept.
      Assert.Equal("09,05", frmDtac.edOriniz.Text)
      Assert.Contains("Ora non valida", amb.oApp.lstMsg(3))
    End Using
  End Sub

  <Fact>
  Public Sub ErroreScrittoNelLogEMostrato()
    Using amb As New Ambiente
      Dim frm As FRMORSEIC = amb.Apri(Of FRMORSEIC)()
      frm.opAlcuniAgenti.Checked = True
      ' With TABCAGE dropped, the agent lookup fails, giving exactly one message and a log entry
      ' naming the form and the table.
      amb.Sql("DROP TABLE TABCAGE")
      Ambiente.Digita(frm.edCodcage, "3")
      Assert.Contains("TABCAGE", amb.oApp.lstMsg.Single)
      Assert.Contains("FRMORSEIC", File.ReadAllText(amb.oApp.ErrorLogFile))
      Assert.Contains("TABCAGE", File.ReadAllText(amb.oApp.ErrorLogFile))
    End Using
  End Sub

End Class
