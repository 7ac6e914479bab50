Namespace Settings.User
Partial Public Class WelcomePage
    Friend Const SET_VypnoutAutomatickyVydej As Integer = 30000282
    Friend Const SET_VypnoutVydej As Integer = 30000283

    ''' <summary>Editor polozky kosiku (016 Frm_Akce) nenastavuje vydej automaticky. Nenastavene = ne.</summary>
    Public Shared Function VypnoutAutomatickyVydej(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_VypnoutAutomatickyVydej, IDUzivatel)
    End Function

    ''' <summary>Editor polozky kosiku (016 Frm_Akce) nedovoli vydej. Nenastavene = ne.</summary>
    Public Shared Function VypnoutVydej(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_VypnoutVydej, IDUzivatel)
    End Function
End Class
End Namespace
