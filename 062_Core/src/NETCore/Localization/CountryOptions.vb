' Provides one shared CountryOptions instance whose document country model is read from the global
' settings table on every access rather than cached.
Imports System.Data.SqlClient

Namespace NETCore.Localization
''' <summary>Volby zeme firmy: model dokladu (SET_ID 100045013: 0 cesky, 1 slovensky, 2 polsky, 3 srbsky; chybejici radek = cesky).</summary>
Public Class CountryOptions
    Private Shared ReadOnly iO As New CountryOptions

    Public Shared ReadOnly Property O As CountryOptions
        Get
            Return iO
        End Get
    End Property

    Public ReadOnly Property DocumentsCountryModel As Config.[Global].Enums.CountryModel
        Get
            ' Appending "" turns a missing row or NULL into text, which Val reads as 0.
            Return CType(CInt(Val(Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", 100045013) & "")), Config.[Global].Enums.CountryModel)
        End Get
    End Property
End Class
End Namespace
