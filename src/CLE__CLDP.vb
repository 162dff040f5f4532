''' <summary>The parameters that the menu hands to a form it opens; these forms read none.</summary>
Public Class CLE__CLDP
End Class

''' <summary>The controls that a host shares with the form it opens; these forms are given none.</summary>
Public Class CLE__EVNT
End Class
