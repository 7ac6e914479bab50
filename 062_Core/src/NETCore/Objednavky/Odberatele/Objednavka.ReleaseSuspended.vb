' Exposes the order's LockRelease column as a Boolean, stored as 1 or 0.
Namespace NETCore.Objednavky.Odberatele
Partial Public Class Objednavka

    ''' <summary>Pozastavena expedice objednavky: uvolnit jen rucne (OBJEDNAVKY.LockRelease).</summary>
    Public Shared Property ReleaseSuspended(ByVal ID As Integer) As Boolean
        Get
            ' Only a stored 1 reads True; NULL, a missing order or any other number reads False.
            Return Val(Precist(ID, "LockRelease") & "") = 1
        End Get
        Set(ByVal value As Boolean)
            Provest("UPDATE OBJEDNAVKY SET LockRelease=@H WHERE ID=@ID", ID, If(value, 1, 0))
        End Set
    End Property
End Class
End Namespace
