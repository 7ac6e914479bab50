' Reads a country row from the a_Ciselnik code list and the country's default currency from
' a_Ciselnik_Staty_Meny, each through a command on the shared Database.Connection that
' Database.Close then releases. Missing data comes back as values, not as exceptions.
Imports InterfaceDefinition.RALMETECCurrency
Imports Core.Shared.WorldRegions
Public Class Country

    Public Shared ReadOnly Property Country(IDCountry As Integer) As CountryInfo
        Get

            Dim Command As SqlClient.SqlCommand
            Command = New SqlClient.SqlCommand("SELECT ID, Val_1, Val_2 FROM a_Ciselnik with (nolock) WHERE ID=" & IDCountry, Database.Connection)

            Dim ReturnValue As CountryInfo

            Dim DataReader As SqlClient.SqlDataReader

            DataReader = Command.ExecuteReader()
            Try
            If DataReader.Read() Then
                ReturnValue.IDCountry = CInt(DataReader("ID"))
                ReturnValue.CountryName = Trim(DataReader("Val_1") & "")
                ' Val_2 is trimmed and upper-cased first, so " cz " gives Tuzemsko; any other
                ' value, including an empty one, gives Other.
                ReturnValue.Region.IDRegion = If(Trim(DataReader("Val_2") & "").ToUpper = "CZ", Regions.Tuzemsko, Regions.Other)
            Else
                ' A missing row is marked by ID -1 and an empty name; Region is left unset on this
                ' path.
                ReturnValue.IDCountry = -1
                ReturnValue.CountryName = ""
            End If

            Finally
                Database.Close(DataReader, Command)
            End Try

            Return ReturnValue
        End Get
    End Property

    Public Shared ReadOnly Property DefaultCurrency(IDCountry As Integer) As Integer
        Get

            Dim Command As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT ID_Mena FROM a_Ciselnik_Staty_Meny with (nolock) WHERE ID_Stat=" & IDCountry, Database.Connection)
            ' A missing row gives an empty string, which Val turns into 0, so the fallback below
            ' applies.
            Dim Result As Integer = CInt(Val(Command.ExecuteScalar() & ""))
            If Result < 1 Then Result = WorldRegions.Currency.CurrencyDefault
            Database.Close(Command)
            Return Result

        End Get
    End Property

End Class
