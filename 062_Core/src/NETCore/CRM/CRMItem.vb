Namespace NETCore.CRM
''' <summary>
''' Jedno CRM jednani s partnerem (SYSTEM_Kontakty_CRM_Session).
''' </summary>
Public Class CRMItem
    ''' <summary>Partner jednani; -1, kdyz jednani neni.</summary>
    Public Shared Function Get_Partner(ByVal IDCRMItem As Integer) As Integer
        Return CInt(Val(NETCore.Database.Scalar("SELECT isnull(IDKontakt,-1) FROM SYSTEM_Kontakty_CRM_Session WHERE ID=@ID", "@ID", IDCRMItem) & "-1"))
    End Function
End Class
End Namespace
