''' <summary>
''' The order numbers that the commitment selection is limited to: year and series from the entity
''' (nSenuAnno, strSenuSerie), the numbers typed in the grid. Conferma stores them in TTOLTOMO under
''' the entity's lSenuInstid; any other close sets nSenuAnno to 0, so the selection does not go on.
''' </summary>
Public Class FRMORSENU
    Inherits FRM__CHIL

    Public oCallParams As CLE__CLDP
    Public oCleGnnp As CLEORGNNP
    Public dttNumeri As New DataTable("TTOLTOMO")
    Public dcNumeri As New BindingSource
    Private bConfermato As Boolean

    ' Init builds the controls; without this constructor the compiler's own would build them too.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
    End Sub

    Public Overloads Function Init(ByRef Menu As CLE__MENU, ByRef Param As CLE__CLDP, Optional ByVal Ditta As String = "", Optional ByRef SharedControls As CLE__EVNT = Nothing) As Boolean
        oMenu = Menu
        oApp = oMenu.App
        oCallParams = Param
        If Ditta <> "" Then DittaCorrente = Ditta Else DittaCorrente = oApp.Ditta
        GctlTipoDoc = ""

        InitializeComponent()
        Me.MinimumSize = Me.Size
        Return True
    End Function

    ''' <summary>The entity's messages are shown by FRMORSEIC, which opens this dialog on its own entity.</summary>
    Public Overridable Overloads Sub InitEntity(ByRef cleGnnp As CLEORGNNP)
        oCleGnnp = cleGnnp
    End Sub

    Public Overridable Sub InitControls()
        InitControlsBeginEndInit(Me, False)
        Try
            edAnno.NTSSetParam(oMenu, oApp.Tr(Me, 0, "Anno"), "0", 4, 1900, 2099)
            edSerie.NTSSetParam(oMenu, oApp.Tr(Me, 0, "Serie"), CLN__STD.SerieMaxLen)
            grvNumeri.NTSSetParam(oMenu, oApp.Tr(Me, 0, "Numeri d'ordine"))
            tt_numord.NTSSetParamNUM(oMenu, oApp.Tr(Me, 0, "N° ordine"), "0", 9, 1, 999999999)
            NTSScriptExec("InitControls", Me, Nothing)
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
        InitControlsBeginEndInit(Me, True)
    End Sub

    Public Overridable Sub FRMORSENU_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Try
            InitControls()
            edAnno.Text = CLN__STD.NTSCStr(oCleGnnp.nSenuAnno)
            edSerie.Text = oCleGnnp.strSenuSerie
            dttNumeri.Columns.Add("tt_numord", GetType(Integer))
            dcNumeri.DataSource = dttNumeri
            grNumeri.DataSource = dcNumeri
            GctlSetRoules()
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        Try
            ValidaLastControl()
            ' A number that the grid refused stays in its cell for the user to correct.
            If grNumeri.bCellaNonValida AndAlso grNumeri.IsCurrentCellInEditMode Then Exit Sub
            oCleGnnp.nSenuAnno = CLN__STD.NTSCInt(edAnno.Text)
            ' The series as FRMORSEIC writes its own: upper case, without spaces; none is " ".
            oCleGnnp.strSenuSerie = UCase(CLN__STD.TestSerieMaxLen(edSerie.Text, True))
            If oCleGnnp.strSenuSerie = "" Then oCleGnnp.strSenuSerie = " "
            If Not oCleGnnp.SenuSalva(dttNumeri) Then Exit Sub
            bConfermato = True
            Me.Close()
        Catch ex As Exception
            CLN__STD.GestError(ex, Me, "", oApp.InfoError, oApp.ErrorLogFile, True)
        End Try
    End Sub

    Public Overridable Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click
        Me.Close()
    End Sub

    Public Overridable Sub FRMORSENU_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        If Not bConfermato Then oCleGnnp.nSenuAnno = 0
    End Sub

End Class
