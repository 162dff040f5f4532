''' <summary>
''' The base of the program's forms: the menu, application and company that a form works for, the
''' messages of its entity, the commit of the value being edited, the visibility of its controls, the
''' forms it opens and the help shown by F1.
''' </summary>
Public Class FRM__CHIL
  Inherits Form

  Public oMenu As CLE__MENU
  Public oApp As CLE__APP
  Public DittaCorrente As String = ""
  ''' <summary>The document type whose control rules apply to the form; "" for none.</summary>
  Public GctlTipoDoc As String = ""
  Public NTSLastControlFocussed As Control
  ''' <summary>The look of the form's pop-up and automatic panels.</summary>
  Public frmPopup As New NTSPanel
  Public frmAuto As New NTSPanel
  Public dttSmartArt As New DataTable

  Private bActivatedFirst As Boolean

  ''' <summary>Raised when the form is activated for the first time.</summary>
  Public Event ActivatedFirst(ByVal sender As Object, ByVal e As EventArgs)

  Public Sub New()
    KeyPreview = True
  End Sub

  Protected Overrides Sub OnActivated(ByVal e As EventArgs)
    MyBase.OnActivated(e)
    ActivatedPrimaVolta(e)
  End Sub

  ''' <summary>A form shown where no window manager activates it (Xvfb) counts as activated when shown.</summary>
  Protected Overrides Sub OnShown(ByVal e As EventArgs)
    MyBase.OnShown(e)
    ActivatedPrimaVolta(e)
  End Sub

  Private Sub ActivatedPrimaVolta(ByVal e As EventArgs)
    If bActivatedFirst Then Exit Sub
    bActivatedFirst = True
    RaiseEvent ActivatedFirst(Me, e)
  End Sub

  ''' <summary>Handles the key as if the user had pressed it on the form (SendKeys).</summary>
  Friend Sub TastoPremuto(ByVal kTasto As Keys)
    OnKeyDown(New KeyEventArgs(kTasto))
  End Sub

  Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
    MyBase.OnKeyDown(e)
    If e.KeyCode = Keys.F1 AndAlso Not e.Handled Then
      e.Handled = True
      oApp.MsgBox(oApp.Tr(Me, 0, "Guida di " & Text & " (" & Name & ")." & vbCrLf & _
                  "La guida in linea non è installata con questo programma."), MsgBoxStyle.Information, "Guida")
    End If
  End Sub

  ''' <summary>Under Mono the box of a grid cell being edited keeps its keys from the form's KeyDown: there
  ''' they are handed on to it here, so that the bar's shortcut keys and F1 work in the cell too.</summary>
  Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
    If TypeOf ActiveControl Is IDataGridViewEditingControl Then
      Dim e As New KeyEventArgs(keyData)
      OnKeyDown(e)
      If e.Handled Then Return True
    End If
    Return MyBase.ProcessCmdKey(msg, keyData)
  End Function

  ''' <summary>The last characters of a text: inside a form Right names the control's edge.</summary>
  Public Shadows Function Right(ByVal strTesto As String, ByVal nLen As Integer) As String
    Return Strings.Right(strTesto, nLen)
  End Function

  ''' <summary>Brackets the setup of the form's controls: layout waits until the end.</summary>
  Public Sub InitControlsBeginEndInit(ByVal frm As Form, ByVal bEnd As Boolean)
    If bEnd Then frm.ResumeLayout(True) Else frm.SuspendLayout()
  End Sub

  ''' <summary>Runs the customer's script for the event strEvento of the form. Scripts are kept by the
  ''' host program, and none is installed with this one, so there is nothing to run.</summary>
  Public Function NTSScriptExec(ByVal strEvento As String, ByVal frm As Form, ByVal oArg As Object) As Object
    Return Nothing
  End Function

  ''' <summary>Applies the control rules configured for the form (GctlTipoDoc). They are kept by the host
  ''' program; this one has none, so every control stays as the form set it.</summary>
  Public Overridable Sub GctlSetRoules()
  End Sub

  ''' <summary>Applies the default values configured for the form's controls; none, as above.</summary>
  Public Overridable Sub GctlApplicaDefaultValue(ByVal bSoloVuoti As Boolean)
  End Sub

  ''' <summary>Shows a control (a control, grid column or bar item): display only when bSoloVisibile,
  ''' otherwise enabled for the user to change.</summary>
  Public Sub GctlSetVisEnab(ByVal oControl As Object, ByVal bSoloVisibile As Boolean)
    oControl.Visible = True
    oControl.Enabled = Not bSoloVisibile
  End Sub

  ''' <summary>Checks that no required column (NTSSetRichiesto) of the current row of the form's grids is
  ''' empty; reports the first one that is and returns False.</summary>
  Public Overridable Function GctlControllaOutNotEqual() As Boolean
    For Each grid As NTSGrid In Griglie(Me)
      Dim bs As BindingSource = TryCast(grid.DataSource, BindingSource)
      Dim drv As DataRowView = If(bs Is Nothing OrElse bs.Position < 0, Nothing, TryCast(bs.Current, DataRowView))
      If drv Is Nothing Then Continue For
      For Each col As NTSGridColumn In CType(grid.MainView, NTSGridView).Columns
        If col.bRichiesto AndAlso col.Visible AndAlso NTSCStr(drv(col.FieldName)).Trim = "" Then
          oApp.MsgBoxErr(oApp.Tr(Me, 0, "Indicare un valore per '" & col.Caption & "'"))
          Return False
        End If
      Next
    Next
    Return True
  End Function

  Private Shared Function Griglie(ByVal ctrl As Control) As List(Of NTSGrid)
    Dim lst As New List(Of NTSGrid)
    For Each c As Control In ctrl.Controls
      If TypeOf c Is NTSGrid Then lst.Add(CType(c, NTSGrid)) Else lst.AddRange(Griglie(c))
    Next
    Return lst
  End Function

  ''' <summary>Validates the control being edited and ends the edit of the grids' current rows, so that
  ''' every value typed stands in the form's data.</summary>
  Public Sub ValidaLastControl()
    If TypeOf ActiveControl Is NTSTextBoxBase Then CType(ActiveControl, NTSTextBoxBase).ValidaModifica()
    For Each grid As NTSGrid In Griglie(Me)
      CType(grid.MainView, NTSGridView).UpdateCurrentRow()
    Next
  End Sub

  ''' <summary>Shows what the entity reports.</summary>
  Public Overridable Sub GestisciEventiEntity(ByVal sender As Object, ByVal e As NTSEventArgs)
    ' A closed form that the entity still reports to shows nothing.
    If IsDisposed Then Exit Sub
    If e.TipoEvento = NTSEventArgs.TIPO_ERRORE Then oApp.MsgBoxErr(e.Message) Else oApp.MsgBoxInfo(e.Message)
  End Sub

  ''' <summary>A new form of the program, by its name.</summary>
  Public Function NTSNewFormModal(ByVal strNome As String) As Form
    Return CType(Activator.CreateInstance(Type.GetType("SytaVan." & strNome, True, True)), Form)
  End Function

  ''' <summary>The table of the codes that a box set with NTSSetParamTabe(nTabe) holds.</summary>
  Public Shared Function NomeTabella(ByVal nTabe As Integer) As String
    Select Case nTabe
      Case 4 : Return "ANAGRA"
      Case 10 : Return "COMMESS"
      Case 69 : Return "TABCAGE"
      Case 283 : Return "TABTPBF"
      Case 304 : Return "TABVETT"
      Case 306 : Return "TABZONE"
      Case Else : Return ""
    End Select
  End Function

  ''' <summary>
  ''' The codes (cod) and descriptions (descr) of the table strTabName whose description holds strDescr,
  ''' into dsOut's first table. ANAGRA_CLI is the customers of ANAGRA. The program has no CRM, so
  ''' IsCrmUser changes nothing.
  ''' </summary>
  Public Overridable Function NTSGetDataAutocompletamento(ByVal strTabName As String, ByVal strDescr As String, _
                                                          ByVal IsCrmUser As Boolean, ByRef dsOut As DataSet) As Boolean
    Dim strCampi As String
    Select Case strTabName.ToUpper
      Case "ANAGRA" : strCampi = "an_conto AS cod, an_descr1 AS descr FROM ANAGRA WHERE an_descr1"
      Case "ANAGRA_CLI" : strCampi = "an_conto AS cod, an_descr1 AS descr FROM ANAGRA WHERE an_tipo = 'C' AND an_descr1"
      Case "COMMESS" : strCampi = "co_comme AS cod, co_descr1 AS descr FROM COMMESS WHERE co_descr1"
      Case "TABCAGE" : strCampi = "tb_codcage AS cod, tb_descage AS descr FROM TABCAGE WHERE tb_descage"
      Case "TABTPBF" : strCampi = "tb_codtpbf AS cod, tb_destpbf AS descr FROM TABTPBF WHERE tb_destpbf"
      Case "TABVETT" : strCampi = "tb_codvett AS cod, tb_desvett AS descr FROM TABVETT WHERE tb_desvett"
      Case "TABZONE" : strCampi = "tb_codzone AS cod, tb_deszone AS descr FROM TABZONE WHERE tb_deszone"
      Case Else : Return False
    End Select
    dsOut = New DataSet
    dsOut.Tables.Add(oApp.Db.ApriQuery("SELECT " & strCampi & " LIKE @p0 AND codditt = @p1 ORDER BY 1", _
                                       "%" & strDescr & "%", DittaCorrente))
    Return True
  End Function

End Class
