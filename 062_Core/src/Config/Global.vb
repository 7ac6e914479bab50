Namespace Config
''' <summary>Globalni nastaveni dokladu (Z_SYSTEM_GLOBAL_SETTING).</summary>
Public Class [Global]
    Public Class Documents
        Public Class Output
            Public Class O
                ''' <summary>Zakladni splatnost prevodem ve dnech (nastaveni BaseMaturityWireTransfer).</summary>
                Public Shared ReadOnly Property BaseMaturityWT As Integer
                    Get
                        Dim cmd As New SqlCommand("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=@ID", Core.NETCore.Database.Connection)
                        Try
                            cmd.Parameters.AddWithValue("@ID", CLng(InterfaceDefinition.SettingsCodes.BaseMaturityWireTransfer))
                            Return CInt(Val(cmd.ExecuteScalar & ""))
                        Finally
                            Core.NETCore.Database.Close(cmd)
                        End Try
                    End Get
                End Property
            End Class
        End Class
    End Class
End Class
End Namespace
