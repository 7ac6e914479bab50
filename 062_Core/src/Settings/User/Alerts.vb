Namespace Settings.User
''' <summary>
''' Osobni nastaveni informacnich oken (GLOBAL_Setting_User). Nenastavene okno se zobrazuje.
''' </summary>
Public Class Alerts
    Friend Const SET_OnUserLogin As Integer = 30000001
    Friend Const SET_OnPublicMessage As Integer = 30000002
    Friend Const SET_OnPartnerLogin As Integer = 30000003

    ''' <summary>Okno o prihlaseni jineho uzivatele.</summary>
    Public Shared Function Alert_OnUserLogin(ByVal IDUzivatel As Integer) As Boolean
        Return ReadFlag(SET_OnUserLogin, IDUzivatel)
    End Function

    ''' <summary>Okno o nove zprave (soukrome, vseobecne i systemove).</summary>
    Public Shared Function Alert_OnPublicMessage(ByVal IDUzivatel As Integer) As Boolean
        Return ReadFlag(SET_OnPublicMessage, IDUzivatel)
    End Function

    ''' <summary>Okno o prihlaseni partnera pres internetove rozhrani.</summary>
    Public Shared Function Alert_OnPartnerLogin(ByVal IDUzivatel As Integer) As Boolean
        Return ReadFlag(SET_OnPartnerLogin, IDUzivatel)
    End Function

    ''' <summary>
    ''' Ulozi volbu okna (SetID jedno z nastaveni vyse) pro uzivatele.
    ''' </summary>
    Friend Shared Sub WriteFlag(ByVal SetID As Integer, ByVal IDUzivatel As Integer, ByVal Value As Boolean)
        Core.[Shared].Service.VerifySetID(SetID, IDUzivatel, "1")
        Dim cm As New SqlCommand("UPDATE GLOBAL_Setting_User SET SET_VALUE=@Value WHERE SET_ID=@ID AND SET_IDUser=@User", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@Value", If(Value, "1", "0"))
        cm.Parameters.AddWithValue("@ID", SetID)
        cm.Parameters.AddWithValue("@User", IDUzivatel)
        cm.ExecuteNonQuery()
        NETCore.Database.Close(cm)
    End Sub

    Private Shared Function ReadFlag(ByVal SetID As Integer, ByVal IDUzivatel As Integer) As Boolean
        Core.[Shared].Service.VerifySetID(SetID, IDUzivatel, "1")
        Return Val(NETCore.Database.Scalar("SELECT SET_VALUE FROM GLOBAL_Setting_User WHERE SET_ID=@ID AND SET_IDUser=@User", "@ID", SetID, "@User", IDUzivatel) & "") = 1
    End Function
End Class
End Namespace
