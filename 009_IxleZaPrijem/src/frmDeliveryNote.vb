''' <summary>
''' Declares the class with no members, so it adds no fields, methods or behavior.
''' </summary>
Public Class frmDeliveryNote

End Class
