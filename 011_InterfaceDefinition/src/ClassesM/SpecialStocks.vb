' Two special stock codes, with the negative values -1 and -2.
Imports System
Imports System.Runtime.Serialization

Namespace ClassesM

    Public Enum SpecialStocks
        <DataMember()> OtherStocksSum = -1
        <DataMember()> DistributorsStock = -2
    End Enum

End Namespace
