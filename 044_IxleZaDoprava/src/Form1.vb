''' <summary>
''' Declares a form class whose body adds no members or event handlers.
''' </summary>
Public Class Form1

End Class
