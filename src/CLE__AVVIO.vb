Imports System.Globalization
Imports System.Reflection
Imports System.Threading

''' <summary>
''' The start, doing the host program's part: SytaVan FORM [field=value ...] makes the application
''' objects and one CLEORGNNP, sets the entity's public fields given, opens FORM (FRMORSEIC, FRMORGNDT
''' or FRMVEDTA1) as a host does, and when it closes prints the form's bOk, where it has one, and every
''' public field of the entity, one per line.
''' </summary>
Public Module CLE__AVVIO

  Public Function Main(ByVal args() As String) As Integer
    Thread.CurrentThread.CurrentCulture = New CultureInfo("it-IT")
    Thread.CurrentThread.CurrentUICulture = New CultureInfo("it-IT")
    If args.Length = 0 OrElse Array.IndexOf({"FRMORSEIC", "FRMORGNDT", "FRMVEDTA1"}, args(0).ToUpper) < 0 Then
      Console.Error.WriteLine("Uso: SytaVan.exe FRMORSEIC|FRMORGNDT|FRMVEDTA1 [campo=valore ...]")
      Return 2
    End If
    Application.EnableVisualStyles()
    Dim oApp As New CLE__APP
    Dim oMenu As New CLE__MENU(oApp)
    Dim oCleGnnp As New CLEORGNNP
    oCleGnnp.Init(oApp)
    For i As Integer = 1 To args.Length - 1
      Dim nUguale As Integer = args(i).IndexOf("="c)
      Dim fld As FieldInfo = If(nUguale > 0, GetType(CLEORGNNP).GetField(args(i).Substring(0, nUguale), _
                                BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase), Nothing)
      If fld Is Nothing Then
        Console.Error.WriteLine("Campo dell'entity sconosciuto: " & args(i))
        Return 2
      End If
      fld.SetValue(oCleGnnp, Convert.ChangeType(args(i).Substring(nUguale + 1), fld.FieldType, CultureInfo.CurrentCulture))
    Next
    Dim frm As Object = ApriForm(args(0), oMenu, oCleGnnp)
    frm.ShowDialog()
    Dim fldOk As FieldInfo = frm.GetType.GetField("bOk")
    If fldOk IsNot Nothing Then Console.WriteLine("bOk=" & CStr(fldOk.GetValue(frm)))
    For Each fld As FieldInfo In GetType(CLEORGNNP).GetFields(BindingFlags.Public Or BindingFlags.Instance)
      Console.WriteLine(fld.Name & "=" & NTSCStr(fld.GetValue(oCleGnnp)))
    Next
    frm.Dispose()
    Return 0
  End Function

  ''' <summary>Makes the form strNome and hands it the menu and the entity, as the host does.</summary>
  Public Function ApriForm(ByVal strNome As String, ByVal oMenu As CLE__MENU, ByVal oCleGnnp As CLEORGNNP) As FRM__CHIL
    Dim frm As Object = Activator.CreateInstance(Type.GetType("SytaVan." & strNome, True, True))
    frm.Init(oMenu, New CLE__CLDP, "", Nothing)
    frm.InitEntity(oCleGnnp)
    Return CType(frm, FRM__CHIL)
  End Function

End Module
