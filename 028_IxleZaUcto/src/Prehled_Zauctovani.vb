''' <summary>
''' Public class whose declaration here adds no fields, properties or methods, so it holds no state
''' and does no work.
''' </summary>
Public Class Prehled_Zauctovani

End Class
