' Reads and writes per-export-type settings for the Money XML exports. Each setting is a row of
' the EDI_SETTINGS_Pohoda table, keyed by SET_ID. Nearly every property follows one path: a Select
' Case turns the ExportType argument into a numeric SET_ID, VerifySetID is called with that id,
' and then one SqlCommand on the shared Core.NETCore.Database.Connection selects or updates
' SET_VALUE before being passed to Core.NETCore.Database.Close. Getters return trimmed text or
' parse it into a rounding enum, and the folder getters fall back to the application directory.
' The Xslt properties use fixed ids and the Xslt_Template column, and KontoWN uses a fixed id
' checked through the Symfonia settings class.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.Utils.Enums
Imports IxleZa.EDI.Settings.Export.Pohoda.[Shared]
Imports IxleZa.EDI.Export
Imports IxleZa.EDI.Settings.Export.Symfonia

Namespace Settings.Export.Money
''' <summary>
''' The class holds no fields, so all of its state lives in the database table and each property
''' access makes a fresh round trip. Getters and setters each carry their own copy of the
''' ExportType-to-SET_ID mapping. When an id is changed, both copies must be changed together, or a
''' value will be written to one row and read back from another. The units digit of an id marks the
''' variant: 0 is issued invoices, 1 is received invoices, 2 is the received "Z" variants, and 3 or
''' 4 is receipts.
''' </summary>
Public Class [Shared]

#Region "VYDANÉ FAKTURY"

