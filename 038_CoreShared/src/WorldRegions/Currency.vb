' Reads currency records from the a_Ciselnik code list: an ID from an ISO code, full details from
' an ID, the main business currency from settings, and the default currency ID from global setting
' 8. Each call runs one command on the shared Database.Connection and releases it with
' Database.Close in a Finally block. The ISO and ID lookups report errors to ErrorHandler and
' return fallback values instead of throwing.
Imports Core.Shared.Setting

Namespace WorldRegions
Public Class Currency
    ''' <summary>
    ''' Nazev, Zkratka, Format and Symbol are filled from Val_1 to Val_4 of the code-list row.
    ''' </summary>
    Public Structure CurrencyInfo
        Dim ID As Integer
        Dim Zkratka As String
        Dim Nazev As String
        Dim Format As String
        Dim Symbol As String
    End Structure

    Public Shared Function GetCurrencyByISO(ByVal ISO As String) As Integer
        Dim dbCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
        Try
            dbCommand.CommandText = "SELECT ID FROM a_Ciselnik where CiselnikID=19 AND Val_2=@ISO "
            dbCommand.Parameters.AddWithValue("@ISO", If(ISO, ""))
            dbCommand.Connection = Database.Connection

            ' No match yields an empty string and Val gives 0, which is turned into -1, the same
            ' value returned after an error.
            GetCurrencyByISO = CInt(Val(dbCommand.ExecuteScalar() & ""))

            If GetCurrencyByISO = 0 Then
                GetCurrencyByISO = -1
            End If
        Catch e As Exception
            ErrorHandler.HandleErr(e, Reflection.MethodBase.GetCurrentMethod)
            GetCurrencyByISO = -1
        Finally
            Database.Close(dbCommand)
        End Try

    End Function

    Public Shared ReadOnly Property Currency(ByVal IDCurrency As Integer) As CurrencyInfo
        Get
            Dim dbCommand As SqlClient.SqlCommand = New SqlClient.SqlCommand
            Dim dbReader As SqlClient.SqlDataReader = Nothing
            Dim Result As CurrencyInfo

            dbCommand.Connection = Database.Connection
            Try

                dbCommand.CommandText = "SELECT Val_1,Val_2,Val_3,Val_4 FROM a_Ciselnik with (nolock) WHERE ID=" & IDCurrency
                dbReader = dbCommand.ExecuteReader

                If dbReader.Read() = True Then

                    Result.ID = IDCurrency
                    Result.Nazev = Trim(dbReader("Val_1") & "")
                    Result.Zkratka = Trim(dbReader("Val_2") & "")
                    Result.Format = Trim(dbReader("Val_3") & "")
                    Result.Symbol = Trim(dbReader("Val_4") & "")

                Else

                    ' A missing ID still returns that ID with "---" placeholders and an empty
                    ' Format, matching the error path, so callers cannot tell the two apart from
                    ' the result.
                    Result.ID = IDCurrency
                    Result.Nazev = "---"
                    Result.Zkratka = "---"
                    Result.Format = ""
                    Result.Symbol = "---"

                End If


                dbReader.Close()

            Catch e As Exception
                ErrorHandler.HandleErr(e, Reflection.MethodBase.GetCurrentMethod)
                Result.ID = IDCurrency
                Result.Nazev = "---"
                Result.Zkratka = "---"
                Result.Format = ""
                Result.Symbol = "---"
            Finally
                Database.Close(dbReader, dbCommand)
            End Try
            Return Result
        End Get
    End Property

    Public Shared ReadOnly Property MainCurrency() As CurrencyInfo
        Get
            ' If the configured main currency has no row, the placeholder record comes back.
            Return Currency(SettingForMenaKurz.HlavniObchodniMena)
        End Get
    End Property

    Public Shared ReadOnly Property CurrencyDefault() As Integer
        Get

            Dim MyCommand As SqlClient.SqlCommand
            Dim OUTPut As Integer = -1

            Dim strSQL As String = ""
            Dim Kurz As Double = 1
            MyCommand = New SqlClient.SqlCommand("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WHERE SET_ID=8", Database.Connection)

            Try
                ' A missing setting row gives 0, not -1; the -1 start value is never returned,
                ' because an error propagates after the Finally.
                OUTPut = CInt(Val(MyCommand.ExecuteScalar & ""))
            Finally
                Database.Close(MyCommand)
            End Try

            Return OUTPut

        End Get
    End Property

End Class
End Namespace
