''' <summary>
''' Declares the Translator class, which has no members and no behaviour.
''' </summary>
Public Class Translator

End Class
