''' <summary>
''' Class with no members, fields or methods; it does nothing.
''' </summary>
Public Class mgm_PrepocetCisel

End Class
