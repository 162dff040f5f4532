Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The application object of a test: its own database, and messages recorded, not shown.</summary>
Public Class CLE__APPTEST
  Inherits CLE__APP

  Public lstMsg As New List(Of String)
  Public RispostaMsg As MsgBoxResult = MsgBoxResult.Yes

  Public Sub New(ByVal strFileIni As String)
    MyBase.New(strFileIni)
  End Sub

  Public Overrides Function MsgBox(ByVal strMsg As String, ByVal Style As MsgBoxStyle, ByVal strTitolo As String) As MsgBoxResult
    lstMsg.Add(strMsg)
    Return RispostaMsg
  End Function
End Class

''' <summary>What a test works in: a new database in a folder of its own, with company DEMO, and the
''' menu and entity made as the start makes them.</summary>
Public Class Ambiente
  Implements IDisposable

  Public oApp As CLE__APPTEST
  Public oMenu As CLE__MENU
  Public oCleGnnp As New CLEORGNNP
  Public strDir As String
  ''' <summary>Closes whatever a test left open after 20 seconds, so that no test waits for ever.</summary>
  Private WithEvents tmrScadenza As New Windows.Forms.Timer With {.Interval = 20000}

  Public Sub New()
    Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
    Thread.CurrentThread.CurrentUICulture = New CultureInfo("it-IT")
    strDir = Path.Combine(Path.GetTempPath(), "sytavan-" & Guid.NewGuid.ToString("N"))
    Directory.CreateDirectory(strDir)
    File.WriteAllText(Path.Combine(strDir, "SytaVan.ini"), "Ditta=DEMO" & vbCrLf & "Database=prova.db" & vbCrLf)
    oApp = New CLE__APPTEST(Path.Combine(strDir, "SytaVan.ini"))
    oMenu = New CLE__MENU(oApp)
    oCleGnnp.Init(oApp)
    Sql("INSERT INTO ANADITT (codditt, dt_ragsoc) VALUES ('DEMO', 'Ditta di prova')")
    tmrScadenza.Start()
  End Sub

  Private Sub tmrScadenza_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrScadenza.Tick
    tmrScadenza.Stop()
    For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
      frm.Dispose()
    Next
  End Sub

  Public Sub Sql(ByVal strSql As String, ByVal ParamArray oParams() As Object)
    oApp.Db.Esegui(strSql, oParams)
  End Sub

  ''' <summary>Opens the form as the start does, shown and active without waiting for it to close.</summary>
  Public Function Apri(Of T As FRM__CHIL)() As T
    Dim frm As T = CType(CLE__AVVIO.ApriForm(GetType(T).Name, oMenu, oCleGnnp), T)
    frm.Show()
    frm.Activate()
    Application.DoEvents()
    Return frm
  End Function

  ''' <summary>Types strTesto into the box and leaves it, as the user does.</summary>
  Public Shared Sub Digita(ByVal ed As Control, ByVal strTesto As String)
    ed.Focus()

    ed.Text = strTesto
    CType(ed.FindForm(), FRM__CHIL).ValidaLastControl()
    Application.DoEvents()
  End Sub

  ''' <summary>Presses strTasti on the active control of the form as Mono's message loop hands keys on:
  ''' PreProcessControlMessage, then the control. {NAME} is a key by name; a letter or digit is typed.</summary>
  Public Shared Sub Premi(ByVal frm As Form, ByVal strTasti As String)
    For Each m As Match In Regex.Matches(strTasti, "\{(\w+)\}|.")
      If m.Groups(1).Success Then
        Messaggio(frm.ActiveControl, &H100, CInt([Enum].Parse(GetType(Keys), m.Groups(1).Value, True)))
      Else
        Messaggio(frm.ActiveControl, &H100, AscW(m.Value.ToUpper))
        Messaggio(frm.ActiveControl, &H102, AscW(m.Value))
      End If
      Application.DoEvents()
    Next
  End Sub

  Private Shared Sub Messaggio(ByVal ctrl As Control, ByVal nMsg As Integer, ByVal nParam As Integer)
    Dim msg As Message = Message.Create(ctrl.Handle, nMsg, New IntPtr(nParam), IntPtr.Zero)
    If ctrl.PreProcessControlMessage(msg) <> PreProcessControlState.MessageProcessed Then ctrl.WindowTarget.OnMessage(msg)
  End Sub

  ''' <summary>Runs azione on the first open form named strNome once it shows (a modal dialog).</summary>
  Public Shared Sub QuandoAperto(ByVal strNome As String, ByVal azione As Action(Of Form))
    Dim tmr As New Windows.Forms.Timer With {.Interval = 50}
    AddHandler tmr.Tick, Sub()
                           For Each frm As Form In Application.OpenForms
                             If frm.Name = strNome AndAlso frm.Visible Then
                               tmr.Stop()
                               azione(frm)
                               Exit Sub
                             End If
                           Next
                         End Sub
    tmr.Start()
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    tmrScadenza.Dispose()
    For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList
      frm.Dispose()
    Next
    Try
      Directory.Delete(strDir, True)
    Catch
    End Try
  End Sub
End Class
