''' <summary>
''' Declares the class with an empty body, adding no fields or methods.
''' </summary>
Public Class ctlSubParts

End Class
