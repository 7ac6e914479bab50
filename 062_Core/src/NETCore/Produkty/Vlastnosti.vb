Imports System.Data.SqlClient

Namespace NETCore.Produkty
''' <summary>Technicke vlastnosti zbozi (SKLAD_CIS_Vlastnosti).</summary>
Public Class Vlastnosti
    ''' <summary>Vychozi merna jednotka vlastnosti (SKLAD_CIS_Vlastnosti.ID_MernaJadnotka); bez ni -1.</summary>
    Public Shared Function IDMernaJednotka(ByVal IDVlastnost As Integer) As Integer
        Return CInt(Val(Database.Scalar("SELECT isnull(ID_MernaJadnotka,-1) FROM SKLAD_CIS_Vlastnosti WHERE ID=@ID", "@ID", IDVlastnost) & ""))
    End Function
End Class
End Namespace
