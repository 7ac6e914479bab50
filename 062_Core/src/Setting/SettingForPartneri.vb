Namespace Setting
''' <summary>
''' Nastaveni partneru (radky Z_SYSTEM_GLOBAL_SETTING 200012001-200012002): novy partner dostane
''' zakladajiciho uzivatele za vlastnika; novy partner ma globalni cenovou politiku.
''' </summary>
Public Class SettingForPartneri

    Private Shared Function Flag(ByVal ID As Integer) As Boolean
        Return Val(NETCore.Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", ID) & "") = 1
    End Function

    Public Shared ReadOnly Property UserAsOwner() As Boolean
        Get
            Return Flag(200012001)
        End Get
    End Property

    Public Shared ReadOnly Property GlobalPricePolicy() As Boolean
        Get
            Return Flag(200012002)
        End Get
    End Property

End Class
End Namespace
