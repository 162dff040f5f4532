Public Class NTSBarManager
  Inherits DevExpress.XtraBars.BarManager
End Class

Public Class NTSBar
  Inherits DevExpress.XtraBars.Bar

  ''' <summary>Gives each button of the bar its caption and shortcut key as hint.</summary>
  Public Sub NTSSetToolTip()
    For Each lnk As DevExpress.XtraBars.LinkPersistInfo In LinksPersistInfo
      With lnk.Item
        .Hint = .Caption & If(.ItemShortcut Is Nothing, "", " (" & .ItemShortcut.Key.ToString & ")")
      End With
    Next
  End Sub
End Class

Public Class NTSBarButtonItem
  Inherits DevExpress.XtraBars.BarButtonItem

  Private strGlyphPath As String = ""

  ''' <summary>The file of the button's image; "" keeps the image it has. A file that can't be read
  ''' raises its error.</summary>
  Public Property GlyphPath As String
    Get
      Return strGlyphPath
    End Get
    Set(ByVal value As String)
      strGlyphPath = value
      If value <> "" Then Glyph = Image.FromFile(value)
    End Set
  End Property
End Class
