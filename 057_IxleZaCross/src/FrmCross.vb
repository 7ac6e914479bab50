''' <summary>
''' Declares a public class; this declaration adds no fields, methods or behaviour.
''' </summary>
Public Class FrmCross

End Class
