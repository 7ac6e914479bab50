''' <summary>
''' Declares a public class with no fields, methods or behavior defined here.
''' </summary>
Public Class frmContactCenter_Retail

End Class
