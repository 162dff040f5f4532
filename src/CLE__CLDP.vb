''' <summary>The parameters that the menu hands to a form it opens; these forms read none.</summary>
Public Class CLE__CLDP
End Class

''' <summary>The controls that a host shares with the form it opens; these forms are given none.</summary>
Public Class CLE__EVNT
End Class

''' <summary>What a zoom is asked for and what it gives back.</summary>
Public Class CLE__PATB
  ''' <summary>False: the zoom asks for the criteria only and shows no list.</summary>
  Public bVisGriglia As Boolean = True
  ''' <summary>The kind of article (ar_tipo) that the zoom looks among.</summary>
  Public strTipoArticolo As String = ""
  ''' <summary>The zoom's answer: with bVisGriglia False, the condition on ARTICO that selects what the
  ''' user asked for, "" when cancelled.</summary>
  Public strOut As String = ""
End Class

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
