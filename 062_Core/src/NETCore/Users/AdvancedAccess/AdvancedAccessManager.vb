Namespace NETCore.Users.AdvancedAccess
''' <summary>
''' Rozsirena prava k jednotlivym sestavam a obrazovkam, urcenym textovym klicem (GUID sestavy).
''' Klic se pri prvnim overeni zapise s nazvem a popisem (USERS_AdvancedAccess), aby jej sprava
''' prav (UI.ShowAdvancedManagement) mohla nabidnout. Pravo ma supervisor vzdy, ostatni uzivatele
''' jen s radkem v USERS_AdvancedAccess_Prava pro klic, uzivatele a druh prava.
''' </summary>
Public Class AdvancedAccessManager

    ''' <summary>
    ''' Druhy prav. Obrazovky je jmenuji ruznymi jmeny; stejny druh ma stejnou hodnotu.
    ''' </summary>
    Public Enum AdvancedAccessTypes
        ''' <summary>Otevreni (zobrazeni) sestavy.</summary>
        AdvancedAccessView = 0
        ''' <summary>Export dat sestavy.</summary>
        Export = 1
        AccessExport = 1
        ExportAccess = 1
        Exportovat = 1
        ExportData = 1
        OpenExport = 1
        provedeni = 1
        ''' <summary>Tisk sestavy.</summary>
        Print = 2
        ''' <summary>Sprava prav a omezeni sestavy.</summary>
        AdvancedAccessManage = 3
        AdvancedAccessManagement = 3
        AdvancedManagement = 3
        Management = 3
        Manage = 3
        ShowAdvancedManagement = 3
        OpenRestrictions = 3
        Restrictions = 3
        RestrictionsAccess = 3
        Restictions = 3
        Opravneni = 3
        Rights = 3
        SetRights = 3
        nastaveni = 3
        NastvaveniAccess = 3
        Change = 3
        Edit = 3
    End Enum

    ''' <summary>
    ''' True, kdyz prihlaseny uzivatel ma k sestave GUID pravo Typ. Bez prava ukaze hlaseni s
    ''' nazvem sestavy a vrati False.
    ''' </summary>
    Public Shared Function HaveAccess(ByVal GUID As String, ByVal Typ As AdvancedAccessTypes, ByVal Nazev As String, ByVal Popis As String) As Boolean
        Dim cm As New SqlCommand("IF NOT EXISTS (SELECT ID FROM USERS_AdvancedAccess WHERE GUID=@GUID) INSERT INTO USERS_AdvancedAccess (GUID, Nazev, Popis) VALUES (@GUID, @Nazev, @Popis)", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@GUID", GUID)
            cm.Parameters.AddWithValue("@Nazev", Nazev)
            cm.Parameters.AddWithValue("@Popis", Popis)
            cm.ExecuteNonQuery()
        Finally
            NETCore.Database.Close(cm)
        End Try
        If CurrentConnection.mdCurrent.User.IsSupervisor Then Return True
        cm = New SqlCommand("SELECT count(*) FROM USERS_AdvancedAccess_Prava WHERE GUID=@GUID AND ID_Uzivatel=@ID_Uzivatel AND Typ=@Typ", NETCore.Database.Connection)
        Dim Povoleno As Boolean
        Try
            cm.Parameters.AddWithValue("@GUID", GUID)
            cm.Parameters.AddWithValue("@ID_Uzivatel", CurrentConnection.mdCurrent.User.ID)
            cm.Parameters.AddWithValue("@Typ", CInt(Typ))
            Povoleno = CInt(cm.ExecuteScalar) > 0
        Finally
            NETCore.Database.Close(cm)
        End Try
        If Not Povoleno Then
            Ixleza.Controls.UI.MsgboxTranslated("Nemáte oprávnění k této akci (" & Nazev & ").", MsgBoxStyle.Exclamation, Nothing, "")
        End If
        Return Povoleno
    End Function

End Class
End Namespace
