Namespace Poptavky.Odberatele
''' <summary>Polozky poptavek.</summary>
Public Class UI

    ''' <summary>Typ polozky poptavky ID (POPTAVKY_Polozky.ID_Typ); -1, neni-li polozka.</summary>
    Public Shared Function TypPolozky(ByVal ID As Integer) As Enums.TypPolozky
        Return CType(CInt(Val(NETCore.Database.Scalar("SELECT ID_Typ FROM POPTAVKY_Polozky WHERE ID=@ID", "@ID", ID) & "")), Enums.TypPolozky)
    End Function

End Class
End Namespace
