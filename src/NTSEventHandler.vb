''' <summary>What an entity reports to the form that shows it.</summary>
Public Class NTSEventArgs
  Inherits EventArgs

  Public Const TIPO_ERRORE As String = "E"
  Public Const TIPO_INFO As String = "I"

  Public TipoEvento As String
  Public Message As String

  Public Sub New(ByVal strTipo As String, ByVal strMessage As String)
    TipoEvento = strTipo
    Message = strMessage
  End Sub
End Class

Public Delegate Sub NTSEventHandler(ByVal sender As Object, ByVal e As NTSEventArgs)
