''' <summary>
''' Declares a class whose body defines no members or event handlers.
''' </summary>
Public Class frmTranslatorSelector

End Class
