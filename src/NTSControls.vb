''' <summary>A label; NTSDbField names the database field it shows, Tooltip its hint.</summary>
Public Class NTSLabel
  Inherits Label

  Private oTip As ToolTip

  Public Property NTSDbField As String = ""

  Public Property Tooltip As String
    Get
      Return If(oTip Is Nothing, "", oTip.GetToolTip(Me))
    End Get
    Set(ByVal value As String)
      If oTip Is Nothing AndAlso value <> "" Then oTip = New ToolTip
      If oTip IsNot Nothing Then oTip.SetToolTip(Me, value)
    End Set
  End Property
End Class

Public Class NTSButton
  Inherits Button

  Private strImagePath As String = ""

  Public Property ImageText As String = ""

  Public Property NTSContextMenu As ContextMenuStrip
    Get
      Return ContextMenuStrip
    End Get
    Set(ByVal value As ContextMenuStrip)
      ContextMenuStrip = value
    End Set
  End Property

  ''' <summary>The file of the button's image; "" for none.</summary>
  Public Property ImagePath As String
    Get
      Return strImagePath
    End Get
    Set(ByVal value As String)
      strImagePath = value
      Image = If(value = "", Nothing, Image.FromFile(value))
    End Set
  End Property
End Class

''' <summary>A check box; NTSCheckValue and NTSUnCheckValue are the values that its field stores.</summary>
Public Class NTSCheckBox
  Inherits DevExpress.XtraEditors.CheckEdit

  Protected strCaption As String = ""

  Public Property NTSCheckValue As String = "S"
  Public Property NTSUnCheckValue As String = "N"

  Public Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strCampo As String, ByVal strCheckValue As String, _
                         Optional ByVal strUnCheckValue As String = "N")
    strCaption = strCampo
    NTSCheckValue = strCheckValue
    NTSUnCheckValue = strUnCheckValue
  End Sub
End Class

''' <summary>An option among the others of its container (a check box in radio style).</summary>
Public Class NTSRadioButton
  Inherits NTSCheckBox

  Public Sub New()
    Properties.CheckStyle = DevExpress.XtraEditors.Controls.CheckStyles.Radio
    AutoCheck = False
  End Sub
End Class

Public Class NTSComboBox
  Inherits DevExpress.XtraEditors.ComboBoxEdit

  Protected strCaption As String = ""

  Public Property NTSDbField As String = ""

  Public Sub NTSSetParam(ByVal strCampo As String)
    strCaption = strCampo
  End Sub
End Class

Public Class NTSPanel
  Inherits DevExpress.XtraEditors.PanelControl

  ''' <summary>True: the panel lets the form's background show through.</summary>
  Public Property NTSActiveTrasparency As Boolean
    Get
      Return BackColor = Color.Transparent
    End Get
    Set(ByVal value As Boolean)
      BackColor = If(value, Color.Transparent, SystemColors.Control)
    End Set
  End Property
End Class

Public Class NTSGroupBox
  Inherits DevExpress.XtraEditors.GroupControl
End Class
