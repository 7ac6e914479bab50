''' <summary>
''' Wraps one SqlClient.SqlCommand that is created by each constructor, which also sets a 10-second
''' command timeout. Execution methods and the CommandText, Connection, Transaction and
''' CommandTimeout properties pass straight through to that command. The one added behaviour is an
''' ExecuteNonQuery overload that retries failed executions.
''' </summary>
Public Class IxlezaSQLCommand
    ''' <summary>
    ''' The wrapped command that every member forwards to; no member replaces it, so it is never
    ''' Nothing after construction.
    ''' </summary>
    Private _cm As SqlClient.SqlCommand
    Public Sub New()
        _cm = New SqlClient.SqlCommand()
        ' Ten seconds replaces the SqlCommand default; callers can change it through
        ' CommandTimeout.
        _cm.CommandTimeout = 10
    End Sub
    Public Sub New(cmdText As [String])
        _cm = New SqlClient.SqlCommand(cmdText)
        _cm.CommandTimeout = 10
    End Sub
    Public Sub New(cmdText As [String], connection As SqlClient.SqlConnection)
        _cm = New SqlClient.SqlCommand(cmdText, connection)
        _cm.CommandTimeout = 10
    End Sub
    Public Sub New(cmdText As [String], connection As SqlClient.SqlConnection, transaction As SqlClient.SqlTransaction)
        _cm = New SqlClient.SqlCommand(cmdText, connection, transaction)
        _cm.CommandTimeout = 10
    End Sub
    Public Function ExecuteNonQuery() As Integer
        Return _cm.ExecuteNonQuery()
    End Function

    Public Property CommandTimeout() As Integer
        Get
            Return _cm.CommandTimeout
        End Get
        Set(value As Integer)
            _cm.CommandTimeout = value
        End Set
    End Property

    ''' <summary>
    ''' Runs the command up to Attempts + 1 times with no delay, then rethrows the last exception;
    ''' with Attempts = 2, failures move counter 1→2→3, and the third failure finds 3 &gt; 2 and
    ''' throws, while zero or negative allows one try.
    ''' </summary>
    Public Function ExecuteNonQuery(Attempts As Integer) As Integer
        Dim retVal As Integer = -1
        Dim counter As Integer = 1
        Do
            Try
                retVal = _cm.ExecuteNonQuery()
                Exit Do
            Catch ex As Exception
                If counter <= Attempts Then
                    counter = counter + 1
                Else
                    Throw ex
                End If
            End Try
        Loop
        Return retVal
    End Function

    Public Function ExecuteReader() As SqlClient.SqlDataReader
        Return _cm.ExecuteReader()
    End Function
    Public Function ExecuteScalar() As Object
        Return _cm.ExecuteScalar()
    End Function
    Public Property CommandText() As [String]
        Get
            Return _cm.CommandText
        End Get
        Set(value As [String])
            _cm.CommandText = value
        End Set
    End Property
    Public Property Connection() As SqlClient.SqlConnection
        Get
            Return _cm.Connection
        End Get
        Set(value As SqlClient.SqlConnection)
            _cm.Connection = value
        End Set
    End Property
    Public Property Transaction() As SqlClient.SqlTransaction
        Get
            Return _cm.Transaction
        End Get
        Set(value As SqlClient.SqlTransaction)
            _cm.Transaction = value
        End Set
    End Property
    ''' <summary>
    ''' Releases the wrapped command; callers must invoke it explicitly.
    ''' </summary>
    Public Sub Dispose()
        _cm.Dispose()
    End Sub
End Class
