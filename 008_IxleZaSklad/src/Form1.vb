''' <summary>
''' Declares the public class Form1, whose body here defines no members.
''' </summary>
Public Class Form1

End Class
