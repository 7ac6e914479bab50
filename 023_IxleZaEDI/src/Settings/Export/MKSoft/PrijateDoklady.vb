' Stores and reads the settings for the MKSoft export of received documents as text rows in
' EDI_SETTINGS_MKSOFT, one row per fixed SET_ID. The properties are shared and keep no fields, so
' every access goes to the database. Every getter and setter on that table first calls
' [Shared].VerifySetID so the row exists, then reads it with ExecuteScalar or rewrites it with an
' UPDATE. A second group of read-only overloads takes a contact ID. Each looks for a per-contact
' row in EDI_SETTINGS_MKSOFT_Predkontace and falls back to the matching table-wide setting when
' none is found.
Imports System.Data.SqlClient
Imports Core.NETCore

Namespace Settings.Export.MKSoft
''' <summary>
''' Each table-wide property maps a name to one SET_ID. The ID passed to VerifySetID, the SELECT and
''' the UPDATE of a property must stay the same, or the property would read one row and write
''' another.
''' </summary>
Public Class PrijateDoklady

    Public Shared Property TypDokladuTuzemsko() As String
        Get
            ' Creating the row before reading means a setting that was never saved comes back as
            ' the default VerifySetID inserted.
            [Shared].VerifySetID(1)

            ' The with (nolock) hint lets the read go ahead without waiting on locks held by other
            ' sessions. It may therefore return a value from a write that is not yet committed.
            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=1 ", Database.Connection)
            ' Appending an empty string turns a NULL or missing result into text before Trim.
            ' Callers always get a trimmed string, so leading or trailing spaces kept in the row
            ' never come back.
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            ' The row must exist before the UPDATE below. On a missing SET_ID the UPDATE would
            ' match no row, and the new value would be dropped without any error.
            [Shared].VerifySetID(1)

            ' The value goes into the statement as a quoted literal after passing through
            ' Database.CorrectSQLString. It is written untrimmed, and trimming happens only when
            ' it is read back.
            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=1 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property

    ''' <summary>
    ''' Same pattern as above, bound to SET_ID 2. The properties that follow repeat it for IDs 3 to
    ''' 13, 15 and 16, each bound to its own row.
    ''' </summary>
    Public Shared Property TypDokladuZahranicni() As String
        Get
            [Shared].VerifySetID(2)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=2 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(2)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=2 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property


    Public Shared Property PredkontaceTuzemskoZakladDane_MD() As String
        Get
            [Shared].VerifySetID(3)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=3 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(3)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=3 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property

    Public Shared Property PredkontaceTuzemskoZakladDane_DL() As String
        Get
            [Shared].VerifySetID(4)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=4 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(4)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=4 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property


    Public Shared Property PredkontaceTuzemskoDPH_MD() As String
        Get
            [Shared].VerifySetID(5)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=5 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(5)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=5 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property

    Public Shared Property PredkontaceTuzemskoDPH_DL() As String
        Get
            [Shared].VerifySetID(6)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=6 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(6)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=6 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property

    Public Shared Property PredkontaceTuzemskoDPH_Typ() As String
        Get
            [Shared].VerifySetID(7)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=7 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(7)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=7 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property

    ''' <summary>
    ''' The value stored under SET_ID 8 is also the fallback for the per-contact overload of the
    ''' same name further down. Changing it affects every contact without its own row, and IDs 9 to
    ''' 12 below play the same role for their overloads.
    ''' </summary>
    Public Shared Property PredkontaceZahranicniZakladDane_MD() As String 'ID=8
        Get
            [Shared].VerifySetID(8)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=8 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(8)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=8 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property
    Public Shared Property PredkontaceZahranicniZakladDane_DL() As String 'ID=9
        Get
            [Shared].VerifySetID(9)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=9 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(9)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=9 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property

    Public Shared Property PredkontaceZahranicniDPH_MD() As String 'ID=10
        Get
            [Shared].VerifySetID(10)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=10 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(10)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=10 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property
    Public Shared Property PredkontaceZahranicniDPH_DL() As String 'ID=11
        Get
            [Shared].VerifySetID(11)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=11 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(11)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=11 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property
    Public Shared Property PredkontaceZahranicniDPH_Typ() As String 'ID=12
        Get
            [Shared].VerifySetID(12)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=12 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(12)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=12", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property

    'ZAHRANICI:

    Public Shared ReadOnly Property PredkontaceZahranicniZakladDane_MD(ByVal IDKontakt As Integer) As String
        Get
            ' IDKontakt is an Integer, so the concatenated WHERE clause holds only its digits. For
            ' example, IDKontakt=42 gives WHERE IDKontakt=42.
            Dim Command As New SqlCommand("SELECT ZakladDane_MD FROM EDI_SETTINGS_MKSOFT_Predkontace WHERE IDKontakt=" & IDKontakt, Database.Connection)
            Dim Value As String

            Dim rdr As SqlDataReader = Command.ExecuteReader
            ' Only the first row read is used. If a row exists but its column is NULL, the result
            ' is an empty string rather than the fallback; the fallback applies only when no row
            ' matches the contact.
            If rdr.Read Then
                Value = Trim(rdr("ZakladDane_MD") & "")
            Else
                ' With no row for the contact, the parameterless overload supplies the table-wide
                ' value from SET_ID 8. That overload runs its own VerifySetID and query.
                Value = PrijateDoklady.PredkontaceZahranicniZakladDane_MD
            End If

            Database.Close(rdr, Command)
            Return Value
        End Get
    End Property
    ''' <summary>
    ''' Same lookup as above for the ZakladDane_DL column, falling back to SET_ID 9. The next three
    ''' do the same for DPH_MD (10), DPH_DL (11) and DPH_Typ (12).
    ''' </summary>
    Public Shared ReadOnly Property PredkontaceZahranicniZakladDane_DL(ByVal IDKontakt As Integer) As String
        Get
            Dim Command As New SqlCommand("SELECT ZakladDane_DL FROM EDI_SETTINGS_MKSOFT_Predkontace WHERE IDKontakt=" & IDKontakt, Database.Connection)
            Dim Value As String

            Dim rdr As SqlDataReader = Command.ExecuteReader
            If rdr.Read Then
                Value = Trim(rdr("ZakladDane_DL") & "")
            Else
                Value = PrijateDoklady.PredkontaceZahranicniZakladDane_DL
            End If

            Database.Close(rdr, Command)
            Return Value
        End Get
    End Property
    ''' <summary>
    ''' If the per-contact table has no row for this contact, DPH_MD falls back to the table-wide
    ''' SET_ID 10. A row with a NULL DPH_MD still yields an empty string.
    ''' </summary>
    Public Shared ReadOnly Property PredkontaceZahranicniDPH_MD(ByVal IDKontakt As Integer) As String
        Get
            Dim Command As New SqlCommand("SELECT DPH_MD FROM EDI_SETTINGS_MKSOFT_Predkontace WHERE IDKontakt=" & IDKontakt, Database.Connection)
            Dim Value As String

            Dim rdr As SqlDataReader = Command.ExecuteReader
            If rdr.Read Then
                Value = Trim(rdr("DPH_MD") & "")
            Else
                Value = PrijateDoklady.PredkontaceZahranicniDPH_MD
            End If

            Database.Close(rdr, Command)
            Return Value
        End Get
    End Property
    Public Shared ReadOnly Property PredkontaceZahranicniDPH_DL(ByVal IDKontakt As Integer) As String
        Get
            Dim Command As New SqlCommand("SELECT DPH_DL FROM EDI_SETTINGS_MKSOFT_Predkontace WHERE IDKontakt=" & IDKontakt, Database.Connection)
            Dim Value As String

            Dim rdr As SqlDataReader = Command.ExecuteReader
            If rdr.Read Then
                Value = Trim(rdr("DPH_DL") & "")
            Else
                Value = PrijateDoklady.PredkontaceZahranicniDPH_DL
            End If

            Database.Close(rdr, Command)
            Return Value
        End Get
    End Property
    ''' <summary>
    ''' The overloads taking a contact exist only for the Zahranicni settings. The Tuzemsko values
    ''' are always read from the table-wide rows.
    ''' </summary>
    Public Shared ReadOnly Property PredkontaceZahranicniDPH_Typ(ByVal IDKontakt As Integer) As String
        Get
            Dim Command As New SqlCommand("SELECT DPH_Typ FROM EDI_SETTINGS_MKSOFT_Predkontace WHERE IDKontakt=" & IDKontakt, Database.Connection)
            Dim Value As String

            Dim rdr As SqlDataReader = Command.ExecuteReader
            If rdr.Read Then
                Value = Trim(rdr("DPH_Typ") & "")
            Else
                Value = PrijateDoklady.PredkontaceZahranicniDPH_Typ
            End If

            Database.Close(rdr, Command)
            Return Value
        End Get
    End Property


    ''' <summary>
    ''' Unlike the other getters, this one post-processes the stored text before returning it.
    ''' </summary>
    Public Shared Property DefaultExportFolder() As String
        Get
            [Shared].VerifySetID(13)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=13 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            ' An empty or nonexistent stored path yields the application's own folder instead. The
            ' stored row is left unchanged, so the fallback is worked out again on every read; an
            ' empty value, for example, fails Directory.Exists and returns the application folder.
            If Not IO.Directory.Exists(Value) Then
                Value = My.Application.Info.DirectoryPath
            End If

            Return Value
        End Get
        Set(ByVal Value As String)
            ' The setter stores the path without checking that it exists. The check happens only
            ' in the getter, so a bad path is kept but never returned.
            [Shared].VerifySetID(13)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=13 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property

    ''' <summary>
    ''' SET_ID 15 follows the plain read and write pattern, with no per-contact override and no
    ''' post-processing.
    ''' </summary>
    Public Shared Property KonstSymbolTuzemsko() As String
        Get
            [Shared].VerifySetID(15)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=15 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(15)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=15 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property

    ''' <summary>
    ''' SET_ID 16 is kept apart from SET_ID 15, so the two values can differ and each is saved
    ''' independently.
    ''' </summary>
    Public Shared Property KonstSymbolZahranicni() As String
        Get
            [Shared].VerifySetID(16)

            Dim Command As New SqlCommand("SELECT SET_VALUE from EDI_SETTINGS_MKSOFT with (nolock) where SET_ID=16 ", Database.Connection)
            Dim Value As String = Trim(Command.ExecuteScalar & "")
            Database.Close(Command)

            Return Value
        End Get
        Set(ByVal Value As String)
            [Shared].VerifySetID(16)

            Dim Command As New SqlCommand("UPDATE EDI_SETTINGS_MKSOFT SET SET_VALUE='" & Database.CorrectSQLString(Value) & "' where SET_ID=16 ", Database.Connection)
            Command.ExecuteNonQuery()
            Database.Close(Command)
        End Set
    End Property

End Class
End Namespace

Namespace Settings.Export.MKSoft
''' <summary>
''' The brackets are needed because Shared is a Visual Basic keyword. The class holds the
''' row-creation helper that every table-wide property in PrijateDoklady calls before touching its
''' row.
''' </summary>
Public Class [Shared]

    ''' <summary>
    ''' Ensures a row for ID exists in EDI_SETTINGS_MKSOFT, inserting it with DefaultValue when
    ''' absent and leaving an existing row untouched. Calling it before every read and write
    ''' therefore never changes a stored value. Every call in PrijateDoklady passes only the ID, so
    ''' new rows get the optional default.
    ''' </summary>
    Public Shared Sub VerifySetID(ByVal ID As Integer, Optional ByVal DefaultValue As String = "")
        ' The existence check and the insert run as one batch in a single round trip. ID, an
        ' Integer, is concatenated as digits, while DefaultValue goes through
        ' Database.CorrectSQLString with an extra argument of 50 before being quoted.
        Dim Command As New SqlCommand("IF NOT EXISTS(SELECT * FROM EDI_SETTINGS_MKSOFT WHERE  SET_ID=" & ID & ") BEGIN INSERT INTO EDI_SETTINGS_MKSOFT (SET_ID,SET_VALUE)  SELECT " & ID & ",'" & Database.CorrectSQLString(DefaultValue, 50) & "' END ", Database.Connection)
        Command.ExecuteNonQuery()
        Database.Close(Command)
    End Sub

End Class
End Namespace
