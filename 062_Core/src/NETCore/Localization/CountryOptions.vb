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
            Dim Cmd As New SqlCommand("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", Database.Connection)
            Try
                Cmd.Parameters.AddWithValue("@ID", 100045013)
                Return CType(CInt(Val(Cmd.ExecuteScalar & "")), Config.[Global].Enums.CountryModel)
            Finally
                Database.Close(Cmd)
            End Try
        End Get
    End Property
End Class
End Namespace
