' Stand-in for the DevExpress WinForms grid (DevExpress.XtraGrid and its Columns and Views namespaces),
' which no package registry serves: only the members that SytaVan calls, on a DataGridView.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid

    Public Enum ColumnFilterMode
        Value
        DisplayText
    End Enum

    Public Class ControlNavigator
        Public Property Name As String = ""
    End Class

    ''' <summary>Shows the bound list through the columns of its MainView.</summary>
    Public Class GridControl
        Inherits DataGridView
        Implements ISupportInitialize

        Private m_MainView As BaseView
        Private m_DataSource As Object
        Friend bBinding As Boolean

        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator

        Public Sub New()
            AutoGenerateColumns = False
            SelectionMode = DataGridViewSelectionMode.CellSelect
            MultiSelect = False
        End Sub

        Public Property MainView As BaseView
            Get
                Return m_MainView
            End Get
            Set(ByVal value As BaseView)
                m_MainView = value
                If value IsNot Nothing Then value.GridControl = Me
            End Set
        End Property

        Public Shadows Property DataSource As Object
            Get
                Return m_DataSource
            End Get
            Set(ByVal value As Object)
                bBinding = True
                Try
                    m_DataSource = value
                    Dim vw As GridView = TryCast(m_MainView, GridView)
                    If vw IsNot Nothing Then vw.CreateColumns()
                    MyBase.DataSource = value
                Finally
                    bBinding = False
                End Try
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Every move of the current cell passes here: leaving a row commits the cell being
        ''' edited and raises the view's BeforeLeaveRow, whose Allow False keeps the current row.</summary>
        Protected Overrides Function SetCurrentCellAddressCore(ByVal columnIndex As Integer, ByVal rowIndex As Integer, _
                ByVal setAnchorCellAddress As Boolean, ByVal validateCurrentCell As Boolean, ByVal throughMouseClick As Boolean) As Boolean
            Dim vw As GridView = TryCast(m_MainView, GridView)
            Dim nRiga As Integer = CurrentCellAddress.Y
            If Not bBinding AndAlso vw IsNot Nothing AndAlso nRiga >= 0 AndAlso rowIndex <> nRiga Then
                If IsCurrentCellInEditMode AndAlso Not EndEdit() Then Return False
                Dim ea As New RowAllowEventArgs(nRiga, True)
                vw.RaiseBeforeLeaveRow(ea)
                If Not ea.Allow Then Return False
            End If
            Return MyBase.SetCurrentCellAddressCore(columnIndex, rowIndex, setAnchorCellAddress, validateCurrentCell, throughMouseClick)
        End Function

        ''' <summary>Where the view allows adding rows, the user types a new row into a blank row of the
        ''' bound list that stands last: there is one as soon as the grid is entered, and the edit of
        ''' the last row puts another below it.</summary>
        Private Sub AggiungiRigaVuota()
            Dim vw As GridView = TryCast(m_MainView, GridView)
            Dim dv As DataView = TryCast(TryCast(m_DataSource, BindingSource)?.List, DataView)
            If vw Is Nothing OrElse dv Is Nothing OrElse Not (vw.OptionsBehavior.Editable AndAlso vw.OptionsBehavior.AllowAddRows) Then Exit Sub
            ' The blank row is a real row of the DataTable. It is added whatever
            ' NewItemRowPosition says and stays in the table if left empty. DevExpress shows its
            ' new item row only when NewItemRowPosition is Top or Bottom, and adds nothing to the
            ' source until that row is edited.
            dv.Table.Rows.Add(dv.Table.NewRow())
        End Sub

        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            MyBase.OnEnter(e)
            If Rows.Count > 0 Then Exit Sub
            AggiungiRigaVuota()
            If Rows.Count > 0 Then CurrentCell = Rows(0).Cells.Cast(Of DataGridViewCell).FirstOrDefault(Function(c) c.Visible)
        End Sub

        Protected Overrides Sub OnCellBeginEdit(ByVal e As DataGridViewCellCancelEventArgs)
            MyBase.OnCellBeginEdit(e)
            If e.RowIndex = Rows.Count - 1 Then AggiungiRigaVuota()
        End Sub

        Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
            ' A value that does not fit the column stays in the cell for the user to correct.
            e.Cancel = True
        End Sub
    End Class

    ''' <summary>A check cell whose field holds its column's TrueValue and FalseValue (Mono's cell reads
    ''' and writes only True and False): the cell shows the field as True or False and stores back
    ''' TrueValue or FalseValue.</summary>
    Friend Class CellaSpunta
        Inherits DataGridViewCheckBoxCell

        Protected Overrides Function GetValue(ByVal rowIndex As Integer) As Object
            Return Object.Equals(MyBase.GetValue(rowIndex), TrueValue)
        End Function

        Protected Overrides Function SetValue(ByVal rowIndex As Integer, ByVal value As Object) As Boolean
            Dim bSpunta As Boolean
            Boolean.TryParse(Convert.ToString(value), bSpunta)
            Return MyBase.SetValue(rowIndex, If(bSpunta, TrueValue, FalseValue))
        End Function
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Columns

    Public Class OptionsColumn
        Friend Column As GridColumn
        Private m_AllowEdit As Boolean = True
        Private m_ReadOnly As Boolean

        ''' <summary>
        ''' AllowSort is stored only, because CreateColumns makes every grid column NotSortable.
        ''' DevExpress lets the user sort a column unless AllowSort is False.
        ''' </summary>
        Public Property AllowSort As DefaultBoolean

        Public Property AllowEdit As Boolean
            Get
                Return m_AllowEdit
            End Get
            Set(ByVal value As Boolean)
                m_AllowEdit = value
                Column.Sync()
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return m_ReadOnly
            End Get
            Set(ByVal value As Boolean)
                m_ReadOnly = value
                Column.Sync()
            End Set
        End Property
    End Class

    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
    End Class

    ''' <summary>A column of a GridView, shown through a DataGridView column once the grid is bound.</summary>
    Public Class GridColumn
        Inherits Component

        Private m_Caption As String = ""
        Private m_Visible As Boolean
        Friend View As GridView
        Friend GridCol As DataGridViewColumn

        Public Property Name As String = ""
        Public Property FieldName As String = ""
        ''' <summary>
        ''' VisibleIndex here only orders the columns in CreateColumns, and Visible alone shows or
        ''' hides them. In DevExpress the two are kept in step, and a VisibleIndex of -1 means the
        ''' column is hidden.
        ''' </summary>
        Public Property VisibleIndex As Integer = -1
        Public Property FilterMode As ColumnFilterMode
        Public Property ColumnEdit As RepositoryItem
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn With {.Column = Me}
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter

        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(ByVal value As String)
                m_Caption = value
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

        ''' <summary>True when the user may change the cells of this column.</summary>
        Public ReadOnly Property IsEditable As Boolean
            Get
                Return OptionsColumn.AllowEdit AndAlso Not OptionsColumn.ReadOnly AndAlso
                    (View Is Nothing OrElse View.OptionsBehavior.Editable)
            End Get
        End Property

        Friend Sub Sync()
            If GridCol Is Nothing Then Exit Sub
            GridCol.HeaderText = m_Caption
            GridCol.Visible = m_Visible
            GridCol.ReadOnly = Not IsEditable
            GridCol.DefaultCellStyle.Format = DisplayFormat.FormatString
            ' Only a Far alignment from AppearanceCell reaches the cell. Other alignments, and the
            ' colors and fonts that DevExpress applies from AppearanceCell, leave the column as it
            ' is.
            If AppearanceCell.TextOptions.HAlignment = HorzAlignment.Far Then
                GridCol.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End If
        End Sub
    End Class

    Public Class GridColumnCollection
        Inherits Collection(Of GridColumn)

        Friend View As GridView

        Public Sub AddRange(ByVal columns As GridColumn())
            For Each c As GridColumn In columns
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As GridColumn)
            item.View = View
            MyBase.InsertItem(index, item)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Base

    Public Enum ShowFilterPanelMode
        [Default]
        ShowAlways
        Never
    End Enum

    Public Class RowAllowEventArgs
        Inherits EventArgs

        Public ReadOnly Property RowHandle As Integer
        Public Property Allow As Boolean

        Public Sub New(ByVal rowHandle As Integer, ByVal allow As Boolean)
            Me.RowHandle = rowHandle
            Me.Allow = allow
        End Sub
    End Class

    Public Delegate Sub RowAllowEventHandler(ByVal sender As Object, ByVal e As RowAllowEventArgs)

    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize

        Public Property Name As String = ""
        Public Property GridControl As GridControl

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraGrid.Views.Grid

    Public Enum GroupFooterShowMode
        Hidden
        VisibleIfExpanded
        VisibleAlways
    End Enum

    Public Enum NewItemRowPosition
        None
        Top
        Bottom
    End Enum

    Public Class GridOptionsBehavior
        Friend View As GridView
        Private m_Editable As Boolean = True
        Private m_AllowAddRows As Boolean = True
        Private m_AllowDeleteRows As Boolean = True

        Public Property Editable As Boolean
            Get
                Return m_Editable
            End Get
            Set(ByVal value As Boolean)
                m_Editable = value
                View.Sync()
            End Set
        End Property

        Public Property AllowAddRows As Boolean
            Get
                Return m_AllowAddRows
            End Get
            Set(ByVal value As Boolean)
                m_AllowAddRows = value
                View.Sync()
            End Set
        End Property

        Public Property AllowDeleteRows As Boolean
            Get
                Return m_AllowDeleteRows
            End Get
            Set(ByVal value As Boolean)
                m_AllowDeleteRows = value
                View.Sync()
            End Set
        End Property
    End Class

    Public Class GridOptionsCustomization
        Public Property AllowRowSizing As Boolean
    End Class

    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class

    Public Class GridOptionsNavigation
        Public Property EnterMoveNextColumn As Boolean
        Public Property UseTabKey As Boolean = True
    End Class

    Public Class GridOptionsSelection
        Public Property EnableAppearanceFocusedRow As Boolean = True
    End Class

    Public Class GridOptionsView
        Public Property ColumnAutoWidth As Boolean = True
        Public Property EnableAppearanceEvenRow As Boolean
        Public Property NewItemRowPosition As NewItemRowPosition
        Public Property ShowFilterPanelMode As ShowFilterPanelMode
        Public Property ShowGroupPanel As Boolean = True
    End Class

    ''' <summary>The columns, options and row events of a grid.</summary>
    Public Class GridView
        Inherits BaseView

        Public ReadOnly Property Columns As New GridColumnCollection With {.View = Me}
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior With {.View = Me}
        ''' <summary>
        ''' This stub only stores the values of these option objects and of CustomizationFormBounds,
        ''' ActiveFilterEnabled, Enabled and GroupFooterShowMode; nothing reads them, so they change
        ''' nothing in the grid. In DevExpress they take effect: for example, ShowGroupPanel shows
        ''' the group panel and EnterMoveNextColumn lets Enter move focus to the next column.
        ''' </summary>
        Public ReadOnly Property OptionsCustomization As New GridOptionsCustomization
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public Property ActiveFilterEnabled As Boolean = True
        Public Property CustomizationFormBounds As Rectangle
        Public Property Enabled As Boolean = True
        Public Property GroupFooterShowMode As GroupFooterShowMode
        Public Property MinRowHeight As Integer
        Public Property RowHeight As Integer = -1

        ''' <summary>Raised before the focus leaves a row; Allow False keeps it there.</summary>
        Public Event BeforeLeaveRow As RowAllowEventHandler

        Friend Sub RaiseBeforeLeaveRow(ByVal e As RowAllowEventArgs)
            RaiseEvent BeforeLeaveRow(Me, e)
        End Sub

        ''' <summary>Makes the grid's columns from this view's visible columns, in VisibleIndex order.</summary>
        Friend Sub CreateColumns()
            GridControl.Columns.Clear()
            For Each col As GridColumn In Columns.OrderBy(Function(c) c.VisibleIndex)
                Dim chk As RepositoryItemCheckEdit = TryCast(col.ColumnEdit, RepositoryItemCheckEdit)
                Dim gc As DataGridViewColumn
                If chk IsNot Nothing Then
                    gc = New DataGridViewCheckBoxColumn With {.CellTemplate = New CellaSpunta, .TrueValue = chk.ValueChecked, .FalseValue = chk.ValueUnchecked}
                Else
                    gc = New DataGridViewTextBoxColumn
                End If
                gc.Name = col.Name
                gc.DataPropertyName = col.FieldName
                gc.SortMode = DataGridViewColumnSortMode.NotSortable
                GridControl.Columns.Add(gc)
                col.GridCol = gc
                col.Sync()
            Next
            Sync()
        End Sub

        Friend Sub Sync()
            If GridControl Is Nothing Then Exit Sub
            ' Mono's DataGridView loses the values typed in its own new row of a bound list: GridControl
            ' keeps a blank row of the list last instead.
            GridControl.AllowUserToAddRows = False
            GridControl.AllowUserToDeleteRows = OptionsBehavior.Editable AndAlso OptionsBehavior.AllowDeleteRows
            If RowHeight > 0 Then GridControl.RowTemplate.Height = Math.Max(RowHeight, MinRowHeight) + 4
            For Each col As GridColumn In Columns
                col.Sync()
            Next
        End Sub

        ''' <summary>Writes the value being edited in the current cell to the row.</summary>
        Public Sub PostEditor()
            If GridControl IsNot Nothing AndAlso GridControl.IsCurrentCellInEditMode Then GridControl.EndEdit()
        End Sub

        ''' <summary>Ends the edit of the current row, so that its values stand in the bound list.</summary>
        Public Sub UpdateCurrentRow()
            PostEditor()
            Dim bs As BindingSource = TryCast(GridControl?.DataSource, BindingSource)
            If bs IsNot Nothing Then bs.EndEdit()
        End Sub
    End Class

End Namespace
