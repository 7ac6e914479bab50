''' <summary>
''' Three shared, writable integer defaults that any code can read or reassign.
''' </summary>
Public Class PredefinedValues
    Public Shared Mena As Integer = 144
    Public Shared DelkaUvazku As Integer = 96
    Public Shared ZkusebniDoba As Integer = 94


End Class
