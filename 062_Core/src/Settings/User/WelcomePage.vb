Namespace Settings.User
''' <summary>
''' Osobni nastaveni uvodni stranky a oken (GLOBAL_Setting_User).
''' </summary>
Public Class WelcomePage
    Friend Const SET_OtevritFormularUvnitrHlavnihoOkna As Integer = 30000101

    ''' <summary>Karty se otviraji uvnitr hlavniho okna (MainForm.AddForm); bez nastaveni ne.</summary>
    Public Shared Function OtevritFormularUvnitrHlavnihoOkna(ByVal IDUzivatel As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT SET_VALUE FROM GLOBAL_Setting_User WHERE SET_ID=@ID AND SET_IDUser=@User", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", SET_OtevritFormularUvnitrHlavnihoOkna)
            cm.Parameters.AddWithValue("@User", IDUzivatel)
            Return Val(cm.ExecuteScalar & "") = 1
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
