' Reads and writes currency and exchange-rate options kept as text rows in
' Z_SYSTEM_GLOBAL_SETTING, each property bound to one fixed SET_ID. Getters read with nolock
' through ExecuteScalar and turn the result into a number with Val. Most of them substitute a
' fallback when the stored value is zero or missing. Setters first call Service.VerifySetID so the
' row exists, then overwrite it with an UPDATE. Only CurrencyDigits keeps state in memory, a
' shared cache field that its getter and setter both maintain.
Imports Core.[Shared].Setting
Namespace Setting
Public Class SettingForMenaKurz


    'Hlavní obchodní měna (společnosti)
    Public Shared Property HlavniObchodniMena() As Integer
        Get
            Dim c As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=8", Database.Connection)
            ' A missing row makes ExecuteScalar return Nothing, which & "" turns into "" and Val
            ' into 0. With the next line that becomes -1, as does any stored value of 0 or below.
            Dim value As Integer = [Val](c.ExecuteScalar & "")
            If value <= 0 Then value = -1
            Database.Close(c)
            Return value
        End Get
        Set(ByVal value As Integer)
            ' The insert-if-missing runs first so the UPDATE has a row to change; without that row
            ' the UPDATE would affect nothing.
            Service.VerifySetID(8, "-1")
            Dim c As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=8", Database.Connection)
            c.ExecuteNonQuery()
            Database.Close(c)

        End Set
    End Property

    Public Shared Property ObdobiKurzu() As InterfaceDefinition.Periody.Enums.Perioda
        Get
            Dim c As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=19900119", Database.Connection)
            Dim value As InterfaceDefinition.Periody.Enums.Perioda = CInt([Val](c.ExecuteScalar & ""))
            ' Zero, negative or missing values fall back to Perioda.Mesic. Positive values are
            ' cast to the enum even if they match no named member.
            If value <= 0 Then value = InterfaceDefinition.Periody.Enums.Perioda.Mesic
            Database.Close(c)
            Return value
        End Get
        Set(ByVal value As InterfaceDefinition.Periody.Enums.Perioda)
            Service.VerifySetID(19900119, "4")
            Dim c As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=19900119", Database.Connection)
            c.ExecuteNonQuery()
            Database.Close(c)
        End Set
    End Property

    Public Shared Property DynamicRate() As Boolean
        Get
            Dim c As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=199001201", Database.Connection)
            ' Only a stored value that parses to exactly 1 gives True; "0", "2", non-numeric text
            ' or a missing row all give False.
            Dim value As Boolean = IIf([Val](c.ExecuteScalar() & "") = 1, True, False)
            Database.Close(c)
            Return value
        End Get
        Set(ByVal value As Boolean)
            Service.VerifySetID(199001201, "0")
            ' True is written as 1 and False as 0, matching what the getter tests for.
            Dim c As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' where SET_ID=199001201", Database.Connection)
            c.ExecuteNonQuery()
            Database.Close(c)
        End Set
    End Property

    Public Shared Property DynamicRateType() As WorldRegions.ExchangeRates.ExchangeRatePeriodSelection
        Get
            Dim c As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=19900122", Database.Connection)
            Dim value As WorldRegions.ExchangeRates.ExchangeRatePeriodSelection = [Val](c.ExecuteScalar & "")
            ' Only exactly 0, which a missing row also produces, is replaced by
            ' FirstDayCurrentPeriod; negative values pass through unchanged.
            If value = 0 Then value = WorldRegions.ExchangeRates.ExchangeRatePeriodSelection.FirstDayCurrentPeriod
            Database.Close(c)
            Return value
        End Get
        Set(ByVal value As WorldRegions.ExchangeRates.ExchangeRatePeriodSelection)
            ' The integer default 1 reaches the String parameter through VB's implicit conversion,
            ' as "1".
            Service.VerifySetID(19900122, 1)
            Dim c As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=19900122", Database.Connection)
            c.ExecuteNonQuery()
            Database.Close(c)
        End Set
    End Property

    Public Shared Property RateDivide() As Boolean
        Get
            Dim c As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=1990100123", Database.Connection)
            Dim value As Boolean = IIf([Val](c.ExecuteScalar & "") = 1, True, False)
            Database.Close(c)
            Return value
        End Get
        Set(ByVal value As Boolean)
            Service.VerifySetID(1990100123, "0")
            Dim c As New SqlClient.SqlCommand
            c.Connection = Database.Connection
            ' Unlike the setters without a Try, a failed UPDATE goes to ErrorHandler.HandleErr
            ' instead of reaching the caller. Errors from VerifySetID above still propagate.
            Try
                c.CommandText = "UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' where SET_ID=1990100123"
                c.ExecuteNonQuery()
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            Finally
                Database.Close(c)
            End Try

        End Set
    End Property

    Public Shared Property BasePriceCurrencyAlternative() As Integer
        Get
            Dim c As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=889998801", Database.Connection)
            Dim value As Integer = [Val](c.ExecuteScalar & "")
            If value <= 0 Then value = -1
            Database.Close(c)
            Return value
        End Get
        Set(ByVal value As Integer)
            Service.VerifySetID(889998801, "-1")
            Dim c As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Trim(value) & "' where SET_ID=889998801", Database.Connection)
            c.ExecuteNonQuery()
            Database.Close(c)

        End Set
    End Property

    ''' <summary>
    ''' Cache for CurrencyDigits; while it is 0 or less the getter goes to the database instead of
    ''' using it.
    ''' </summary>
    Shared iCurrencyDigits As Integer = 0
    Public Shared Property CurrencyDigits() As Integer
        Get
            If iCurrencyDigits > 0 Then Return iCurrencyDigits
            Dim c As New SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=1990100193", Database.Connection)
            Dim value As Integer = [Val](c.ExecuteScalar & "")
            ' A stored 0 or a missing row means 2 digits, for example "" gives Val 0 and then 2.
            ' That value is then cached.
            If value = 0 Then value = 2
            iCurrencyDigits = value
            Database.Close(c)
            Return value
        End Get
        Set(ByVal value As Integer)
            Service.VerifySetID(1990100193, "2")
            Dim c As New SqlClient.SqlCommand
            c.Connection = Database.Connection
            Try
                ' The cache is set before the UPDATE, so the getter returns the new value even if
                ' the write fails and is handled by ErrorHandler. A value of 0 or less is cached
                ' but skipped by the getter, which re-reads the table.
                iCurrencyDigits = value
                c.CommandText = "UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=1990100193"
                c.ExecuteNonQuery()
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            Finally
                Database.Close(c)
            End Try

        End Set
    End Property

    Public Shared Property BankovniUstav() As Integer
        Get
            ' isnull maps a NULL value to 0 and a missing row still yields 0 through Val. No other
            ' fallback is applied, so 0 is the unset result.
            Dim c As New SqlClient.SqlCommand("SELECT isnull(SET_VALUE, 0) from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=199001202", Database.Connection)
            Dim value As Integer = [Val](c.ExecuteScalar & "")
            Database.Close(c)
            Return value
        End Get
        Set(ByVal value As Integer)
            Service.VerifySetID(199001202, "0")
            Dim c As New SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=199001202", Database.Connection)
            c.ExecuteNonQuery()
            Database.Close(c)
        End Set
    End Property

End Class
End Namespace
