Namespace VB6Interface
''' <summary>
''' Globalni hodnoty, jak je znaji okna prevzata ze starsi verze (009 Tisk_ProtokolChyb).
''' </summary>
Public Module VB6Globals

    ''' <summary>Prihlaseny uzivatel (CurrentConnection.mdCurrent.User).</summary>
    Public ReadOnly Property CurrentUser As Core.Login.ActiveUser
        Get
            Return CurrentConnection.mdCurrent.User
        End Get
    End Property

End Module
End Namespace
