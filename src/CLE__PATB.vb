''' <summary>What a zoom is asked for and what it gives back.</summary>
Public Class CLE__PATB
  ''' <summary>False: the zoom asks for the criteria and gives back a condition, not a chosen row.</summary>
  Public bVisGriglia As Boolean = True
  ''' <summary>The kind of article (ar_tipo) that the zoom looks among.</summary>
  Public strTipoArticolo As String = ""
  ''' <summary>The zoom's answer: with bVisGriglia False, the condition on ARTICO that selects what the
  ''' user asked for, "" when cancelled.</summary>
  Public strOut As String = ""
End Class
