' Keeps export settings as rows of the table EDI_SETTINGS_Pohoda, keyed by an integer SET_ID with
' a text SET_VALUE. Each getter or setter builds a SqlCommand on Database.Connection, runs it and
' then passes it to Database.Close. The properties that take an ExportType map each type to a
' fixed SET_ID through a Select Case. The remaining properties use one constant SET_ID each.
' Before any SELECT or UPDATE, VerifySetID inserts the row with a default value if it is missing,
' so the UPDATE that follows has a row to change. Booleans and enums are stored as digit text and
' parsed back with Val.
Imports Core.NETCore
Imports IxleZa.EDI.Export
Imports Core.Utils.Enums

Namespace Settings.Export.Pohoda
''' <summary>
''' Every member is Shared and the class holds no fields, so each read goes to the database and sees
''' the value last written by any caller.
''' </summary>
Public Class [Shared]

    ''' <summary>
    ''' Default předkontace pro faktury
    ''' </summary>
    Public Shared Property Predkontace(ByVal ExportType As ExportType) As String
        Get
            ' ID starts at -1. An ExportType that no Case lists keeps -1, and VerifySetID then
            ' creates a row with SET_ID -1, so every unlisted type reads and writes that one row.
            Dim ID As Integer = -1
            ' For example, PohodaVydaneParagonyXML selects ID 11, so the value is read from the
            ' row WHERE SET_ID=11.
            Select Case ExportType
                Case ExportType.PohodaPrijateDokladyXML
                    ID = 1
                Case ExportType.PohodaVydaneDokladyXML
                    ID = 2
                Case ExportType.PohodaVydaneParagonyXML
                    ID = 11
            End Select
            ' The default is empty, so the first read of a setting that has never been saved
            ' inserts its row and returns an empty string.
            VerifySetID(ID, "")
            ' ID is an Integer, so concatenating it into the SQL text adds only digits. The nolock
            ' hint reads without taking shared locks.
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            ' ExecuteScalar gives Nothing when no row matches, and concatenating with "" turns
            ' that into an empty string before Trim strips leading and trailing spaces.
            Predkontace = Trim(sqlC.ExecuteScalar & "")
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)
            ' The setter repeats the getter's mapping. Both must stay identical, or a value
            ' written for one ExportType would be read back from a different row.
            Dim ID As Integer = -1
            Select Case ExportType
                Case ExportType.PohodaPrijateDokladyXML
                    ID = 1
                Case ExportType.PohodaVydaneDokladyXML
                    ID = 2
                Case ExportType.PohodaVydaneParagonyXML
                    ID = 11
            End Select
            VerifySetID(ID, "")

            ' Value is embedded as a quoted SQL literal after passing through
            ' Database.CorrectSQLString. The numeric ID is left unquoted.
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=" & ID, Database.Connection)

            ' ExecuteNonQuery's row count is not checked. VerifySetID has already created the row,
            ' so the UPDATE finds it.
            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)
        End Set
    End Property

    ''' <summary>
    ''' Účetní jednotka
    ''' </summary>
    Public Shared Property UcetniJednotka(ByVal ExportType As ExportType) As String
        Get
            ' Uses its own IDs, 3, 4 and 12, which do not overlap with Predkontace's 1, 2 and 11
            ' in the same table.
            Dim ID As Integer = -1
            Select Case ExportType
                Case ExportType.PohodaPrijateDokladyXML
                    ID = 3
                Case ExportType.PohodaVydaneDokladyXML
                    ID = 4
                Case ExportType.PohodaVydaneParagonyXML
                    ID = 12
            End Select
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            UcetniJednotka = Trim(sqlC.ExecuteScalar & "")
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)
            Dim ID As Integer = -1
            Select Case ExportType
                Case ExportType.PohodaPrijateDokladyXML
                    ID = 3
                Case ExportType.PohodaVydaneDokladyXML
                    ID = 4
                Case ExportType.PohodaVydaneParagonyXML
                    ID = 12
            End Select
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=" & ID, Database.Connection)

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)
        End Set
    End Property

    ''' <summary>
    ''' Defaultní adresář pro export
    ''' </summary>
    Public Shared Property DefaultExportFolder(ByVal ExportType As ExportType) As String
        Get
            ' Besides the three Pohoda types, this mapping also covers the three Money export
            ' types, with IDs 16, 17 and 18. Those types therefore get a folder setting but no
            ' other setting from this class.
            Dim ID As Integer = -1
            Select Case ExportType
                Case ExportType.PohodaPrijateDokladyXML
                    ID = 5
                Case ExportType.PohodaVydaneDokladyXML
                    ID = 6
                Case ExportType.PohodaVydaneParagonyXML
                    ID = 13
                Case ExportType.MoneyPrijateFakturyXML
                    ID = 16
                Case ExportType.MoneyVydaneFakturyXML
                    ID = 17
                Case ExportType.MoneyVydaneParagonyXML
                    ID = 18
            End Select
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            DefaultExportFolder = Trim(sqlC.ExecuteScalar & "")
            Database.Close(sqlC)
            ' If the stored path does not exist, the getter returns the application's own
            ' directory instead. This includes the empty string from a freshly created row,
            ' because Directory.Exists("") is false. The fallback is not written back, so every
            ' read checks the stored value again.
            If Not IO.Directory.Exists(DefaultExportFolder) Then DefaultExportFolder = My.Application.Info.DirectoryPath
        End Get
        Set(ByVal Value As String)
            ' This must match the getter's six cases exactly, including the Money types, so that a
            ' saved folder is read back from the same row.
            Dim ID As Integer = -1
            Select Case ExportType
                Case ExportType.PohodaPrijateDokladyXML
                    ID = 5
                Case ExportType.PohodaVydaneDokladyXML
                    ID = 6
                Case ExportType.PohodaVydaneParagonyXML
                    ID = 13
                Case ExportType.MoneyPrijateFakturyXML
                    ID = 16
                Case ExportType.MoneyVydaneFakturyXML
                    ID = 17
                Case ExportType.MoneyVydaneParagonyXML
                    ID = 18
            End Select
            VerifySetID(ID, "")

            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=" & ID, Database.Connection)

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)
        End Set
    End Property

    ''' <summary>
    ''' Styl zaokrouhlení
    ''' </summary>
    Public Shared Property StylZaokrouhleni(ByVal ExportType As ExportType) As RoundStyle
        Get
            ' The RoundStyle value is kept as numeric text in SET_VALUE under IDs 7, 8 and 14.
            Dim ID As Integer = -1
            Select Case ExportType
                Case ExportType.PohodaPrijateDokladyXML
                    ID = 7
                Case ExportType.PohodaVydaneDokladyXML
                    ID = 8
                Case ExportType.PohodaVydaneParagonyXML
                    ID = 14
            End Select
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            ' Val parses the leading number of the text, and empty or non-numeric text gives 0. A
            ' new row therefore reads as the RoundStyle member whose value is 0. Stored text "2"
            ' reads as value 2.
            StylZaokrouhleni = Val(sqlC.ExecuteScalar & "")
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As RoundStyle)
            Dim ID As Integer = -1
            Select Case ExportType
                Case ExportType.PohodaPrijateDokladyXML
                    ID = 7
                Case ExportType.PohodaVydaneDokladyXML
                    ID = 8
                Case ExportType.PohodaVydaneParagonyXML
                    ID = 14
            End Select
            VerifySetID(ID, "")
            ' Concatenating an enum into a string in VB produces its underlying number, so the
            ' literal holds only digits, which Val in the getter reads back. For example, a member
            ' with value 2 is written as '2'.
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Value & "' where SET_ID=" & ID, Database.Connection)

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)
        End Set
    End Property

    ''' <summary>
    ''' Typ zaokrouhlení
    ''' </summary>
    Public Shared Property TypZaokrouhleni(ByVal ExportType As ExportType) As Core.Utils.Enums.RoundType
        Get
            ' The RoundType value is stored as numeric text under IDs 9, 10 and 15, following the
            ' same pattern as StylZaokrouhleni.
            Dim ID As Integer = -1
            Select Case ExportType
                Case ExportType.PohodaPrijateDokladyXML
                    ID = 9
                Case ExportType.PohodaVydaneDokladyXML
                    ID = 10
                Case ExportType.PohodaVydaneParagonyXML
                    ID = 15
            End Select
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            ' As with StylZaokrouhleni, an empty or non-numeric value parses to 0 and converts to
            ' the RoundType member with value 0.
            TypZaokrouhleni = Val(sqlC.ExecuteScalar & "")
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As Core.Utils.Enums.RoundType)
            Dim ID As Integer = -1
            Select Case ExportType
                Case ExportType.PohodaPrijateDokladyXML
                    ID = 9
                Case ExportType.PohodaVydaneDokladyXML
                    ID = 10
                Case ExportType.PohodaVydaneParagonyXML
                    ID = 15
            End Select
            VerifySetID(ID, "")
            ' The enum becomes its numeric text here, matching what Val expects on read.
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Value & "' where SET_ID=" & ID, Database.Connection)

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)
        End Set
    End Property

    ''' <summary>
    ''' This is a single flag, not per export type. It is stored at fixed SET_ID 2855 as '1' or '0'.
    ''' </summary>
    Public Shared Property ParagonyMeziFaktury() As Boolean
        Get

            Dim ID As Integer = 2855
            ' Seeding the row with "0" makes a never-saved flag read as False. The setter seeds
            ' with "" instead, but Val("") is also 0, so both paths read False.
            VerifySetID(ID, "0")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            ' Only a value that parses to exactly 1 is True. Text such as "2", "yes" or "" reads
            ' as False.
            ParagonyMeziFaktury = IIf(Val(sqlC.ExecuteScalar & "") = 1, True, False)
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As Boolean)

            Dim ID As Integer = 2855
            VerifySetID(ID, "")
            ' IIf(Value, 1, 0) concatenated into the text gives the literal '1' or '0', the only
            ' forms the getter maps to True and False.
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & IIf(Value, 1, 0) & "' where SET_ID=" & ID, Database.Connection)

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)

        End Set
    End Property

    ''' <summary>
    ''' This getter returns the raw value without Trim, unlike the per-type string getters, so
    ''' stored spaces survive a round trip.
    ''' </summary>
    Public Shared Property ExSystemName() As String
        Get

            Dim ID As Integer = 2857
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            ExSystemName = sqlC.ExecuteScalar & ""
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)

            Dim ID As Integer = 2857
            VerifySetID(ID, "")
            ' The value is passed as the parameter @Value rather than embedded in the text, so no
            ' CorrectSQLString escaping is needed. AddWithValue types the parameter from the
            ' String.
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & ID, Database.Connection)
            ' Concatenating with "" turns a Nothing value into an empty string, so the column is
            ' set to "" rather than the parameter being left without a value.
            sqlC.Parameters.AddWithValue("@Value", Value & "")

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)

        End Set
    End Property

    ''' <summary>
    ''' IDs 2858 through 2865 are eight separate single-value settings. Each is read without Trim
    ''' and written through a parameter, exactly like ExSystemName. Only the ID differs between
    ''' them.
    ''' </summary>
    Public Shared Property CleneniDPHTuzemsko() As String
        Get
            Dim ID As Integer = 2858
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            CleneniDPHTuzemsko = sqlC.ExecuteScalar & ""
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)
            Dim ID As Integer = 2858
            VerifySetID(ID, "")
            ' As in ExSystemName, the parameterized UPDATE stores the text unchanged.
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & ID, Database.Connection)
            sqlC.Parameters.AddWithValue("@Value", Value & "")

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)
        End Set
    End Property

    ''' <summary>
    ''' Uses SET_ID 2859. It is otherwise identical to CleneniDPHTuzemsko, so a copy-paste change of
    ''' the ID is the only thing that separates the two settings.
    ''' </summary>
    Public Shared Property CleneniDPHZahranici() As String
        Get
            Dim ID As Integer = 2859
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            CleneniDPHZahranici = sqlC.ExecuteScalar & ""
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)
            Dim ID As Integer = 2859
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & ID, Database.Connection)
            sqlC.Parameters.AddWithValue("@Value", Value & "")

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)
        End Set
    End Property

    ''' <summary>
    ''' Uses SET_ID 2860 with the same untrimmed read and parameterized write.
    ''' </summary>
    Public Shared Property CleneniDPHTuzemskoVydane() As String
        Get
            Dim ID As Integer = 2860
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            CleneniDPHTuzemskoVydane = sqlC.ExecuteScalar & ""
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)
            Dim ID As Integer = 2860
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & ID, Database.Connection)
            sqlC.Parameters.AddWithValue("@Value", Value & "")

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)
        End Set
    End Property

    ''' <summary>
    ''' Uses SET_ID 2861 with the same untrimmed read and parameterized write.
    ''' </summary>
    Public Shared Property CleneniDPHZahraniciVydane() As String
        Get

            Dim ID As Integer = 2861
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            CleneniDPHZahraniciVydane = sqlC.ExecuteScalar & ""
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)

            Dim ID As Integer = 2861
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & ID, Database.Connection)
            sqlC.Parameters.AddWithValue("@Value", Value & "")

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)

        End Set
    End Property

    ''' <summary>
    ''' Uses SET_ID 2862. The four Cleneni KV properties that follow continue the sequence up to
    ''' 2865.
    ''' </summary>
    Public Shared Property CleneniKVDPHTuzemsko() As String
        Get

            Dim ID As Integer = 2862
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            CleneniKVDPHTuzemsko = sqlC.ExecuteScalar & ""
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)


            Dim ID As Integer = 2862
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & ID, Database.Connection)
            sqlC.Parameters.AddWithValue("@Value", Value & "")

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)

        End Set
    End Property

    ''' <summary>
    ''' Uses SET_ID 2863 with the same untrimmed read and parameterized write.
    ''' </summary>
    Public Shared Property CleneniKVDPHZahranici() As String
        Get

            Dim ID As Integer = 2863
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            CleneniKVDPHZahranici = sqlC.ExecuteScalar & ""
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)


            Dim ID As Integer = 2863
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & ID, Database.Connection)
            sqlC.Parameters.AddWithValue("@Value", Value & "")

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)

        End Set
    End Property

    ''' <summary>
    ''' Uses SET_ID 2864 with the same untrimmed read and parameterized write.
    ''' </summary>
    Public Shared Property CleneniKVDPHTuzemskoVydane() As String
        Get

            Dim ID As Integer = 2864
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            CleneniKVDPHTuzemskoVydane = sqlC.ExecuteScalar & ""
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)

            Dim ID As Integer = 2864
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & ID, Database.Connection)
            sqlC.Parameters.AddWithValue("@Value", Value & "")

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)

        End Set
    End Property

    ''' <summary>
    ''' Uses SET_ID 2865, the last of the eight consecutive Cleneni IDs.
    ''' </summary>
    Public Shared Property CleneniKVDPHZahraniciVydane() As String
        Get
            Dim ID As Integer = 2865
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            CleneniKVDPHZahraniciVydane = sqlC.ExecuteScalar & ""
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)
            Dim ID As Integer = 2865
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & ID, Database.Connection)
            sqlC.Parameters.AddWithValue("@Value", Value & "")
            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)

        End Set
    End Property

    ''' <summary>
    ''' Uses free text stored at SET_ID 2866. The value is read without Trim and written through a
    ''' parameter.
    ''' </summary>
    Public Shared Property Text() As String
        Get
            Dim ID As Integer = 2866
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            Text = sqlC.ExecuteScalar & ""
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)
            Dim ID As Integer = 2866
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & ID, Database.Connection)
            sqlC.Parameters.AddWithValue("@Value", Value & "")

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)
        End Set
    End Property

    ''' <summary>
    ''' Uses SET_ID 2867, the companion of Text. The two must keep distinct IDs or they would
    ''' overwrite each other.
    ''' </summary>
    Public Shared Property TextVydane() As String
        Get

            Dim ID As Integer = 2867
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            TextVydane = sqlC.ExecuteScalar & ""
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As String)
            Dim ID As Integer = 2867
            VerifySetID(ID, "")
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & ID, Database.Connection)
            sqlC.Parameters.AddWithValue("@Value", Value & "")

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)
        End Set
    End Property

    ''' <summary>
    ''' Uses a Boolean flag at SET_ID 2856, stored and parsed the same way as ParagonyMeziFaktury.
    ''' Only a value that parses to 1 reads as True.
    ''' </summary>
    Public Shared Property Verze() As Boolean
        Get

            Dim ID As Integer = 2856
            ' Seeding with "0" makes a missing row read as False. The setter's empty seed also
            ' parses to 0.
            VerifySetID(ID, "0")
            Dim sqlC As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & ID, Database.Connection)
            Verze = IIf(Val(sqlC.ExecuteScalar & "") = 1, True, False)
            Database.Close(sqlC)
        End Get
        Set(ByVal Value As Boolean)

            Dim ID As Integer = 2856
            VerifySetID(ID, "")
            ' Writes '1' for True and '0' for False, which the getter maps back through Val.
            Dim sqlC As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & IIf(Value, 1, 0) & "' where SET_ID=" & ID, Database.Connection)

            sqlC.ExecuteNonQuery()
            Database.Close(sqlC)

        End Set
    End Property


    ''' <summary>
    ''' Ensures a row for ID exists before it is read or updated. Every property accessor calls this
    ''' first, with DefaultValue as the value of a newly created row. An existing row is left
    ''' untouched, so the default applies only the first time an ID is used.
    ''' </summary>
    Public Shared Sub VerifySetID(ByVal ID As Integer, ByVal DefaultValue As String)
        ' The existence check and the INSERT run as one batch in a single round trip. For example,
        ' VerifySetID(2855, "0") on a table without that ID inserts (2855, '0'), and any later
        ' call changes nothing. The ID is concatenated as digits, and the default is quoted after
        ' passing through Database.CorrectSQLString.
        Dim sqlC As New SqlClient.SqlCommand("IF NOT EXISTS(SELECT * FROM EDI_SETTINGS_Pohoda WHERE  SET_ID=" & ID & ") BEGIN INSERT INTO EDI_SETTINGS_Pohoda (SET_ID,SET_VALUE)  SELECT " & ID & ",'" & Database.CorrectSQLString(DefaultValue, 50) & "' END ", Database.Connection)
        sqlC.ExecuteNonQuery()
        Database.Close(sqlC)
    End Sub
End Class
End Namespace
