Namespace Setting
''' <summary>
''' Nastaveni katalogu TecDoc (radky Z_SYSTEM_GLOBAL_SETTING 200011001-200011003): poskytovatel,
''' jazyk a skupina zemi pro vyber vozidel.
''' </summary>
Public Class SettingForTecDoc

    Private Shared Function Value(ByVal ID As Integer) As String
        Dim Cmd As New SqlCommand("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@ID", ID)
            Return Trim(Cmd.ExecuteScalar & "")
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Function

    ''' <summary>Cislo poskytovatele dat; chybejici radek = 0.</summary>
    Public Shared ReadOnly Property Provider() As Integer
        Get
            Return CInt(Val(Value(200011001)))
        End Get
    End Property

    ''' <summary>Jazyk odpovedi (napr. "cz").</summary>
    Public Shared ReadOnly Property Lang() As String
        Get
            Return Value(200011002)
        End Get
    End Property

    ''' <summary>Skupina zemi pro vyber vozidel (napr. "CZ").</summary>
    Public Shared ReadOnly Property CountryGroup() As String
        Get
            Return Value(200011003)
        End Get
    End Property

End Class
End Namespace
