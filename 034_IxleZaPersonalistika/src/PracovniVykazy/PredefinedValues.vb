' Shared, writable defaults: two grid colours and DelkaUvazku, initially 8.
Namespace PracovniVykazy
Public Class PredefinedValues
    Public Shared gridweekendcolor As Color = Color.NavajoWhite
    Public Shared gridholidaycolor As Color = Color.LightSalmon
    Public Shared DelkaUvazku As Double = 8
End Class
End Namespace
