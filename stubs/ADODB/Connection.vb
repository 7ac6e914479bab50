' Stand-in for ADODB.Connection (ADO over the SQLOLEDB provider). Open takes the SQLOLEDB
' connection string that the parts build ("Provider=SQLOLEDB.1;Data Source=..;Initial Catalog=..;
' User ID=..;Password=.."), drops the provider and the keywords that only SQLOLEDB knows, and opens
' one System.Data.SqlClient connection to the same database; the recordsets and commands that
' name this connection run on it.
Public Class Connection

    Private iSql As SqlConnection
    Private Const MaxSeconds As Integer = Integer.MaxValue \ 1000

    ''' <summary>Seconds that Open waits for the server.</summary>
    Public Property ConnectionTimeout As Integer = 15

    ''' <summary>Seconds that each statement on this connection may run.</summary>
    Public Property CommandTimeout As Integer = 30

    ''' <summary>
    ''' Opens the connection. A user name or password given here replaces the one in the string.
    ''' </summary>
    Public Sub Open(Optional ByVal ConnectionString As String = "", Optional ByVal UserID As String = "", Optional ByVal Password As String = "", Optional ByVal Options As Integer = -1)
        Close()
        iSql = New SqlConnection(ToSqlClient(ConnectionString, UserID, Password))
        iSql.Open()
    End Sub

    ''' <summary>adStateOpen (1) while the connection is open, adStateClosed (0) otherwise.</summary>
    Public ReadOnly Property State As ObjectStateEnum
        Get
            Return If(iSql IsNot Nothing AndAlso iSql.State = ConnectionState.Open, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
        End Get
    End Property

    Public Sub Close()
        If iSql IsNot Nothing Then
            iSql.Dispose()
            iSql = Nothing
        End If
    End Sub

    ''' <summary>
    ''' SQLOLEDB connection string to a SqlClient one: Data Source, Initial Catalog, User ID,
    ''' Password, Application Name, Workstation ID, Packet Size, Pooling ... are the same words in
    ''' both; Provider and the words SqlClient does not know are left out.
    ''' </summary>
    Private Function ToSqlClient(ByVal OleDbString As String, ByVal UserID As String, ByVal Password As String) As String
        Dim src As New Common.DbConnectionStringBuilder With {.ConnectionString = OleDbString}
        Dim sb As New SqlConnectionStringBuilder
        For Each key As String In src.Keys
            If String.Equals(key, "Provider", StringComparison.OrdinalIgnoreCase) Then Continue For
            Try
                sb(key) = src(key)
            Catch ex As ArgumentException
                ' Auto Translate, Use Procedure for Prepare, Tag with column collation ... (SQLOLEDB only)
            End Try
        Next
        If Not String.IsNullOrEmpty(UserID) Then sb.UserID = UserID
        If Not String.IsNullOrEmpty(Password) Then sb.Password = Password
        ' SqlClient waits in milliseconds held in an Integer: 047's 5000000 seconds would overflow.
        sb.ConnectTimeout = Math.Min(ConnectionTimeout, MaxSeconds)
        Return sb.ConnectionString
    End Function

    ''' <summary>A SqlClient command on this connection, with its timeout.</summary>
    Friend Function CreateSqlCommand(ByVal Text As String) As SqlCommand
        If iSql Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
        Return New SqlCommand(Text, iSql) With {.CommandTimeout = Math.Min(CommandTimeout, MaxSeconds)}
    End Function

End Class
