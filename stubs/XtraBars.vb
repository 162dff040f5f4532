' Stand-in for the DevExpress WinForms bars (DevExpress.XtraBars), which no package registry serves:
' only the members that SytaVan calls. A bar shows as a ToolStrip in its dock control; a click on a
' button or the item's shortcut key on the form raises ItemClick.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum

    Public Class BarShortcut
        Public ReadOnly Property Key As Keys

        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public ReadOnly Property Item As BarItem

        Public Sub New(ByVal item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Delegate Sub ItemClickEventHandler(ByVal sender As Object, ByVal e As ItemClickEventArgs)

    Public Class BarItem
        Inherits Component

        Private m_Caption As String = ""
        Private m_Glyph As Image
        Private m_Visible As Boolean = True
        Private m_Enabled As Boolean = True
        Friend Button As ToolStripButton

        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property ItemShortcut As BarShortcut

        Private m_Hint As String = ""

        Public Property Hint As String
            Get
                Return m_Hint
            End Get
            Set(ByVal value As String)
                m_Hint = value
                Sync()
            End Set
        End Property

        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(ByVal value As String)
                m_Caption = value
                Sync()
            End Set
        End Property

        Public Property Glyph As Image
            Get
                Return m_Glyph
            End Get
            Set(ByVal value As Image)
                m_Glyph = value
                Sync()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return m_Visible
            End Get
            Set(ByVal value As Boolean)
                m_Visible = value
                Sync()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                m_Enabled = value
                Sync()
            End Set
        End Property

        Public Sub PerformClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        Friend Sub Sync()
            If Button Is Nothing Then Exit Sub
            Button.Text = m_Caption
            Button.Image = m_Glyph
            Button.Visible = m_Visible
            Button.Enabled = m_Enabled
            Button.ToolTipText = If(m_Hint <> "", m_Hint, m_Caption)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean

        Public Sub New(ByVal item As BarItem)
            Me.New(item, False)
        End Sub

        Public Sub New(ByVal item As BarItem, ByVal beginGroup As Boolean)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    Public Class RangeCollection(Of T)
        Inherits Collection(Of T)

        Public Sub AddRange(ByVal items As T())
            For Each i As T In items
                Add(i)
            Next
        End Sub
    End Class

    Public Class OptionsBar
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DisableClose As Boolean
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Inherits Component

        Public Property BarName As String = ""
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property Text As String = ""
        Public ReadOnly Property LinksPersistInfo As New RangeCollection(Of LinkPersistInfo)
        Public ReadOnly Property OptionsBar As New OptionsBar
    End Class

    ''' <summary>The area at one edge of the form that holds the bars docked there.</summary>
    Public Class BarDockControl
        Inherits Panel
    End Class

    ''' <summary>Shows its bars on the form and runs their items from clicks and shortcut keys.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Private m_Form As Control

        Public Property AllowCustomization As Boolean = True
        Public Property MaxItemId As Integer
        Public ReadOnly Property Bars As New RangeCollection(Of Bar)
        Public ReadOnly Property DockControls As New RangeCollection(Of BarDockControl)
        Public ReadOnly Property Items As New RangeCollection(Of BarItem)

        Public Property Form As Control
            Get
                Return m_Form
            End Get
            Set(ByVal value As Control)
                If m_Form IsNot Nothing Then RemoveHandler m_Form.KeyDown, AddressOf Form_KeyDown
                m_Form = value
                If value IsNot Nothing Then
                    AddHandler value.KeyDown, AddressOf Form_KeyDown
                    Dim frm As Form = TryCast(value, Form)
                    If frm IsNot Nothing Then frm.KeyPreview = True
                End If
            End Set
        End Property

        ''' <summary>
        ''' Empty in this stub: everything is built in EndInit, so bars or links added after it
        ''' never show, unlike DevExpress, which shows links added at run time.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Docks the dock controls (top, bottom, left, right, as they were added) and puts a
        ''' ToolStrip for each bar into the one at the bar's edge.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Dim edges() As BarDockStyle = {BarDockStyle.Top, BarDockStyle.Bottom, BarDockStyle.Left, BarDockStyle.Right}
            Dim docks() As DockStyle = {DockStyle.Top, DockStyle.Bottom, DockStyle.Left, DockStyle.Right}
            For i As Integer = 0 To Math.Min(DockControls.Count, 4) - 1
                DockControls(i).Dock = docks(i)
                DockControls(i).Size = Size.Empty
            Next
            For Each b As Bar In Bars
                Dim i As Integer = Array.IndexOf(edges, b.DockStyle)
                ' A bar docked None or Standalone, or at an edge that has no dock control, is
                ' never shown here, whereas DevExpress shows a bar docked None as a floating bar.
                If i < 0 OrElse i >= DockControls.Count Then Continue For
                Dim ts As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .Text = b.Text}
                For Each lnk As LinkPersistInfo In b.LinksPersistInfo
                    If lnk.BeginGroup AndAlso ts.Items.Count > 0 Then ts.Items.Add(New ToolStripSeparator)
                    Dim it As BarItem = lnk.Item
                    ' Each item keeps a single button, so an item linked into two bars is synced
                    ' only through the link built last; DevExpress keeps every link of an item up
                    ' to date.
                    it.Button = New ToolStripButton With {.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText}
                    AddHandler it.Button.Click, Sub() it.PerformClick()
                    it.Sync()
                    ts.Items.Add(it.Button)
                Next
                DockControls(i).Controls.Add(ts)
                If i < 2 Then DockControls(i).Height = ts.PreferredSize.Height Else DockControls(i).Width = ts.PreferredSize.Width
            Next
        End Sub

        Private Sub Form_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            For Each it As BarItem In Items
                If it.ItemShortcut IsNot Nothing AndAlso it.ItemShortcut.Key = e.KeyData AndAlso it.Enabled AndAlso it.Visible Then
                    e.Handled = True
                    it.PerformClick()
                    Exit Sub
                End If
            Next
        End Sub
    End Class

End Namespace
