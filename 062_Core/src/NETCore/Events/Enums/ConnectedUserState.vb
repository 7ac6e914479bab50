Namespace NETCore.Events.Enums
''' <summary>
''' Stav prihlaseneho uzivatele (UI.UIUser.UserState). Odemceny a dostupny uzivatel je
''' prihlaseny (Login).
''' </summary>
Public Enum ConnectedUserState
    Logout = 0
    Login = 1
    Available = Login
    Unlocked = Login
    Locked = 2
End Enum
End Namespace
