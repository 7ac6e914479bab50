''' <summary>
''' Declares a public class whose body, as written, is empty.
''' </summary>
Public Class ctlTecDocGridMainCell

End Class
