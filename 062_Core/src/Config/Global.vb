Imports System.Data.SqlClient

Namespace Config
''' <summary>
''' Globalni konfigurace dokladu (Z_SYSTEM_GLOBAL_SETTING): Documents.Output.O jsou volby
''' vydanych dokladu a prehledu zavazku a pohledavek.
''' </summary>
Public Class [Global]
    Public Class Documents
        Public Class Output
            Private Shared iO As New OutputOptions

            Public Shared ReadOnly Property O As OutputOptions
                Get
                    Return iO
                End Get
            End Property
        End Class
    End Class

    Public Class OutputOptions
        ''' <summary>
        ''' Od kdy prehledy zavazku, pohledavek a baliku pohledavek ukazuji doklady (datum v
        ''' SET_ID 100045006); nenastavene je 1. 1. 2000.
        ''' </summary>
        Public ReadOnly Property DebtPackagesStartDate As Date
            Get
                Core.[Shared].Service.VerifySetID(100045006, "01.01.2000")
                Dim Cmd As New SqlCommand("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", NETCore.Database.Connection)
                Try
                    Cmd.Parameters.AddWithValue("@ID", 100045006)
                    Dim v As String = Trim(Cmd.ExecuteScalar & "")
                    If IsDate(v) Then Return CDate(v)
                    Return New Date(2000, 1, 1)
                Finally
                    NETCore.Database.Close(Cmd)
                End Try
            End Get
        End Property
        ''' <summary>
        ''' Styl zaokrouhleni vydanych dokladu v mene IDMena (-1 hlavni obchodni mena): SET_ID
        ''' 100042001; nenastaveny je bez zaokrouhleni.
        ''' </summary>
        Public ReadOnly Property RoundStyle(Optional ByVal IDMena As Integer = -1) As Core.Utils.Enums.RoundStyle
            Get
                Return CType(CInt(Val(Hodnota(100042001, "0"))), Core.Utils.Enums.RoundStyle)
            End Get
        End Property
        ''' <summary>Typ zaokrouhleni vydanych dokladu (SET_ID 100042002); nenastaveny je matematicky.</summary>
        Public ReadOnly Property RoundType(Optional ByVal IDMena As Integer = -1) As Core.Utils.Enums.RoundType
            Get
                Return CType(CInt(Val(Hodnota(100042002, "1"))), Core.Utils.Enums.RoundType)
            End Get
        End Property
        Private Shared Function Hodnota(ByVal SetID As Integer, ByVal DefaultValue As String) As String
            Core.[Shared].Service.VerifySetID(SetID, DefaultValue)
            Dim Cmd As New SqlCommand("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", NETCore.Database.Connection)
            Try
                Cmd.Parameters.AddWithValue("@ID", SetID)
                Return Trim(Cmd.ExecuteScalar & "")
            Finally
                NETCore.Database.Close(Cmd)
            End Try
        End Function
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
End Namespace
