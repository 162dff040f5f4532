Imports System.Text.RegularExpressions

''' <summary>
''' Sends keys to the program's active form as if they were typed, for the forms of this program that
''' call SendKeys. Mono's SendKeys turns a function key such as {F1} into a letter, and reaches no
''' window where no window manager activates one (Xvfb): here each key, {NAME} or a single character,
''' reaches the key handling of the active form, or of the last form shown when none is active.
''' </summary>
Public NotInheritable Class SendKeys

  Private Sub New()
  End Sub

  Public Shared Sub Send(ByVal strKeys As String)
    Dim frm As FRM__CHIL = TryCast(Form.ActiveForm, FRM__CHIL)
    If frm Is Nothing Then frm = Application.OpenForms.OfType(Of FRM__CHIL).LastOrDefault(Function(f) f.Visible)
    If frm Is Nothing Then Exit Sub
    For Each m As Match In Regex.Matches(strKeys, "\{(\w+)\}|.")
      Dim strTasto As String = If(m.Groups(1).Success, m.Groups(1).Value, m.Value.ToUpper)
      frm.TastoPremuto(CType([Enum].Parse(GetType(Keys), strTasto, True), Keys))
    Next
  End Sub

End Class
