Namespace Setting
''' <summary>
''' Nastaveni skladu a produktu. Vlastnosti drzi Core.Shared.Setting.SettingForSkladProdukty (038);
''' tato trida je dedi.
''' </summary>
Public Class SettingForSkladProdukty
    Inherits Core.[Shared].Setting.SettingForSkladProdukty
    Private Shared Function Value(ByVal ID As Integer) As String
        Dim Cmd As New SqlCommand("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@ID", ID)
            Return Trim(Cmd.ExecuteScalar & "")
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Function

    ''' <summary>Prepis cen produktu skladem pri prepoctu ceniku (radek 200013003).</summary>
    Public Shared ReadOnly Property PrepisovatCenySkladem() As Boolean
        Get
            Return Val(Value(200013003)) = 1
        End Get
    End Property
End Class
End Namespace
