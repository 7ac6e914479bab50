''' <summary>
''' Declares a public class whose body defines no members of its own.
''' </summary>
Public Class frmVycetka

End Class
