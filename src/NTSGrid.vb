Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Base

''' <summary>The grid: checks the value typed in a cell against its column's range.</summary>
Public Class NTSGrid
  Inherits DevExpress.XtraGrid.GridControl

  ''' <summary>True while the cell being edited holds a value that its column refused.</summary>
  Friend bCellaNonValida As Boolean

  Protected Overrides Sub OnCellValidating(ByVal e As DataGridViewCellValidatingEventArgs)
    MyBase.OnCellValidating(e)
    bCellaNonValida = False
    If IsCurrentCellInEditMode AndAlso Not CellaValida(e.ColumnIndex, NTSCStr(e.FormattedValue)) Then e.Cancel = True
  End Sub

  ''' <summary>Mono converts the text typed before OnCellValidating: a text that it can't read into the
  ''' column's type (letters in a number; a number with thousands separators) comes here, and is
  ''' reported and refused in the same way.</summary>
  Protected Overrides Sub OnDataError(ByVal displayErrorDialogIfNoHandler As Boolean, ByVal e As DataGridViewDataErrorEventArgs)
    MyBase.OnDataError(displayErrorDialogIfNoHandler, e)
    If Not IsCurrentCellInEditMode OrElse e.ColumnIndex <> CurrentCellAddress.X Then Exit Sub
    If CellaValida(e.ColumnIndex, NTSCStr(CurrentCell.EditedFormattedValue)) Then
      CType(MainView, NTSGridView).Segnala(Columns(e.ColumnIndex).HeaderText & ": valore non valido")
      bCellaNonValida = True
    End If
  End Sub

  ''' <summary>Whether strTesto fits the rules of the column nColonna; if not, says why and marks the cell
  ''' as refused.</summary>
  Private Function CellaValida(ByVal nColonna As Integer, ByVal strTesto As String) As Boolean
    Dim vw As NTSGridView = TryCast(MainView, NTSGridView)
    If vw Is Nothing Then Return True
    For Each col As NTSGridColumn In vw.Columns
      If col.Name = Columns(nColonna).Name AndAlso Not col.Controlla(strTesto) Then
        vw.Segnala(col.Caption & ": " & col.strErrore)
        bCellaNonValida = True
        Return False
      End If
    Next
    Return True
  End Function
End Class

''' <summary>
''' The grid's view: which changes the user may make, the save and restore of the current row, and
''' NTSBeforeRowUpdate, raised when the user leaves a row that he has changed.
''' </summary>
Public Class NTSGridView
  Inherits DevExpress.XtraGrid.Views.Grid.GridView

  Protected oMenu As CLE__MENU
  Protected strCaption As String = ""

  Public Event NTSBeforeRowUpdate As RowAllowEventHandler

  Public Sub New()
    AddHandler BeforeLeaveRow, AddressOf NTSGridView_BeforeLeaveRow
  End Sub

  Public Sub NTSSetParam(ByVal Menu As CLE__MENU, ByVal strTitolo As String)
    oMenu = Menu
    strCaption = strTitolo
  End Sub

  Friend Sub Segnala(ByVal strMsg As String)
    If oMenu IsNot Nothing Then oMenu.App.MsgBoxErr(strMsg)
  End Sub

  Public Property NTSAllowInsert As Boolean
    Get
      Return OptionsBehavior.AllowAddRows
    End Get
    Set(ByVal value As Boolean)
      OptionsBehavior.AllowAddRows = value
    End Set
  End Property

  Public Property NTSAllowDelete As Boolean
    Get
      Return OptionsBehavior.AllowDeleteRows
    End Get
    Set(ByVal value As Boolean)
      OptionsBehavior.AllowDeleteRows = value
    End Set
  End Property

  Public Property NTSAllowUpdate As Boolean
    Get
      Return OptionsBehavior.Editable
    End Get
    Set(ByVal value As Boolean)
      OptionsBehavior.Editable = value
    End Set
  End Property

  <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
  Public Property NTSMenuContext As ContextMenuStrip

  Private Sub NTSGridView_BeforeLeaveRow(ByVal sender As Object, ByVal e As RowAllowEventArgs)
    Dim bs As BindingSource = TryCast(GridControl.DataSource, BindingSource)
    Dim drv As DataRowView = If(bs Is Nothing OrElse bs.Position < 0, Nothing, TryCast(bs.Current, DataRowView))
    If drv Is Nothing Then Exit Sub
    If drv.IsEdit OrElse drv.Row.RowState <> DataRowState.Unchanged Then RaiseEvent NTSBeforeRowUpdate(Me, e)
  End Sub

  ''' <summary>
  ''' Ends the edit of the current row and tells what to do with it: Cancel while a cell holds a
  ''' refused value, Abort when the row has not changed, Yes to save it; with bChiedi the user
  ''' chooses between saving (Yes), restoring (No) and staying (Cancel).
  ''' </summary>
  Public Function NTSSalvaRigaCorrente(ByVal dcGriglia As BindingSource, ByVal bRecordIsChanged As Boolean, _
                                       ByVal bChiedi As Boolean) As DialogResult
    If CType(GridControl, NTSGrid).bCellaNonValida AndAlso GridControl.IsCurrentCellInEditMode Then Return DialogResult.Cancel
    UpdateCurrentRow()
    If Not bRecordIsChanged Then Return DialogResult.Abort
    If Not bChiedi Then Return DialogResult.Yes
    Select Case oMenu.App.MsgBox(oMenu.App.Tr(Me, 0, "Salvare le modifiche alla riga?"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, strCaption)
      Case MsgBoxResult.Yes : Return DialogResult.Yes
      Case MsgBoxResult.No : Return DialogResult.No
      Case Else : Return DialogResult.Cancel
    End Select
  End Function

  ''' <summary>Ends the edit of the current row and, with bChiedi, asks the user to confirm that it goes
  ''' back to its stored values.</summary>
  Public Function NTSRipristinaRigaCorrenteBefore(ByVal dcGriglia As BindingSource, ByVal bChiedi As Boolean) As Boolean
    UpdateCurrentRow()
    If dcGriglia.Current Is Nothing Then Return False
    If Not bChiedi Then Return True
    Return oMenu.App.MsgBox(oMenu.App.Tr(Me, 0, "Ripristinare i valori memorizzati della riga corrente?"), _
                            MsgBoxStyle.YesNo Or MsgBoxStyle.Question, strCaption) = MsgBoxResult.Yes
  End Function

  ''' <summary>Shows the restored row.</summary>
  Public Sub NTSRipristinaRigaCorrenteAfter()
    Dim bs As BindingSource = TryCast(GridControl.DataSource, BindingSource)
    If bs IsNot Nothing Then bs.ResetCurrentItem()
    GridControl.Refresh()
  End Sub
End Class

''' <summary>
''' A column of an NTS grid: its kind, format and range are set by NTSSetParam..., Enabled tells whether
''' the user may change it, NTSSetRichiesto that it may not be left empty.
''' </summary>
Public Class NTSGridColumn
  Inherits DevExpress.XtraGrid.Columns.GridColumn

  Protected oMenu As CLE__MENU
  Private strTipo As String = "STR"
  Private dMin As Decimal
  Private dMax As Decimal
  Private bAccettaVuoto As Boolean = True
  Friend strErrore As String = ""

  Public bRichiesto As Boolean
  Public Property NTSRepositoryItemText As RepositoryItem
  Public Property NTSRepositoryItemMemo As RepositoryItem
  Public Property NTSRepositoryItemCheck As RepositoryItemCheckEdit
  Public Property NTSRepositoryComboBox As RepositoryItem

  Public Property Enabled As Boolean
    Get
      Return OptionsColumn.AllowEdit AndAlso Not OptionsColumn.ReadOnly
    End Get
    Set(ByVal value As Boolean)
      OptionsColumn.AllowEdit = value
      OptionsColumn.ReadOnly = Not value
    End Set
  End Property

  Private Sub Imposta(ByVal Menu As CLE__MENU, ByVal strTitolo As String, ByVal strKind As String)
    oMenu = Menu
    Caption = strTitolo
    strTipo = strKind
  End Sub

  Public Sub NTSSetParamNUM(ByVal Menu As CLE__MENU, ByVal strTitolo As String, ByVal strFormato As String, _
                            ByVal nCifre As Integer, Optional ByVal dMinimo As Decimal = 0, _
                            Optional ByVal dMassimo As Decimal = 999999999)
    Imposta(Menu, strTitolo, "NUM")
    DisplayFormat.FormatString = strFormato
    AppearanceCell.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
    dMin = dMinimo
    dMax = Math.Min(dMassimo, CDec(10 ^ Math.Min(nCifre, 27)) - 1)
  End Sub

  ''' <summary>A code of the table nTabe: integer, 0 (none) to 999999999.</summary>
  Public Sub NTSSetParamNUMTabe(ByVal Menu As CLE__MENU, ByVal strTitolo As String, ByVal nTabe As Integer)
    NTSSetParamNUM(Menu, strTitolo, "0", 9, 0, 999999999)
  End Sub

  Public Sub NTSSetParamSTR(ByVal Menu As CLE__MENU, ByVal strTitolo As String, ByVal nMaxLen As Integer, _
                            ByVal bAccettaVuoto As Boolean)
    Imposta(Menu, strTitolo, "STR")
    dMax = If(nMaxLen > 0, nMaxLen, Integer.MaxValue)
    Me.bAccettaVuoto = bAccettaVuoto
  End Sub

  ''' <summary>A code of the table nTabe, as text.</summary>
  Public Sub NTSSetParamSTRTabe(ByVal Menu As CLE__MENU, ByVal strTitolo As String, ByVal nTabe As Integer, _
                                ByVal bAccettaVuoto As Boolean)
    NTSSetParamSTR(Menu, strTitolo, 0, bAccettaVuoto)
  End Sub

  Public Sub NTSSetParamDATA(ByVal Menu As CLE__MENU, ByVal strTitolo As String, ByVal bAccettaVuoto As Boolean)
    Imposta(Menu, strTitolo, "DATA")
    DisplayFormat.FormatString = "d"
  End Sub

  ''' <summary>A check column whose field holds strCheckValue when ticked and strUnCheckValue when not.</summary>
  Public Sub NTSSetParamCHK(ByVal Menu As CLE__MENU, ByVal strTitolo As String, ByVal strCheckValue As String, _
                            ByVal strUnCheckValue As String)
    Imposta(Menu, strTitolo, "CHK")
    NTSRepositoryItemCheck = New RepositoryItemCheckEdit With {.ValueChecked = strCheckValue, .ValueUnchecked = strUnCheckValue}
    ColumnEdit = NTSRepositoryItemCheck
  End Sub

  Public Sub NTSSetRichiesto()
    bRichiesto = True
  End Sub

  ''' <summary>Whether the text typed in a cell of this column fits it; strErrore says why not.</summary>
  Friend Function Controlla(ByVal strTesto As String) As Boolean
    Select Case strTipo
      Case "NUM"
        Dim dValore As Decimal
        If Not Decimal.TryParse(If(strTesto.Trim = "", "0", strTesto), Globalization.NumberStyles.Number, _
                                Globalization.CultureInfo.CurrentCulture, dValore) Then
          strErrore = "valore non numerico"
          Return False
        End If
        If dValore < dMin OrElse dValore > dMax Then
          strErrore = "valore fuori dall'intervallo ammesso, da " & dMin.ToString(DisplayFormat.FormatString) & " a " & dMax.ToString(DisplayFormat.FormatString)
          Return False
        End If
      Case "STR"
        If strTesto = "" AndAlso Not bAccettaVuoto Then
          strErrore = "il valore non può essere vuoto"
          Return False
        End If
        If strTesto.Length > dMax Then
          strErrore = "testo più lungo di " & dMax & " caratteri"
          Return False
        End If
      Case "DATA"
        If strTesto.Trim <> "" AndAlso Not IsDate(IntSetDate(strTesto)) Then
          strErrore = "data non valida"
          Return False
        End If
    End Select
    Return True
  End Function
End Class
