''' <summary>
''' Declares this form class; its body adds no members or behaviour.
''' </summary>
Public Class frmDObjednavkyPolozkove

End Class
