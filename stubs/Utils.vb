' Stand-in for the DevExpress WinForms controls (DevExpress.Utils and DevExpress.LookAndFeel),
' which no package registry serves: only the members that SytaVan calls, on System.Windows.Forms.
Imports System.ComponentModel

Namespace DevExpress.Utils

    ''' <summary>
    ''' Default comes first here, so an unset value is Default; in DevExpress True is 0, False 1 and
    ''' Default 2, so an unset value there is True.
    ''' </summary>
    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum

    Public Class AppearanceOptions
        Public Property UseBackColor As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseImage As Boolean
        Public Property UseTextOptions As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property WordWrap As WordWrap
    End Class

    ''' <summary>Colours, image and text options of a control, applied by its owner.</summary>
    Public Class AppearanceObject
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public Property Image As Image
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions

        Public Sub ApplyTo(ByVal ctl As Control)
            If Options.UseBackColor AndAlso Not BackColor.IsEmpty Then ctl.BackColor = BackColor
            If Options.UseForeColor AndAlso Not ForeColor.IsEmpty Then ctl.ForeColor = ForeColor
        End Sub
    End Class

    Public Class FormatInfo
        Public Property FormatString As String = ""
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        Skin
    End Enum

    Public Class UserLookAndFeel
        Public Property Style As LookAndFeelStyle
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

End Namespace
