Namespace NETCore.Users.PersonalSettings
''' <summary>
''' Osobni nastaveni prihlaseneho uzivatele, ktera si hlavni okno (020 MainForm) pamatuje: zda je
''' videt strom hlavni nabidky (jinak panel nabidky). Nenastavene = videt.
''' </summary>
Public Class Setting
    Friend Const ID_InterfaceMenuVisible As Integer = 30000049

    Public Shared Property InterfaceMenuVisible As Boolean
        Get
            Dim IDUser As Integer = CurrentConnection.mdCurrent.User.ID
            Core.[Shared].Service.VerifySetID(ID_InterfaceMenuVisible, IDUser, "1")
            Return Core.Settings.User.UserInterface.Hodnota(ID_InterfaceMenuVisible, IDUser)
        End Get
        Set(value As Boolean)
            Core.Settings.User.UserInterface.Zapsat(ID_InterfaceMenuVisible, CurrentConnection.mdCurrent.User.ID, value)
        End Set
    End Property
End Class
End Namespace
