''' <summary>
''' Public class whose declaration here adds no fields, properties or methods, so it holds no state
''' and does no work.
''' </summary>
Public Class Seznam_Sklad_Prijmy

End Class
