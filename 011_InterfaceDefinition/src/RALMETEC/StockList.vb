' Named list type for Stock entries, adding nothing beyond List behaviour.
Namespace RALMETEC
Public Class StockList
  Inherits List(Of Stock)

End Class
End Namespace
