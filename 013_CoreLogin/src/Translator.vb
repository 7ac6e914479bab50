''' <summary>
''' Declares a class that has no members or behavior.
''' </summary>
Public Class Translator

End Class
