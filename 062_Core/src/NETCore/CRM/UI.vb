Namespace NETCore.CRM
''' <summary>
''' CRM jednani s partnerem (SYSTEM_Kontakty_CRM_Session).
''' </summary>
Public Class UI
    ''' <summary>
    ''' Zapise nove jednani s partnerem za prihlaseneho uzivatele: typ jednani, priorita, popis a
    ''' obsah (duvod). Vraci ID noveho zaznamu.
    ''' </summary>
    Public Shared Function AddSession(ByVal IDKontakt As Integer, ByVal IDTypCRMKontakt As Integer, ByVal Priorita As GlobalEnums.Priority, ByVal Popis As String, ByVal Duvod As String) As Integer
        Dim cm As New SqlCommand("INSERT INTO SYSTEM_Kontakty_CRM_Session (IDKontakt, IDUzivatel, ID_Doklad, ID_Pripad, Datum, IDTypCRMKontakt, Priorita, Popis, Duvod, CRM_Done) VALUES (@IDKontakt, @IDUzivatel, 0, 0, GetDate(), @Typ, @Priorita, @Popis, @Duvod, 0); SELECT SCOPE_IDENTITY()", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@IDKontakt", IDKontakt)
        cm.Parameters.AddWithValue("@IDUzivatel", CurrentConnection.mdCurrent.User.ID)
        cm.Parameters.AddWithValue("@Typ", CStr(IDTypCRMKontakt))
        cm.Parameters.AddWithValue("@Priorita", CInt(Priorita))
        cm.Parameters.AddWithValue("@Popis", Popis & "")
        cm.Parameters.AddWithValue("@Duvod", Duvod & "")
        Dim ID As Integer = CInt(Val(cm.ExecuteScalar & ""))
        NETCore.Database.Close(cm)
        Return ID
    End Function
End Class
End Namespace
