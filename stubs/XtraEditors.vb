' Stand-in for the DevExpress WinForms editors (DevExpress.XtraEditors and .XtraEditors.Controls),
' which no package registry serves: only the members that SytaVan calls, on System.Windows.Forms.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum ButtonPredefines
        Ellipsis
        Combo
        Glyph
    End Enum

    Public Enum CheckStyles
        Standard
        Radio
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Class EditorButton
        Public ReadOnly Property Kind As ButtonPredefines

        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub

        Public Sub New(ByVal kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)

        Public Sub AddRange(ByVal buttons As EditorButton())
            For Each b As EditorButton In buttons
                Add(b)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    ''' <summary>The settings of an editor; EndInit applies them to the editor that owns them.</summary>
    Public MustInherit Class RepositoryItem
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public Property AutoHeight As Boolean = True
        Protected Friend Owner As Control

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Owner IsNot Nothing Then Apply()
        End Sub

        Protected Overridable Sub Apply()
            Appearance.ApplyTo(Owner)
        End Sub
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItem

        Public Property MaxLength As Integer
        ''' <summary>
        ''' These buttons are only stored. ButtonEdit here is a plain TextBox that draws no buttons,
        ''' whereas the DevExpress ButtonEdit shows its buttons beside the text.
        ''' </summary>
        Public ReadOnly Property Buttons As New EditorButtonCollection

        Protected Overrides Sub Apply()
            MyBase.Apply()
            Dim ed As TextBox = CType(Owner, TextBox)
            If MaxLength > 0 Then ed.MaxLength = MaxLength
            If Appearance.Options.UseTextOptions OrElse Appearance.TextOptions.HAlignment <> HorzAlignment.Default Then
                Select Case Appearance.TextOptions.HAlignment
                    Case HorzAlignment.Far : ed.TextAlign = HorizontalAlignment.Right
                    Case HorzAlignment.Center : ed.TextAlign = HorizontalAlignment.Center
                    Case Else : ed.TextAlign = HorizontalAlignment.Left
                End Select
            End If
        End Sub
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItem

        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property DropDownRows As Integer = 7
        Public Property TextEditStyle As TextEditStyles

        Protected Overrides Sub Apply()
            MyBase.Apply()
            Dim cb As ComboBox = CType(Owner, ComboBox)
            cb.MaxDropDownItems = Math.Max(1, Math.Min(100, DropDownRows))
            cb.DropDownStyle = If(TextEditStyle = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
        End Sub
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Public Property Caption As String = ""
        Public Property CheckStyle As CheckStyles
        ''' <summary>The values that a grid cell holds for checked and unchecked.</summary>
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False

        Protected Overrides Sub Apply()
            MyBase.Apply()
            Dim ck As CheckBox = CType(Owner, CheckBox)
            ck.Text = Caption
            ck.AutoCheck = (CheckStyle <> CheckStyles.Radio)
        End Sub
    End Class

    ''' <summary>A text box with editor buttons.</summary>
    Public Class ButtonEdit
        Inherits TextBox

        Public ReadOnly Property Properties As New RepositoryItemButtonEdit

        Public Sub New()
            Properties.Owner = Me
        End Sub

        Public Property EditValue As Object
            Get
                ' EditValue here is always the text. A number set in comes back as a string, and
                ' Nothing comes back as an empty string, whereas DevExpress gives back the object
                ' that was set.
                Return Text
            End Get
            Set(ByVal value As Object)
                Text = If(value Is Nothing, "", value.ToString)
            End Set
        End Property
    End Class

    ''' <summary>A check box; with CheckStyle Radio it behaves as a radio button among the radio-style
    ''' check boxes of the same container.</summary>
    Public Class CheckEdit
        Inherits CheckBox

        Public ReadOnly Property Properties As New RepositoryItemCheckEdit

        Public Sub New()
            Properties.Owner = Me
        End Sub

        Public Property EditValue As Object
            Get
                ' This stub reads and writes Checked directly and ignores ValueChecked and
                ' ValueUnchecked. The DevExpress CheckEdit maps its EditValue through those two
                ' values.
                Return Checked
            End Get
            Set(ByVal value As Object)
                Checked = CBool(value)
            End Set
        End Property

        Private ReadOnly Property IsRadio As Boolean
            Get
                Return Properties.CheckStyle = CheckStyles.Radio
            End Get
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            If IsRadio Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            ' Here every radio-style CheckEdit with the same Parent forms one group, whereas
            ' DevExpress groups radio-style check editors by their RadioGroupIndex.
            If IsRadio AndAlso Checked AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim other As CheckEdit = TryCast(c, CheckEdit)
                    If other IsNot Nothing AndAlso other IsNot Me AndAlso other.IsRadio Then other.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
        End Sub
    End Class

    Public Class ComboBoxEdit
        Inherits ComboBox

        Public ReadOnly Property Properties As New RepositoryItemComboBox

        Public Sub New()
            Properties.Owner = Me
        End Sub
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Private m_BorderStyle As BorderStyles

        Public Sub New()
            MyBase.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return m_BorderStyle
            End Get
            Set(ByVal value As BorderStyles)
                m_BorderStyle = value
                ' Every style except NoBorder becomes the same single-line frame here, while
                ' DevExpress draws flat, 3D and the other styles differently.
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, Windows.Forms.BorderStyle.None, Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Appearance.ApplyTo(Me)
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public ReadOnly Property Appearance As New AppearanceObject
        Private m_Caption As String = ""
        Private m_ShowCaption As Boolean = True

        Public Overrides Property Text As String
            Get
                Return m_Caption
            End Get
            Set(ByVal value As String)
                m_Caption = value
                MyBase.Text = If(m_ShowCaption, value, "")
            End Set
        End Property

        Public Property ShowCaption As Boolean
            Get
                Return m_ShowCaption
            End Get
            Set(ByVal value As Boolean)
                m_ShowCaption = value
                Text = m_Caption
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Appearance.ApplyTo(Me)
        End Sub
    End Class

End Namespace