#Region "NASTAVENÍ"

    ''' <summary>
    ''' Example: Predkontace(ExportType.MoneyPrijateFakturyXML) reads row 101.
    ''' MoneyVydaneParagonyXML uses 104, not 103, so the units-digit pattern does not hold for this
    ''' one setting.
    ''' </summary>
    Public Shared Property Predkontace(ExportType As ExportType) As String
        Get
            ' -1 is the id left in place when the export type matches no Case. VerifySetID and the
            ' query then receive -1 instead of a real setting row.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 100
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 101
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 104
            End Select

            ' VerifySetID runs before the SELECT on every path, including the -1 case. The empty
            ' string is passed as its second argument throughout this class.
            VerifySetID(SET_ID, "")

            ' The id is concatenated into the SQL as an integer, so only numeric text reaches the
            ' statement. The NOLOCK hint reads without taking shared locks, so a value being
            ' changed by another session can be seen before it is committed.
            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            ' Appending "" turns a missing row (ExecuteScalar returns Nothing) into an empty
            ' string instead of a null reference. Trim strips spaces around the stored text, so
            ' callers never see padding.
            S = Trim(SQLConn.ExecuteScalar() & "")
            ' The scalar has already been copied into S, so closing the command here does not
            ' affect the returned value.
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' The setter repeats the getter's mapping, so writing Predkontace for receipts targets
            ' row 104, the same row the getter reads.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 100
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 101
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 104
            End Select

            VerifySetID(SET_ID, "")

            ' The statement only updates an existing row and inserts nothing, so if no row with
            ' this SET_ID exists it changes zero rows silently. The value is passed through
            ' CorrectSQLString and wrapped in single quotes inside the SQL text.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Only issued invoices (110) and received invoices (111) have a row here. Any other export
    ''' type, receipts included, reaches VerifySetID and the query with -1.
    ''' </summary>
    Public Shared Property KonstatniSymbol(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 110
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 111
            End Select

            ' This uses the same verification as the other getters. The choice of row depends only
            ' on the two Cases above.
            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' This is the same two-way mapping as the getter. Keep 110 and 111 aligned between the
            ' two blocks.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 110
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 111
            End Select

            VerifySetID(SET_ID, "")

            ' The written text is stored as given, apart from CorrectSQLString. Trimming happens
            ' only when the value is read back.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Receipts use 123 here, while Predkontace used 104 for receipts. Example:
    ''' KodDph(MoneyVydaneParagonyXML) reads and writes row 123.
    ''' </summary>
    Public Shared Property KodDph(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 120
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 121
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 123
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            ' An empty result means the row is missing or holds an empty value. The getter does
            ' not tell these two cases apart.
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1

            ' These are the same three ids as the getter (120, 121, 123).
            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 120
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 121
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 123
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Only MoneyVydaneParagonyXML maps to an id (181). The invoice export types fall through with
    ''' -1.
    ''' </summary>
    Public Shared Property PokladnaKod(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 181
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' This is the single-case mapping mirrored from the getter. A second export type would
            ' need a Case added in both blocks.
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 181
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' This is receipts only, row 191. It sits next to 192, which PocetCiselCiselnaRada below uses.
    ''' </summary>
    Public Shared Property CiselnaRadaKod(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 191
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' The mapping matches the getter, so both directions use row 191.
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 191
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored text as is, trimmed but not checked for being numeric. Only
    ''' the setter forces a number, so a value put into the row by other means comes back unchanged.
    ''' </summary>
    Public Shared Property PocetCiselCiselnaRada(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 192
            End Select

            VerifySetID(SET_ID, "")

            ' This reads row 192, the same row the setter normalises.
            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' This is receipts only. Other export types leave -1 in place.
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 192
            End Select

            ' A value that is not numeric is replaced with 5 before saving. Example: setting
            ' "abc", "" or Nothing stores "5", while setting "8" stores "8". Assigning the integer
            ' 5 to the String parameter converts it to "5" implicitly.
            If Not IsNumeric(Value) Then Value = 5

            ' This check runs after the default has been applied, so it does not see the caller's
            ' original value.
            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The ids are 130, 131 and 133 for issued invoices, received invoices and receipts.
    ''' </summary>
    Public Shared Property CleneniDphTuzemsko(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 130
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 131
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 133
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            ' This uses the same null-to-empty and trimming path as the other string getters.
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' Mirror of the getter mapping. A mismatch here would split reads and writes across
            ' rows.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 130
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 131
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 133
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The ids are 140, 141 and 143, following the same units-digit pattern as the domestic variant
    ''' above.
    ''' </summary>
    Public Shared Property CleneniDphZahranici(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 140
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 141
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 143
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            ' A missing row returns an empty string.
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' The setter uses the same 140/141/143 mapping.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 140
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 141
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 143
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The ids are 150, 151 and 153. Unlike the plain string getters, this one replaces a path that
    ''' does not point to an existing directory.
    ''' </summary>
    Public Shared Property DefaultExportFolder(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 150
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 151
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 153
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            ' IO.Directory.Exists returns False for an empty string as well as for a path that is
            ' gone or unreachable. Example: a stored "D:\Export" that no longer exists, or no row
            ' at all, returns the application's own directory. The stored value is left unchanged.
            If Not IO.Directory.Exists(S) Then
                S = My.Application.Info.DirectoryPath
            End If

            Return S
        End Get
        Set(Value As String)
            ' The setter stores any text without checking that the folder exists. The fallback is
            ' applied only on read, so a bad path keeps being replaced each time until it is
            ' corrected.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 150
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 151
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 153
            End Select

            VerifySetID(SET_ID, "")

            ' The path is written through CorrectSQLString into the quoted literal, in the same
            ' way as the other text settings.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The rounding style is stored as a number in text form under ids 160, 161 and 163, and is
    ''' converted to the RoundStyle enum on read.
    ''' </summary>
    Public Shared Property StylZaokrouhleni(ExportType As ExportType) As RoundStyle
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 160
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 161
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 163
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            ' Val reads the leading numeric part of the text and returns 0 for empty or
            ' non-numeric text. Example: "" gives 0, "2" gives 2, and "3.7" becomes 4 after CShort
            ' rounds it. A value above 32767 makes CShort throw OverflowException. The Short is
            ' then converted implicitly to RoundStyle.
            Dim S As RoundStyle = CShort(Val(SQLConn.ExecuteScalar() & ""))
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As RoundStyle)
            ' Mirror of the getter's 160/161/163 mapping.
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 160
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 161
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 163
            End Select

            VerifySetID(SET_ID, "")

            ' Concatenating an enum with & produces its numeric value as text, so a style whose
            ' value is 2 is stored as '2' and Val reads back 2. The value skips CorrectSQLString
            ' because it can only be digits or a minus sign.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Value & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The rounding type uses ids 170, 171 and 173 and the same stored-number scheme as the
    ''' rounding style.
    ''' </summary>
    Public Shared Property TypZaokrouhleni(ExportType As ExportType) As RoundType
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 170
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 171
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 173
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            ' This is parsed as Integer rather than Short, so the range limit is that of Int32.
            ' Empty text still yields 0 through Val.
            Dim S As RoundType = CInt(Val(SQLConn.ExecuteScalar() & ""))
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As RoundType)
            ' The mapping must stay identical to the getter's for the enum to round-trip.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 170
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 171
                Case ExportType.MoneyVydaneParagonyXML
                    SET_ID = 173
            End Select

            VerifySetID(SET_ID, "")

            ' As with the rounding style, the enum's number is written as quoted text. The
            ' getter's Val call turns it back into a number.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Value & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

#End Region

#Region "PŘIJATÉ FAKTURY"

#Region "NASTAVENÍ"

    ''' <summary>
    ''' This is the received-invoice "Z" variant of Predkontace at row 102. Only
    ''' MoneyPrijateFakturyXML maps to it; every other type gets -1.
    ''' </summary>
    Public Shared Property PredkontaceZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 102
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            ' Same read path: Nothing becomes "" and surrounding spaces are trimmed.
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' The single Case is kept in step with the getter.
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 102
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' This is row 112 for received invoices only, the "Z" counterpart of rows 110 and 111.
    ''' </summary>
    Public Shared Property KonstatniSymbolZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 112
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 112
            End Select

            ' Verification runs before the UPDATE, as in every setter.
            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' This is row 122, the received-invoice "Z" VAT code, separate from the 121 row that KodDph
    ''' uses for the same export type.
    ''' </summary>
    Public Shared Property KodDphZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 122
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 122
            End Select

            ' Both blocks use row 122.
            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Domestic VAT breakdown "Z" at row 132. Only received invoices map to it.
    ''' </summary>
    Public Shared Property CleneniDphTuzemskoZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 132
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' Row 132 is mirrored here.
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 132
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Foreign VAT breakdown "Z" at row 142, again for received invoices only.
    ''' </summary>
    Public Shared Property CleneniDphZahraniciZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 142
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' Row 142 is mirrored here.
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 142
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' This is row 152, with the same existence check and application-directory fallback as
    ''' DefaultExportFolder.
    ''' </summary>
    Public Shared Property DefaultExportFolderZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 152
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            ' An empty or vanished path returns My.Application.Info.DirectoryPath. The stored
            ' value is not corrected.
            If Not IO.Directory.Exists(S) Then
                S = My.Application.Info.DirectoryPath
            End If

            Return S
        End Get
        Set(Value As String)
            ' The setter does not validate the folder.
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 152
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Rounding style "Z" at row 162, parsed the same way as StylZaokrouhleni.
    ''' </summary>
    Public Shared Property StylZaokrouhleniZ(ExportType As ExportType) As RoundStyle
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 162
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            ' Val and CShort give 0 for empty text, round fractional text, and throw on values
            ' outside the Short range.
            Dim S As RoundStyle = CShort(Val(SQLConn.ExecuteScalar() & ""))
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As RoundStyle)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 162
            End Select

            VerifySetID(SET_ID, "")

            ' The enum is written as its numeric text so that Val can read it back.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Value & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Rounding type "Z" at row 172.
    ''' </summary>
    Public Shared Property TypZaokrouhleniZ(ExportType As ExportType) As RoundType
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 172
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            ' CInt(Val(...)) turns "" into 0 and "1" into 1 before the implicit conversion to
            ' RoundType.
            Dim S As RoundType = CInt(Val(SQLConn.ExecuteScalar() & ""))
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As RoundType)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 172
            End Select

            VerifySetID(SET_ID, "")

            ' The same numeric round-trip as the other rounding setters.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Value & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

#End Region

#End Region

#End Region

#Region "DOBOPIS ZÁLOH"

#Region "VYDANE FAKTURY"

#Region "NASTAVENÍ"

    ''' <summary>
    ''' This is the 200 series for the deposit settings, with issued invoices at 200 and received
    ''' invoices at 201. Receipts have no Case and fall back to -1.
    ''' </summary>
    Public Shared Property PredkontaceDP(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 200
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 201
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            ' An absent row gives an empty string.
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' Mirror of the 200/201 mapping.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 200
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 201
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The ids are 210 and 211, following the 110/111 pattern of KonstatniSymbol shifted by 100.
    ''' </summary>
    Public Shared Property KonstatniSymbolDP(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 210
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 211
            End Select

            ' Verification runs before the read.
            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' The setter uses the same 210/211 mapping.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 210
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 211
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The ids are 220 and 221. Example: KodDphDP(MoneyVydaneFakturyXML) reads row 220.
    ''' </summary>
    Public Shared Property KodDphDP(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 220
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 221
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' Keep this mapping aligned with the getter's 220/221.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 220
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 221
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The ids are 230 and 231, the deposit counterparts of rows 130 and 131.
    ''' </summary>
    Public Shared Property CleneniDphTuzemskoDP(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 230
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 231
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' Mirror of the getter.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 230
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 231
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The ids are 240 and 241, the deposit counterparts of rows 140 and 141.
    ''' </summary>
    Public Shared Property CleneniDphZahraniciDP(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 240
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 241
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            ' Mirror of the getter.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 240
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 241
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The ids are 250 and 251, with the same directory fallback as the other folder getters.
    ''' </summary>
    Public Shared Property DefaultExportFolderDP(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 250
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 251
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            ' A missing directory, or an empty stored value, returns the application directory
            ' instead.
            If Not IO.Directory.Exists(S) Then
                S = My.Application.Info.DirectoryPath
            End If

            Return S
        End Get
        Set(Value As String)
            ' The path is stored without an existence check.
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 250
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 251
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The ids are 260 and 261, parsed through Val and CShort as for the other rounding styles.
    ''' </summary>
    Public Shared Property StylZaokrouhleniDP(ExportType As ExportType) As RoundStyle
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 260
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 261
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            ' Empty text gives 0. A value beyond the Short range throws OverflowException.
            Dim S As RoundStyle = CShort(Val(SQLConn.ExecuteScalar() & ""))
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As RoundStyle)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 260
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 261
            End Select

            VerifySetID(SET_ID, "")

            ' The enum's numeric value is written as quoted text.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Value & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' The ids are 270 and 271, parsed through Val and CInt.
    ''' </summary>
    Public Shared Property TypZaokrouhleniDP(ExportType As ExportType) As RoundType
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 270
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 271
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            ' Empty text gives 0. A fractional value is rounded by CInt.
            Dim S As RoundType = CInt(Val(SQLConn.ExecuteScalar() & ""))
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As RoundType)
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyVydaneFakturyXML
                    SET_ID = 270
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 271
            End Select

            VerifySetID(SET_ID, "")

            ' Numeric enum text round-trips through the getter's Val call.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Value & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

#End Region

#End Region

#Region "PŘIJATÉ FAKTURY"

#Region "NASTAVENÍ"

    ''' <summary>
    ''' Deposit "Z" posting setting at row 203 for received invoices only. Unlike the other "Z"
    ''' rows, its units digit is 3.
    ''' </summary>
    Public Shared Property PredkontaceDPZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1

            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 203
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 203
            End Select

            ' The setter writes row 203, matching the getter.
            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Row 212, the deposit "Z" counterpart of row 112.
    ''' </summary>
    Public Shared Property KonstatniSymbolDPZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 212
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 212
            End Select

            ' Verification runs before the write.
            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Row 222, for received invoices only.
    ''' </summary>
    Public Shared Property KodDphDPZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 222
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 222
            End Select

            ' Row 222 is mirrored here.
            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Row 232, the deposit "Z" domestic VAT breakdown.
    ''' </summary>
    Public Shared Property CleneniDphTuzemskoDPZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 232
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 232
            End Select

            ' Row 232 is mirrored here.
            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Row 242, the deposit "Z" foreign VAT breakdown.
    ''' </summary>
    Public Shared Property CleneniDphZahraniciDPZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 242
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 242
            End Select

            ' Row 242 is mirrored here.
            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Row 252, with the existence check and application-directory fallback.
    ''' </summary>
    Public Shared Property DefaultExportFolderDPZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 252
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            ' The fallback applies to empty and missing paths alike.
            If Not IO.Directory.Exists(S) Then
                S = My.Application.Info.DirectoryPath
            End If

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 252
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Row 262 rounding style, read through Val and CShort.
    ''' </summary>
    Public Shared Property StylZaokrouhleniDPZ(ExportType As ExportType) As RoundStyle
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 262
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As RoundStyle = CShort(Val(SQLConn.ExecuteScalar() & ""))
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As RoundStyle)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 262
            End Select

            ' The numeric enum text is written to row 262.
            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Value & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Row 272 rounding type, read through Val and CInt.
    ''' </summary>
    Public Shared Property TypZaokrouhleniDPZ(ExportType As ExportType) As RoundType
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 272
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As RoundType = CInt(Val(SQLConn.ExecuteScalar() & ""))
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As RoundType)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 272
            End Select

            ' Row 272 is mirrored here.
            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Value & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

#End Region

#End Region

#End Region


#Region "Účty"

    ''' <summary>
    ''' Account settings use ids 281 to 284, and only MoneyPrijateFakturyXML maps to them. This one
    ''' reads row 281.
    ''' </summary>
    Public Shared Property UcetPRZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 281
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 281
            End Select

            VerifySetID(SET_ID, "")

            ' Unlike the earlier setters, the value is sent as a command parameter rather than
            ' being placed in the SQL text, so quotes in it need no escaping.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            ' If(Value, "") turns Nothing into an empty string, so the row gets "" and not a
            ' database NULL.
            SQLConn.Parameters.AddWithValue("@Value", If(Value, ""))
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Row 283, which XsltFV also uses. This property reads and writes that row's SET_VALUE column,
    ''' while XsltFV uses its Xslt_Template column.
    ''' </summary>
    Public Shared Property UcetPR(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 283
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 283
            End Select

            VerifySetID(SET_ID, "")

            ' This is the same parameterised update as UcetPRZ.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.Parameters.AddWithValue("@Value", If(Value, ""))
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Row 284. XsltDV stores its template in another column of this same row.
    ''' </summary>
    Public Shared Property UcetDP(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 284
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 284
            End Select

            VerifySetID(SET_ID, "")

            ' The parameterised write stores Nothing as "".
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.Parameters.AddWithValue("@Value", If(Value, ""))
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Row 282, the received-invoice "Z" deposit account.
    ''' </summary>
    Public Shared Property UcetDPZ(ExportType As ExportType) As String
        Get
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 282
            End Select

            VerifySetID(SET_ID, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = -1
            Select Case ExportType
                Case ExportType.MoneyPrijateFakturyXML
                    SET_ID = 282
            End Select

            VerifySetID(SET_ID, "")

            ' The value goes in as @Value, as in the other account setters.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE=@Value where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.Parameters.AddWithValue("@Value", If(Value, ""))
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

#End Region


    ''' <summary>
    ''' The template lives in the Xslt_Template column of fixed row 283. The row does not depend on
    ''' any export type, and it is the same row whose SET_VALUE UcetPR holds.
    ''' </summary>
    Public Shared Property XsltFV() As String
        Get
            VerifySetID(283, "")

            ' Trim is applied to the whole template text, so leading and trailing whitespace of
            ' the stored template is not returned.
            Dim SQLConn As New SqlClient.SqlCommand("SELECT Xslt_Template from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & 283, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(value As String)
            VerifySetID(283, "")

            ' The parameterised update stores Nothing as an empty template. SET_VALUE in the row
            ' is not touched.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET Xslt_Template=@Value where SET_ID=" & 283, Core.NETCore.Database.Connection)
            SQLConn.Parameters.AddWithValue("@Value", If(value, ""))
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Fixed row 285, read from and written to its Xslt_Template column.
    ''' </summary>
    Public Shared Property XsltFP() As String
        Get
            VerifySetID(285, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT Xslt_Template from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & 285, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(value As String)
            VerifySetID(285, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET Xslt_Template=@Value where SET_ID=" & 285, Core.NETCore.Database.Connection)
            SQLConn.Parameters.AddWithValue("@Value", If(value, ""))
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Fixed row 286. Nothing else in this class uses 286.
    ''' </summary>
    Public Shared Property XsltDP() As String
        Get
            VerifySetID(286, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT Xslt_Template from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & 286, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(value As String)
            VerifySetID(286, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET Xslt_Template=@Value where SET_ID=" & 286, Core.NETCore.Database.Connection)
            SQLConn.Parameters.AddWithValue("@Value", If(value, ""))
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Fixed row 287, following the same pattern as the other template properties.
    ''' </summary>
    Public Shared Property XsltPOK() As String
        Get
            VerifySetID(287, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT Xslt_Template from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & 287, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(value As String)
            VerifySetID(287, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET Xslt_Template=@Value where SET_ID=" & 287, Core.NETCore.Database.Connection)
            SQLConn.Parameters.AddWithValue("@Value", If(value, ""))
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' Fixed row 284, which it shares with UcetDP, which uses the SET_VALUE column of that row.
    ''' </summary>
    Public Shared Property XsltDV() As String
        Get
            VerifySetID(284, "")

            Dim SQLConn As New SqlClient.SqlCommand("SELECT Xslt_Template from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & 284, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(value As String)
            VerifySetID(284, "")

            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET Xslt_Template=@Value where SET_ID=" & 284, Core.NETCore.Database.Connection)
            SQLConn.Parameters.AddWithValue("@Value", If(value, ""))
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

    ''' <summary>
    ''' This is a single global setting at row 3000 with no export-type argument. It is still stored
    ''' in EDI_SETTINGS_Pohoda.
    ''' </summary>
    Public Shared Property KontoWN As String
        Get
            Dim SET_ID As Integer = 3000

            ' The check goes through the Symfonia settings class rather than the VerifySetID used
            ' by the rest of this class.
            Symfonia.[Shared].VerifySetID(SET_ID, "")

            ' This is the same trimmed, Nothing-to-empty read as the other string getters.
            Dim SQLConn As New SqlClient.SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_Pohoda with (nolock) where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            Dim S As String
            S = Trim(SQLConn.ExecuteScalar() & "")
            Core.NETCore.Database.Close(SQLConn)

            Return S
        End Get
        Set(Value As String)
            Dim SET_ID As Integer = 3000

            Symfonia.[Shared].VerifySetID(SET_ID, "")

            ' This setter goes back to the CorrectSQLString-quoted literal rather than the
            ' parameter form used by the account and template setters.
            Dim SQLConn As New SqlClient.SqlCommand("UPDATE EDI_SETTINGS_Pohoda SET SET_VALUE='" & Core.NETCore.Database.CorrectSQLString(Value) & "' where SET_ID=" & SET_ID, Core.NETCore.Database.Connection)
            SQLConn.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQLConn)
        End Set
    End Property

End Class
End Namespace
