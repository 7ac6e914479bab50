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
        Dim cm As New SqlCommand("SELECT SET_VALUE FROM GLOBAL_Setting_User WHERE SET_ID=@ID AND SET_IDUser=@User", NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@ID", SET_OtevritFormularUvnitrHlavnihoOkna)
        cm.Parameters.AddWithValue("@User", IDUzivatel)
        Try
            Return Val(cm.ExecuteScalar & "") = 1
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
