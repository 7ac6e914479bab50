''' <summary>
''' Declares a public class that has no members, fields or behavior.
''' </summary>
Public Class Seznam_Sklad_Vydeje_Sumy

End Class
