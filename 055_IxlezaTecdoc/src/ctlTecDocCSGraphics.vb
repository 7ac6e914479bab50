''' <summary>
''' Declares a public class whose body here defines no members at all.
''' </summary>
Public Class ctlTecDocCSGraphics

End Class
