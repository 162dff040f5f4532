Imports System.IO

''' <summary>
''' Runs CLE__AVVIO.Main twice from the test folder with standard output captured. An unknown
''' argument name makes it return 2. With valid arguments it returns 0 once the dialog, cancelled
''' through QuandoAperto, closes, and it prints the entity's fields as name=value lines: first
''' bOk=False, and the W passed in comes back blank after the cancel.
''' </summary>
Public Class AvvioTests

  <Fact>
  Public Sub AvvioImpostaICampiEStampaLEntity()
    Using amb As New Ambiente
      Dim strDir As String = Environment.CurrentDirectory
      Dim swOut As New StringWriter
      Dim twOut As TextWriter = Console.Out
      Try
        Environment.CurrentDirectory = amb.strDir
        Console.SetOut(swOut)
        Assert.Equal(2, CLE__AVVIO.Main({"FRMVEDTA1", "nonEsiste=1"}))
        Ambiente.QuandoAperto("FRMVEDTA1", Sub(f) CType(f, FRMVEDTA1).cmdAnnulla.PerformClick())
        Assert.Equal(0, CLE__AVVIO.Main({"FRMVEDTA1", "strDtacTipork=W", "dGndtDispon=12,5", "lGndtNumdoc=7"}))
      Finally
        Console.SetOut(twOut)
        Environment.CurrentDirectory = strDir
      End Try
      Dim lstRighe As List(Of String) = swOut.ToString.Split({vbCrLf, vbLf}, StringSplitOptions.None).ToList
      Assert.Equal("bOk=False", lstRighe(0))
      Assert.Contains("dGndtDispon=12,5", lstRighe)
      Assert.Contains("lGndtNumdoc=7", lstRighe)
      Assert.Contains("strDtacTipork= ", lstRighe)
      Assert.Contains("nDtacEscomp=" & Now.Year, lstRighe)
    End Using
  End Sub

End Class
