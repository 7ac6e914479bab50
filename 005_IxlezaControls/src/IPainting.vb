''' <summary>
''' Declares a public class with no members, fields or behavior of its own.
''' </summary>
Public Class IPainting

End Class
