' Keeps shared connection settings that InitDatabase or the custom-connection properties fill, and
' opens a fresh, probed connection on each Connection access, retrying on failure. It also
' allocates new row IDs and closes readers, commands and adapters together with their connections.
' A set of helpers turns values into SQL literal text and maps trigger error tags to Czech
' messages. Settings must be set before the first Connection call, and each caller owns the
' connection it gets, releasing it through a Close overload.
Imports System.Data.SqlClient


Public Class Database
    Private Shared Property DatabaseServer As String = ""
    Private Shared Property DatabaseName As String = ""
    Private Shared Property DatabaseUser As String = ""
    Private Shared Property DatabasePwd As String = ""
    Private Shared Property DatabaseAppName As String = ""
    ''' <summary>
    ''' Pooling and the pool sizes only shape the string assembled from parts; they have no effect
    ''' while a full or custom string is in force.
    ''' </summary>
    Private Shared Property DatabasePooling As Boolean = False
    Private Shared Property DatabasePoolMinSize As Integer = 10
    Private Shared Property DatabasePoolMaxSize As Integer = 200

    ''' <summary>
    ''' When non-empty, this replaces the assembled parts, unless the custom connection is enabled.
    ''' </summary>
    Private Shared Property FullConnectionString As String = ""
    Private Shared _CustomConnectionEnabled As Boolean = False
    Private Shared _CustomConnectionString As String = ""

    ''' <summary>
    ''' Every connection opened by Connection is added here; closed ones are pruned only on the next
    ''' successful open, so the list can still hold connections closed since then.
    ''' </summary>
    Private Shared iConnectionList As New List(Of SqlClient.SqlConnection)


    Public Shared Sub InitDatabase(ByVal ConnectionString As String)
        FullConnectionString = ConnectionString
    End Sub

    ''' <summary>
    ''' FullConnectionString is not cleared here, so a full string set earlier still takes priority
    ''' over these parts.
    ''' </summary>
    Public Shared Sub InitDatabase(ByVal Server As String, ByVal Database As String, ByVal User As String, ByVal Pwd As String, ByVal AppName As String, ByVal Pooling As Boolean, ByVal PoolMinSize As Integer, ByVal PoolMaxSize As Integer)

        DatabaseServer = Server
        DatabaseName = Database
        DatabaseUser = User
        DatabasePwd = Pwd
        DatabaseAppName = AppName
        DatabasePooling = Pooling
        DatabasePoolMinSize = PoolMinSize
        DatabasePoolMaxSize = PoolMaxSize

    End Sub

    Public Shared Property CustomConnectionEnabled As Boolean
        Get
            Return _CustomConnectionEnabled
        End Get
        Set(value As Boolean)
            _CustomConnectionEnabled = value
        End Set
    End Property

    Public Shared Property CustomConnectionString As String
        Get
            Return _CustomConnectionString
        End Get
        Set(value As String)
            _CustomConnectionString = value
        End Set
    End Property

    ''' <summary>
    ''' Priority is custom string, then full string, then parts. For example, with Pooling False the
    ''' parts give "server=…;Database=…;User ID=…;password=…;Pooling=false", and the pool sizes are
    ''' left out.
    ''' </summary>
    Private Shared ReadOnly Property ConnectionString(ByVal Pooling As Boolean) As String
        Get
            If CustomConnectionEnabled = False Then


                If FullConnectionString.Length > 0 Then Return FullConnectionString

                ' Assigning to the property name sets the value returned when the Get ends.
                ConnectionString = "server=" & DatabaseServer & ";Database=" & DatabaseName & ";User ID=" & DatabaseUser & ";password=" & DatabasePwd
                ConnectionString = ConnectionString & IIf(Pooling, ";Pooling=true;Min Pool Size=" & DatabasePoolMinSize & ";Max Pool Size=" & DatabasePoolMaxSize & "" _
                                    , ";Pooling=false")


            Else
                Return CustomConnectionString
            End If

        End Get
    End Property

    ''' <summary>
    ''' DatabasePooling stays False until the eight-argument InitDatabase sets it.
    ''' </summary>
    Public Shared ReadOnly Property Connection As SqlConnection
        Get
            Return Connection(DatabasePooling)
        End Get
    End Property

    Public Shared ReadOnly Property Connection(ByVal Pooling As Boolean) As SqlConnection
        Get
            Return Connection(0, Pooling)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionList As List(Of SqlClient.SqlConnection)
        Get
            Return iConnectionList
        End Get

    End Property


    ''' <summary>
    ''' Opens the connection and probes it. On any failure it disposes the connection and calls
    ''' itself with Attempt + 1, so attempts 0 through 3 give up to four tries. After that it
    ''' reports through ErrorHandler and returns Nothing.
    ''' </summary>
    Public Shared ReadOnly Property Connection(ByVal Attempt As Integer, ByVal Pooling As Boolean) As SqlConnection
        Get
            Dim conn As New SqlConnection(ConnectionString(Pooling))
            Try
                conn.Open()
                ' The query must come back within one second, so a server that accepts the
                ' connection but does not answer counts as a failure and is retried.
                Dim cm As New SqlCommand("SELECT GetDate() ", conn)
                cm.CommandTimeout = 1
                Dim t As Date = cm.ExecuteScalar
                ' Pruning comes before the add, so the new open connection is never removed in the
                ' same call.
                iConnectionList.RemoveAll(Function(c) c.State = ConnectionState.Closed)
                iConnectionList.Add(conn)
                Return conn
            Catch ex As Exception
                conn.Dispose()
                If Attempt < 3 Then Return Connection(Attempt + 1, Pooling) Else ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod()) : Return Nothing
            End Try



        End Get
    End Property

    ''' <summary>
    ''' Calls the private overload while it returns -1 and Attempt is below 10. Attempt counts from
    ''' 0 to 10, so up to 11 tries, and -1 comes back if all of them fail.
    ''' </summary>
    Public Shared Function NewID(ByVal Table As String) As Integer
        Try
            Dim Attempt As Integer

            While True

                NewID = NewID(Table, Attempt)
                If NewID = -1 And Attempt < 10 Then Attempt += 1 Else Exit While
            End While


        Catch ex As Exception

            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return -1
        End Try

    End Function


    ''' <summary>
    ''' Each try uses its own connection and ReadCommitted transaction. It commits when the insert
    ''' and select succeed, and on any error it rolls back and yields -1. The Finally always closes
    ''' and disposes the connection.
    ''' </summary>
    Private Shared Function NewID(ByVal Table As String, ByVal Attempt As Integer) As Integer
        Dim cm As SqlCommand
        Dim cn As SqlConnection = Connection
        Dim tr As SqlTransaction = cn.BeginTransaction(IsolationLevel.ReadCommitted)
        Try
            ' Doubling "]" keeps the name inside the bracket-quoted identifier used in the SQL
            ' text.
            Dim SafeTable As String = Replace(Table, "]", "]]")
            ' The batch checks INFORMATION_SCHEMA for an identity column on the dbo table. Without
            ' one, it takes Max(ID) + 1 (41 becomes 42, and an empty table gives 0 + 1 = 1),
            ' inserts a row holding only that ID and returns it. With one, it inserts default
            ' values and returns SCOPE_IDENTITY.
            Dim Text As String = "DECLARE @IndentON int " & _
                                 "SELECT @IndentON = (SELECT CASE WHEN isnull((SELECT count(*) FROM INFORMATION_SCHEMA.COLUMNS WHERE TABLE_SCHEMA = 'dbo' and COLUMNPROPERTY(object_id(TABLE_NAME), COLUMN_NAME, 'IsIdentity') = 1  and table_name=@TableName),0) > 0 THEN 1 ELSE 0 END ) " & _
                                 "IF @IndentON = 0 " & _
                                 "   BEGIN " & _
                                 vbTab & vbTab & "DECLARE @ID int " & _
                                 "; SET @ID = isnull((SELECT Max(ID) FROM [" & SafeTable & "]),0) + 1 ; INSERT INTO [" & SafeTable & "] (ID) SELECT @ID ; SELECT @ID " & _
                                 "   END " & _
                                 "ELSE " & _
                                 "   BEGIN " & _
                                 vbTab & vbTab & "INSERT INTO [" & SafeTable & "] Default Values " & " SELECT SCOPE_IDENTITY() " & _
                                 "   END "


            cm = New SqlCommand(Text, cn, tr)
            ' The schema lookup gets the name unescaped as a parameter, while the bracketed table
            ' references use SafeTable.
            cm.Parameters.AddWithValue("@TableName", Table)
            ' A timeout throws, which rolls back and returns -1, and the public NewID then
            ' retries.
            cm.CommandTimeout = 1


            ' ExecuteScalar returns an Object, which is converted implicitly to Integer.
            NewID = cm.ExecuteScalar
            tr.Commit()
        Catch ex As Exception
            tr.Rollback()
            NewID = -1
        Finally
            If Not cn Is Nothing Then cn.Close() : cn.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Closes the reader before the connection, then disposes the command's transaction, then
    ''' closes and disposes its connection. The command itself is not disposed, and cm must not be
    ''' Nothing.
    ''' </summary>
    Public Shared Sub Close(ByVal rd As SqlDataReader, ByVal cm As SqlCommand)
        If Not rd Is Nothing Then rd.Close()
        If cm.Transaction IsNot Nothing Then cm.Transaction.Dispose()
        If cm.Connection IsNot Nothing Then cm.Connection.Close() : cm.Connection.Dispose()
    End Sub

    ''' <summary>
    ''' Runs the same steps for an IxlezaSQLCommand through its Transaction and Connection members.
    ''' </summary>
    Public Shared Sub Close(ByVal rd As SqlDataReader, ByVal cm As IxlezaSQLCommand)
        If Not rd Is Nothing Then rd.Close()
        If cm.Transaction IsNot Nothing Then cm.Transaction.Dispose()
        If cm.Connection IsNot Nothing Then cm.Connection.Close() : cm.Connection.Dispose()
    End Sub

    Public Shared Sub Close(ByVal cm As SqlCommand)
        If cm.Transaction IsNot Nothing Then cm.Transaction.Dispose()
        If cm.Connection IsNot Nothing Then cm.Connection.Close() : cm.Connection.Dispose()
    End Sub

    Public Shared Sub Close(ByVal cm As IxlezaSQLCommand)
        If cm.Transaction IsNot Nothing Then cm.Transaction.Dispose()
        If cm.Connection IsNot Nothing Then cm.Connection.Close() : cm.Connection.Dispose()
    End Sub

    ''' <summary>
    ''' Releases anything only when the adapter, its SelectCommand and that command's Connection are
    ''' all set. It then disposes the connection, the command and the adapter.
    ''' </summary>
    Public Shared Sub Close(ByVal da As SqlDataAdapter)
        If Not da Is Nothing Then
            If Not da.SelectCommand Is Nothing Then

                If Not da.SelectCommand.Connection Is Nothing Then
                    If Not da.SelectCommand.Transaction Is Nothing Then da.SelectCommand.Transaction.Dispose()
                    da.SelectCommand.Connection.Close() : da.SelectCommand.Connection.Dispose() : da.SelectCommand.Dispose() : da.Dispose()

                End If
            End If
        End If

    End Sub


    ''' <summary>
    ''' Rounds before formatting, so 2.345678 with 2 digits becomes 2.35 and then "2.3500".
    ''' </summary>
    Public Shared Function cSQLnum(ByVal num As Double, ByVal RoundDigits As Integer) As String
        Return cSQLnum(Math.Round(num, RoundDigits))
    End Function

    ''' <summary>
    ''' The choice depends on whether the culture text of num has a separator. 5 gives "5.00" and
    ''' 2.5 gives "2.5000", and any comma becomes a dot so SQL always receives a dot.
    ''' </summary>
    Public Shared Function cSQLnum(ByVal num As Double) As String
        Dim s As String = num.ToString
        If s.Contains(".") Or s.Contains(",") Then Return Replace(Format(num, "#0.0000"), ",", ".") Else Return Replace(Format(num, "#0.00"), ",", ".")
    End Function

    ''' <summary>Text of a number field as the forms show it (grouped, with a currency): read by cSysnum first.</summary>
    Public Shared Function cSQLnum(ByVal num As String) As String
        Return cSQLnum(cSysnum(num))
    End Function

    ''' <summary>
    ''' With no tag present, the function ends without a Return and gives the default False.
    ''' </summary>
    Public Shared Function isSQLErr(ByVal err As String) As Boolean
        If InStr(err, "##TR") <> 0 Then Return True
    End Function

    ''' <summary>
    ''' Tags are tested in order, and the first one found in err decides the message. Text with no
    ''' known tag gets the generic English message.
    ''' </summary>
    Public Shared Function SQLErrToText(ByVal err As String) As String
        If InStr(err, "##TR_100##") <> 0 Then Return "Nelze odstranit položku (DOKLADY_Polozky) protože je již aplikován výdej dle FIFO."
        If InStr(err, "##TR_010##") <> 0 Then Return "Nelze provést změnu stavu přijetí na sklad (na nenaskladněno (DOKLADY_Polozky.PrijmutoNaSklad)) protože je již aplikován výdej dle FIFO."

        If InStr(err, "##TR_001##") <> 0 Then Return "Nelze provést zápis položky na sklad (DOKLADY_Polozky.ID_SkladKarta) protože není nastavena skladová karta."
        If InStr(err, "##TR_002##") <> 0 Then Return "Nelze provést zápis položky na sklad (DOKLADY_Polozky.ID_Produkt) protože není nastavena karta produktu."
        If InStr(err, "##TR_004##") <> 0 Then Return "Nelze provést zápis položky na sklad protože není nastavena vazab na příjemku."
        If InStr(err, "##TR_011##") <> 0 Then Return "Nelze provést změnu (skladové karty) (DOKLADY_Polozky.ID_SkladKarta) protože je již aplikován výdej dle FIFO."
        If InStr(err, "##TR_012##") <> 0 Then Return "Nelze provést změnu (karta produktu) (DOKLADY_Polozky.ID_Produkt) protože je již aplikován výdej dle FIFO."

        If InStr(err, "##TR_014##") <> 0 Then Return "Nelze provést změnu druhu pohybu (DOKLADY_Polozky.ID_DruhPohybu) protože je již aplikován výdej dle FIFO."
        If InStr(err, "##TR_015##") <> 0 Then Return "elze provést změnu vazby na příjemku/výdejku (DOKLADY_Polozky.ID_Prijemka) protože je již položka zapsána na sklad a je aplikován výdej dle FIFO."
        If InStr(err, "##TR_021##") <> 0 Then Return "Množství u položky příjmu nelze změnit na 0."
        If InStr(err, "##TR_0022##") <> 0 Then Return "Nelze provést změnu množství na požadovanou hodnotu, protože je již aplikován výdej dle FIFO v množství větším, než je nová hodnota."

        If InStr(err, "##TR_2002##") <> 0 Then Return "Nelze provést zápis položky na sklad (DOKLADY_Polozky.ID_Produkt) protože není nastavena karta produktu."
        If InStr(err, "##TR_2004##") <> 0 Then Return "Nelze provést zápis položky na sklad protože není nastavena vazba na výdejku."
        If InStr(err, "##TR_2001##") <> 0 Then Return "Pro vyskladnění není dostatečná zásoba."

        If InStr(err, "##TRD_001##") <> 0 Then Return "Nelze odstranit položku (DOKLADY_Polozky) protože je již aplikován výdej dle FIFO."

        Return "Other DB LEVEL error."
    End Function


    ''' <summary>
    ''' Nothing, a value that cannot be cast to Date, and the default date 1/1/0001 all give the
    ''' unquoted word Null; any other date is quoted with the time included.
    ''' </summary>
    Public Shared Function cSQLDat(ByVal d As Object) As String
        Try
            If d Is Nothing Then Return "Null"
            Dim dat As Date = d
            If dat.Year = 1 And dat.Month = 1 And dat.Day = 1 Then Return "Null"
            Return "'" & Format(dat, "dd.MM.yyyy HH:mm:ss") & "'"
        Catch
            Return "Null"
        End Try
    End Function

    ''' <summary>
    ''' Any year-1 date gives Null. The time is replaced by the start or the end of the day so the
    ''' result can serve as a lower or upper range bound.
    ''' </summary>
    Public Shared Function cSQLDat(ByVal d As Object, ByVal BeginDay As Boolean) As String
        Try
            If d Is Nothing Then Return "Null"
            Dim dat As Date = d
            If dat.Year = 1 Then Return "Null"
            If BeginDay Then Return "'" & Format(dat, "dd.MM.yyyy 00:00:00") & "'" Else Return "'" & Format(dat, "dd.MM.yyyy 23:59:59") & "'"
        Catch
            Return "Null"
        End Try
    End Function

    Public Shared Function cStringDate(ByVal d As Object, ByVal NullText As String) As String
        Return cStringDate(d, "dd.MM.yyyy HH:mm:ss", NullText)
    End Function

    ''' <summary>
    ''' Nothing and DBNull give NullText, and so does a value that Strings.Format cannot handle.
    ''' </summary>
    Public Shared Function cStringDate(ByVal d As Object, ByVal [Format] As String, ByVal NullText As String) As String
        Try
            If d Is Nothing OrElse IsDBNull(d) Then Return NullText
            Return Strings.Format(d, [Format])
        Catch
            Return NullText
        End Try
    End Function

    ''' <summary>
    ''' Spaces and the listed currency codes are removed, and the text is converted to Double in the
    ''' current culture. If that throws, the code tries with commas turned into dots, then with dots
    ''' turned into commas, and finally returns 0. For example, "1 234,50 Kč" becomes "1234,50",
    ''' which parses as 1234.5 in a comma culture. Nothing or blank input gives 0.
    ''' </summary>
    Public Shared Function cSysnum(ByVal num As String) As Double
        If num Is Nothing Then Return 0
        If Trim(num).Length = 0 Then Return 0
        num = Replace(num, " ", "")
        num = Replace(num, "EUR", "")
        num = Replace(num, "PLN", "")
        num = Replace(num, "CZK", "")
        num = Replace(num, "USD", "")
        num = Replace(num, "Kč", "")
        Try
            Return num
        Catch
            Try
                Return Replace(num, ",", ".")
            Catch
                Try
                    Return Replace(num, ".", ",")
                Catch
                    Return 0
                End Try
            End Try
        End Try
    End Function

    ''' <summary>
    ''' MaxLen 0 means the result is never cut.
    ''' </summary>
    Public Shared Function CorrectSQLString(ByVal s As String) As String
        Return CorrectSQLString(s, 0)
    End Function

    Public Shared Function CorrectSQLString(ByVal s As String, ByVal MaxLen As Integer) As String
        Return CorrectSQLString(s, MaxLen, False)
    End Function

    ''' <summary>
    ''' Optionally strips spaces, dots, commas, dashes and underscores first. It then doubles single
    ''' quotes and removes square brackets, and cuts to MaxLen only when MaxLen is positive. For
    ''' example, "O'Neil [x]" becomes "O''Neil x".
    ''' </summary>
    Public Shared Function CorrectSQLString(ByVal s As String, ByVal MaxLen As Integer, ByVal ExtractUnsupportedChars As Boolean) As String
        If s Is Nothing Then Return ""
        If s.Length = 0 Then Return s
        If ExtractUnsupportedChars Then s = Replace(Replace(Replace(Replace(Replace(s, " ", ""), ".", ""), ",", ""), "-", ""), "_", "")

        CorrectSQLString = Replace(Replace(Replace(s, "'", "''"), "[", ""), "]", "")
        If CorrectSQLString.Length > MaxLen And MaxLen > 0 Then CorrectSQLString = Left(CorrectSQLString, MaxLen)
    End Function

    ''' <summary>
    ''' Removes the same seven characters that cConvertFindField removes in SQL, so search text and
    ''' column text compare in the same form.
    ''' </summary>
    Public Shared Function cConvertFindableString(ByVal Str As String) As String
        cConvertFindableString = Replace(Replace(Replace(Replace(Replace(Replace(Replace(Str, " ", ""), ".", ""), ",", ""), "-", ""), "_", ""), "[", ""), "]", "")
    End Function

    ''' <summary>
    ''' Field goes into the SQL expression as it stands, so it must already be a valid column or
    ''' expression.
    ''' </summary>
    Public Shared Function cConvertFindField(ByVal Field As String) As String
        cConvertFindField = "Replace(Replace(Replace(Replace(Replace(Replace(Replace(" & Field & ", ' ', ''), '.', ''), ',', ''), '-', ''), '_', ''),'[',''),']','')"
    End Function

    ''' <summary>
    ''' DBNull gives Nothing, and any value CDate cannot convert also gives Nothing instead of
    ''' throwing.
    ''' </summary>
    Public Shared Function cDateTimeN(ByVal d As Object) As DateTime?
        Try
            If d Is DBNull.Value Then Return Nothing
            Return CDate(d)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

End Class
