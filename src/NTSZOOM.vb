''' <summary>
''' The zooms: searches that the forms open. ZOOMARTICO is the article search; this program writes only
''' its criteria window (code from/to, part of the description), which is what its callers ask for
''' with bVisGriglia False.
''' </summary>
Public Class NTSZOOM

  ''' <summary>The text that the next zoom starts from (for ZOOMARTICO, part of the description).</summary>
  Public Shared strIn As String = ""

  Private Sub New()
  End Sub

  ''' <summary>Opens the zoom strZoom for the company strDitta; its answer goes into oPatb.strOut: the
  ''' condition on ARTICO that selects the articles of type oPatb.strTipoArticolo fitting the criteria,
  ''' or "" when the user cancels.</summary>
  Public Shared Function ZoomStrIn(ByVal strZoom As String, ByVal strDitta As String, ByRef oPatb As CLE__PATB) As Boolean
    If strZoom <> "ZOOMARTICO" Then Throw New ArgumentException("Zoom " & strZoom & " non gestito")
    oPatb.strOut = ""
    Using frm As New Form With {.Name = strZoom, .Text = "Ricerca articoli: criteri", .FormBorderStyle = FormBorderStyle.FixedDialog, _
                                .MaximizeBox = False, .MinimizeBox = False, .StartPosition = FormStartPosition.CenterParent, _
                                .ClientSize = New Size(380, 130)}
      Dim edDacodart As New NTSTextBoxStr With {.Name = "edDacodart", .Location = New Point(150, 12), .Width = 210}
      Dim edAcodart As New NTSTextBoxStr With {.Name = "edAcodart", .Location = New Point(150, 40), .Width = 210}
      Dim edDescr As New NTSTextBoxStr With {.Name = "edDescr", .Location = New Point(150, 68), .Width = 210, .Text = strIn}
      Dim cmdOk As New NTSButton With {.Name = "cmdOk", .Text = "&Conferma", .Location = New Point(204, 98), .DialogResult = DialogResult.OK}
      Dim cmdAnnulla As New NTSButton With {.Name = "cmdAnnulla", .Text = "&Annulla", .Location = New Point(285, 98), .DialogResult = DialogResult.Cancel}
      frm.Controls.AddRange(New Control() {
        New NTSLabel With {.Text = "Dal codice articolo", .Location = New Point(12, 15), .AutoSize = True}, edDacodart,
        New NTSLabel With {.Text = "Al codice articolo", .Location = New Point(12, 43), .AutoSize = True}, edAcodart,
        New NTSLabel With {.Text = "Descrizione contiene", .Location = New Point(12, 71), .AutoSize = True}, edDescr,
        cmdOk, cmdAnnulla})
      frm.AcceptButton = cmdOk
      frm.CancelButton = cmdAnnulla
      If frm.ShowDialog() <> DialogResult.OK Then Return False
      oPatb.strOut = "ARTICO.ar_tipo = '" & oPatb.strTipoArticolo.Replace("'", "''") & "'"
      If edDacodart.Text.Trim <> "" Then oPatb.strOut &= " AND ARTICO.ar_codart >= '" & edDacodart.Text.Trim.Replace("'", "''") & "'"
      If edAcodart.Text.Trim <> "" Then oPatb.strOut &= " AND ARTICO.ar_codart <= '" & edAcodart.Text.Trim.Replace("'", "''") & "'"
      If edDescr.Text.Trim <> "" Then oPatb.strOut &= " AND ARTICO.ar_descr LIKE '%" & edDescr.Text.Trim.Replace("'", "''") & "%'"
    End Using
    Return True
  End Function

End Class
