''' <summary>
''' Empty class with no members, so it holds no state or behavior.
''' </summary>
Public Class IFormImport

End Class
