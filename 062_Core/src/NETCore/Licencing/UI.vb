Namespace NETCore.Licencing
''' <summary>
''' Vyuziti licence: kolik relaci a kolik ruznych uzivatelu je prave prihlaseno (podle zaznamu
''' prihlaseni v _Sysevents_Users, ktere zapisuje Users.User.SaveLogIn) a nejvyssi dosazene pocty.
''' </summary>
Public Class UI

    ''' <summary>
    ''' Aplikace, ze ktere je relace prihlasena (sloupec _Sysevents_Users.AppType).
    ''' </summary>
    Public Enum AppType
        AP_IXLEZA = 1
    End Enum

    ''' <summary>
    ''' Pocet prihlasenych relaci aplikace.
    ''' </summary>
    Public Shared Function GetTotalUserOnline(ByVal App As AppType) As Integer
        Return CountOnline("SELECT count(*) FROM _Sysevents_Users WHERE AppType=@AppType", App, -1)
    End Function

    ''' <summary>
    ''' Pocet ruznych uzivatelu prihlasenych do aplikace.
    ''' </summary>
    Public Shared Function GetUniqueUserOnline(ByVal App As AppType) As Integer
        Return CountOnline("SELECT count(DISTINCT ID_Uzivatel) FROM _Sysevents_Users WHERE AppType=@AppType", App, -1)
    End Function

    ''' <summary>
    ''' True, kdyz ma uzivatel v aplikaci aspon jednu prihlasenou relaci.
    ''' </summary>
    Public Shared Function IsUserLoggedIn(ByVal IDUser As Integer, ByVal App As AppType) As Boolean
        Return CountOnline("SELECT count(*) FROM _Sysevents_Users WHERE AppType=@AppType AND ID_Uzivatel=@ID_Uzivatel", App, IDUser) > 0
    End Function

    Private Shared Function CountOnline(ByVal SQL As String, ByVal App As AppType, ByVal IDUser As Integer) As Integer
        Dim cm As New SqlCommand(SQL, Database.Connection)
        Try
            cm.Parameters.AddWithValue("@AppType", CInt(App))
            If IDUser <> -1 Then cm.Parameters.AddWithValue("@ID_Uzivatel", IDUser)
            Return CInt(Val(cm.ExecuteScalar & ""))
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Nejvyssi dosazeny pocet soucasne prihlasenych relaci (globalni nastaveni).
    ''' </summary>
    Public Shared Property UsedTotalCount As Integer
        Get
            Return ReadCount(SETID_UsedTotalCount)
        End Get
        Set(ByVal value As Integer)
            WriteCount(SETID_UsedTotalCount, value)
        End Set
    End Property

    ''' <summary>
    ''' Nejvyssi dosazeny pocet soucasne prihlasenych ruznych uzivatelu (globalni nastaveni).
    ''' </summary>
    Public Shared Property UsedUniqueCount As Integer
        Get
            Return ReadCount(SETID_UsedUniqueCount)
        End Get
        Set(ByVal value As Integer)
            WriteCount(SETID_UsedUniqueCount, value)
        End Set
    End Property

    Private Const SETID_UsedTotalCount As Integer = 1990500001
    Private Const SETID_UsedUniqueCount As Integer = 1990500002

    Private Shared Function ReadCount(ByVal SetID As Integer) As Integer
        Return CInt(Val(Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=@SET_ID", "@SET_ID", SetID) & ""))
    End Function

    Private Shared Sub WriteCount(ByVal SetID As Integer, ByVal Value As Integer)
        Core.[Shared].Service.VerifySetID(SetID, "0")
        Database.Execute("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@SET_VALUE WHERE SET_ID=@SET_ID", "@SET_VALUE", CStr(Value), "@SET_ID", SetID)
    End Sub

    ''' <summary>
    ''' True, kdyz nactena licence nabizi polozku hlavni nabidky s danym klicem. Bez nactene
    ''' licence neni dostupna zadna.
    ''' </summary>
    Public Shared Function GetMainMenuItemAvailability(ByVal Key As String) As Boolean
        Dim Lic As Licence = CurrentConnection.mdCurrent.Licence
        Return Lic IsNot Nothing AndAlso Lic.LicenceLoaded AndAlso Lic.ModuleLicenced(Key)
    End Function

    ''' <summary>
    ''' True, kdyz nactenou licenci vydal dodavatel pro vlastnika Dorvonia Trading (jeho e-shopy
    ''' maji vlastni umisteni akci). Bez nactene licence False.
    ''' </summary>
    Public Shared ReadOnly Property IsOwnerDorvoniaTrading As Boolean
        Get
            Dim Lic As Licence = CurrentConnection.mdCurrent.Licence
            Return Lic IsNot Nothing AndAlso Lic.LicenceLoaded AndAlso String.Equals(Lic.Owner, "Dorvonia Trading", StringComparison.OrdinalIgnoreCase)
        End Get
    End Property

End Class
End Namespace
