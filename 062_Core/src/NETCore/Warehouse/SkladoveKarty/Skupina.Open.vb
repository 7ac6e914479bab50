Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>Skladova skupina: cleny, ktere vola seznam skladovych skupin a karta skupiny (008).</summary>
Partial Public Class Skupina

    ''' <summary>Otevre kartu skupiny ID (okno, ktere pri startu preda MapClasses).</summary>
    Public Shared Function Open(ByVal ID As Integer) As Boolean
        Return GetNew.Open(ID)
    End Function

    ''' <summary>Otevre kartu skupiny ID ve skladu IDSklad.</summary>
    Public Shared Function Open(ByVal ID As Integer, ByVal IDSklad As Integer) As Boolean
        Return GetNew.Open(ID, IDSklad)
    End Function
End Class
End Namespace
