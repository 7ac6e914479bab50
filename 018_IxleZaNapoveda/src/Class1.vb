''' <summary>
''' Exposes one shared Core.CoreOld instance; both classes are empty.
''' </summary>
Public Module CoreHolder
    Public CoreInstance As New Core.CoreOld

End Module
Public Class PCL


End Class

Public Class Class1

End Class
