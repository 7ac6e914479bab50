Namespace Settings.User
''' <summary>
''' Osobni nastaveni oken (GLOBAL_Setting_User): zda se formulare oteviraji uvnitr hlavniho okna.
''' Nenastavene znamena samostatna okna.
''' </summary>
Public Class WelcomePage
    Friend Const SET_OtevritFormularUvnitrHlavnihoOkna As Integer = 30000010

    ''' <summary>Otevirat formulare uvnitr hlavniho okna (jinak jako samostatna okna).</summary>
    Public Shared Function OtevritFormularUvnitrHlavnihoOkna(ByVal IDUzivatel As Integer) As Boolean
        Core.[Shared].Service.VerifySetID(SET_OtevritFormularUvnitrHlavnihoOkna, IDUzivatel, "0")
        Return Val(NETCore.Database.Scalar("SELECT SET_VALUE FROM GLOBAL_Setting_User WHERE SET_ID=@ID AND SET_IDUser=@User", "@ID", SET_OtevritFormularUvnitrHlavnihoOkna, "@User", IDUzivatel) & "") = 1
    End Function

    Friend Const ID_Zobrazit_PotrebaObjednani As Integer = 30000043
    Friend Const ID_PotrebaObjednani_AutoRefresh As Integer = 30000044
    Friend Const ID_Zobrazit_Vyroci As Integer = 30000045
    Friend Const ID_Zobrazit_Akce As Integer = 30000046

    ''' <summary>Uvodni stranka (020 frmWelcome) ukazuje potrebu objednani.</summary>
    Public Shared Function Zobrazit_PotrebaObjednani(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(ID_Zobrazit_PotrebaObjednani, IDUzivatel)
    End Function

    ''' <summary>Seznam potreby objednani na uvodni strance se obnovuje sam.</summary>
    Public Shared Function PotrebaObjednani_AutoRefresh(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(ID_PotrebaObjednani_AutoRefresh, IDUzivatel)
    End Function

    ''' <summary>Uvodni stranka ukazuje svatky a vyroci.</summary>
    Public Shared Function Zobrazit_Vyroci(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(ID_Zobrazit_Vyroci, IDUzivatel)
    End Function

    ''' <summary>Uvodni stranka ukazuje cenove akce.</summary>
    Public Shared Function Zobrazit_Akce(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(ID_Zobrazit_Akce, IDUzivatel)
    End Function

    Friend Const SET_OnEnterSearchFullText As Integer = 30000063

    ''' <summary>Enter v hledani kontaktniho centra (016) hleda fulltextem.</summary>
    Public Shared Function OnEnterSearchFullText(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_OnEnterSearchFullText, IDUzivatel)
    End Function

    ''' <summary>Otevirat formulare uvnitr hlavniho okna, jak to nastavil prihlaseny uzivatel.</summary>
    Public Shared Function OtevritFormularUvnitrHlavnihoOkna() As Boolean
        Return OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID)
    End Function
End Class
End Namespace
