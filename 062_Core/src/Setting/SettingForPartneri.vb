Namespace Setting
''' <summary>
''' Nastaveni partneru (radky Z_SYSTEM_GLOBAL_SETTING 200012001-200012002): novy partner dostane
''' zakladajiciho uzivatele za vlastnika; novy partner ma globalni cenovou politiku.
''' </summary>
Public Class SettingForPartneri

    Public Shared ReadOnly Property UserAsOwner() As Boolean
        Get
            Return Globalni.Priznak(200012001)
        End Get
    End Property

    Public Shared ReadOnly Property GlobalPricePolicy() As Boolean
        Get
            Return Globalni.Priznak(200012002)
        End Get
    End Property

End Class
End Namespace
