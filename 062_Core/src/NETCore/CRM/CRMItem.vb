Namespace NETCore.CRM
''' <summary>
''' Jedno CRM jednani s partnerem (SYSTEM_Kontakty_CRM_Session).
''' </summary>
Public Class CRMItem
    ''' <summary>Partner jednani; -1, kdyz jednani neni.</summary>
    Public Shared Function Get_Partner(ByVal IDCRMItem As Integer) As Integer
        Dim cm As New SqlCommand("SELECT isnull(IDKontakt,-1) FROM SYSTEM_Kontakty_CRM_Session WHERE ID=@ID", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDCRMItem)
            Return CInt(Val(cm.ExecuteScalar & "-1"))
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
