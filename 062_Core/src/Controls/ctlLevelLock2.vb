''' <summary>
''' Urovne podpisu dokladu, jak je ukazuji okna prijatych dokladu (009): tytez urovne, udalosti a
''' podpis jako ctlLevelLock.
''' </summary>
Public Class ctlLevelLock2
    Inherits ctlLevelLock
End Class
