Public Class FRMVEDTA1Tests

  <Fact>
  Public Sub ConfermaPassaIDatiAllEntity()
    Using amb As New Ambiente
      amb.Sql("INSERT INTO TABNUMA VALUES ('DEMO', 'W', ' ', @p0, 41)", Now.Year)
      amb.oCleGnnp.strDtacTipork = "W"
      Dim frm As FRMVEDTA1 = amb.Apri(Of FRMVEDTA1)()
      Assert.Equal("42", frm.edNumfat.Text)
      frm.cmdOk.PerformClick()
      Assert.True(frm.bOk)
      Assert.Equal(42, amb.oCleGnnp.lDtacNumdoc)
      Assert.Equal("W", amb.oCleGnnp.strDtacTipork)
      Assert.Equal(Now.Date, amb.oCleGnnp.dDtacDatdoc)
      Assert.Empty(amb.oApp.lstMsg)
    End Using
  End Sub

End Class
