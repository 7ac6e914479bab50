' Stand-in for ADODB.Recordset. Open runs the statement through SqlClient on the given Connection
' and holds the rows it returns; a statement that returns none (UPDATE, DELETE, EXEC ...) leaves
' the recordset closed. Fields of an updatable recordset (any lock other than adLockReadOnly) are
' written back by Update, or on MoveNext, as a parameterised UPDATE of the one table that the
' SELECT names after FROM, keyed on that table's primary key (INFORMATION_SCHEMA), or else on its
' ID column.
Imports System.Text.RegularExpressions

Public Class Recordset

    Private iCon As Connection
    Private iSource As String
    Private iCursorType As CursorTypeEnum
    Private iLockType As LockTypeEnum
    Private iFields As Fields
    Private iRows As New List(Of Object())
    Private iTypes As Type()
    Private iPos As Integer
    ' Values set on the current row and not yet written: column index -> value.
    Private ReadOnly iChanged As New Dictionary(Of Integer, Object)

    Public Sub Open(ByVal Source As Object, Optional ByVal ActiveConnection As Object = Nothing, Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenForwardOnly, Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockReadOnly, Optional ByVal Options As Integer = -1)
        If iFields IsNot Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is open.")
        Dim cmd As SqlCommand
        If TypeOf Source Is Command Then
            Dim c As Command = DirectCast(Source, Command)
            iCon = If(TryCast(ActiveConnection, Connection), c.ActiveConnection)
            iSource = c.CommandText
            cmd = c.CreateSqlCommand(iCon)
        Else
            iCon = TryCast(ActiveConnection, Connection)
            If iCon Is Nothing Then Throw New ArgumentException("ActiveConnection must be an open ADODB.Connection.")
            iSource = CStr(Source)
            cmd = iCon.CreateSqlCommand(iSource)
        End If
        iCursorType = CursorType
        iLockType = LockType
        iRows.Clear()
        iChanged.Clear()
        Using cmd
            Using rd As SqlDataReader = cmd.ExecuteReader()
                ' The first result that has columns; statements before it return none.
                Do While rd.FieldCount = 0
                    If Not rd.NextResult() Then Return
                Loop
                Dim names(rd.FieldCount - 1) As String
                ReDim iTypes(rd.FieldCount - 1)
                For i As Integer = 0 To rd.FieldCount - 1
                    names(i) = rd.GetName(i)
                    iTypes(i) = rd.GetFieldType(i)
                Next
                While rd.Read()
                    Dim values(rd.FieldCount - 1) As Object
                    rd.GetValues(values)
                    iRows.Add(values)
                End While
                iFields = New Fields(Me, names)
            End Using
        End Using
        iPos = 0
    End Sub

    Public Sub Close()
        iFields = Nothing
        iRows.Clear()
        iChanged.Clear()
    End Sub

    Public ReadOnly Property EOF As Boolean
        Get
            CheckOpen()
            Return iPos >= iRows.Count
        End Get
    End Property

    ''' <summary>Row count; -1 for a forward-only cursor.</summary>
    Public ReadOnly Property RecordCount As Integer
        Get
            CheckOpen()
            Return If(iCursorType = CursorTypeEnum.adOpenForwardOnly, -1, iRows.Count)
        End Get
    End Property

    ''' <summary>1-based number of the current row; -1 off the rows.</summary>
    Public ReadOnly Property AbsolutePosition As Integer
        Get
            CheckOpen()
            Return If(iPos < iRows.Count, iPos + 1, -1)
        End Get
    End Property

    Public ReadOnly Property State As ObjectStateEnum
        Get
            Return If(iFields Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
        End Get
    End Property

    Public ReadOnly Property EditMode As EditModeEnum
        Get
            CheckOpen()
            Return If(iChanged.Count = 0, EditModeEnum.adEditNone, EditModeEnum.adEditInProgress)
        End Get
    End Property

    ''' <summary>Drops the values set on the current row and not yet written.</summary>
    Public Sub CancelUpdate()
        CheckOpen()
        iChanged.Clear()
    End Sub

    Public ReadOnly Property Fields As Fields
        Get
            CheckOpen()
            Return iFields
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Object) As Field
        Get
            Return Fields(Index)
        End Get
    End Property

    Public Sub MoveNext()
        If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
        Update()
        iPos += 1
    End Sub

    ''' <summary>Writes the values set on the current row to its table.</summary>
    Public Sub Update()
        CheckOpen()
        If iChanged.Count = 0 Then Return
        If iLockType = LockTypeEnum.adLockReadOnly Then Throw New InvalidOperationException("The recordset is read-only.")
        Dim row As Object() = CurrentRow()
        Dim table As String = SourceTable()
        Dim keys As List(Of Integer) = KeyColumns(table)
        Using cmd As SqlCommand = iCon.CreateSqlCommand("")
            Dim sql As New Text.StringBuilder("UPDATE " & table & " SET ")
            Dim n As Integer = 0
            For Each c As KeyValuePair(Of Integer, Object) In iChanged
                sql.Append(If(n > 0, ", ", "") & Quote(iFields(c.Key).Name) & " = @p" & n)
                AddParameter(cmd, "@p" & n, c.Value, iTypes(c.Key))
                n += 1
            Next
            For k As Integer = 0 To keys.Count - 1
                sql.Append(If(k = 0, " WHERE ", " AND ") & Quote(iFields(keys(k)).Name) & " = @k" & k)
                AddParameter(cmd, "@k" & k, row(keys(k)), iTypes(keys(k)))
            Next
            cmd.CommandText = sql.ToString
            If cmd.ExecuteNonQuery() = 0 Then Throw New InvalidOperationException("Row cannot be located for updating: " & table)
        End Using
        For Each c As KeyValuePair(Of Integer, Object) In iChanged
            row(c.Key) = c.Value
        Next
        iChanged.Clear()
    End Sub

#Region "Fields of the current row"
    Friend Function GetValue(ByVal Index As Integer) As Object
        Dim v As Object = Nothing
        If iChanged.TryGetValue(Index, v) Then Return v
        Return CurrentRow()(Index)
    End Function

    ''' <summary>Keeps the value, converted to the column's type, until Update.</summary>
    Friend Sub SetValue(ByVal Index As Integer, ByVal Value As Object)
        CurrentRow()
        If TypeOf Value Is Field Then Value = DirectCast(Value, Field).Value
        If Value Is Nothing OrElse TypeOf Value Is DBNull Then
            Value = DBNull.Value
        ElseIf Not iTypes(Index).IsInstanceOfType(Value) Then
            Value = CompilerServices.Conversions.ChangeType(Value, iTypes(Index))
        End If
        iChanged(Index) = Value
    End Sub

    Private Function CurrentRow() As Object()
        CheckOpen()
        If iPos >= iRows.Count Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
        Return iRows(iPos)
    End Function

    Private Sub CheckOpen()
        If iFields Is Nothing Then Throw New InvalidOperationException("Operation is not allowed when the object is closed.")
    End Sub
#End Region

#Region "Write-back"
    ''' <summary>The table named after the first FROM of the statement, as written there.</summary>
    Private Function SourceTable() As String
        Dim m As Match = Regex.Match(iSource, "\bFROM\s+((?:\[[^\]]+\]|[\w#]+)(?:\s*\.\s*(?:\[[^\]]+\]|\w+))*)", RegexOptions.IgnoreCase)
        If Not m.Success Then Throw New InvalidOperationException("No table to update in: " & iSource)
        Return m.Groups(1).Value
    End Function

    ''' <summary>
    ''' Field indexes of the table's primary key, or else of its ID column. Names are compared
    ''' without regard to case, as the server compares them.
    ''' </summary>
    Private Function KeyColumns(ByVal Table As String) As List(Of Integer)
        Dim name As String = Regex.Replace(Table, ".*\.\s*", "").Trim("["c, "]"c)
        Dim keys As New List(Of Integer)
        Using cmd As SqlCommand = iCon.CreateSqlCommand(
                "SELECT k.COLUMN_NAME FROM INFORMATION_SCHEMA.TABLE_CONSTRAINTS t " &
                "JOIN INFORMATION_SCHEMA.KEY_COLUMN_USAGE k ON k.CONSTRAINT_NAME = t.CONSTRAINT_NAME AND k.TABLE_NAME = t.TABLE_NAME " &
                "WHERE t.CONSTRAINT_TYPE = 'PRIMARY KEY' AND LOWER(t.TABLE_NAME) = LOWER(@t)")
            cmd.Parameters.AddWithValue("@t", name)
            Using rd As SqlDataReader = cmd.ExecuteReader()
                While rd.Read()
                    keys.Add(iFields.IndexOf(rd.GetString(0)))
                End While
            End Using
        End Using
        If keys.Count = 0 Then keys.Add(iFields.IndexOf("ID"))
        If keys.Contains(-1) Then Throw New InvalidOperationException("The key of " & Table & " is not among the fields of: " & iSource)
        Return keys
    End Function

    Private Shared Function Quote(ByVal Name As String) As String
        Return "[" & Name.Replace("]", "]]") & "]"
    End Function

    ''' <summary>A parameter that keeps the column's type also when its value is NULL.</summary>
    Private Shared Sub AddParameter(ByVal Cmd As SqlCommand, ByVal Name As String, ByVal Value As Object, ByVal ColumnType As Type)
        Dim p As New SqlParameter(Name, Value)
        If TypeOf Value Is DBNull Then
            Select Case Type.GetTypeCode(ColumnType)
                Case TypeCode.Int32 : p.SqlDbType = SqlDbType.Int
                Case TypeCode.Int64 : p.SqlDbType = SqlDbType.BigInt
                Case TypeCode.Int16 : p.SqlDbType = SqlDbType.SmallInt
                Case TypeCode.Byte : p.SqlDbType = SqlDbType.TinyInt
                Case TypeCode.Boolean : p.SqlDbType = SqlDbType.Bit
                Case TypeCode.Decimal : p.SqlDbType = SqlDbType.Decimal
                Case TypeCode.Double : p.SqlDbType = SqlDbType.Float
                Case TypeCode.Single : p.SqlDbType = SqlDbType.Real
                Case TypeCode.DateTime : p.SqlDbType = SqlDbType.DateTime
                Case TypeCode.String : p.SqlDbType = SqlDbType.NVarChar
                Case Else : If ColumnType Is GetType(Byte()) Then p.SqlDbType = SqlDbType.VarBinary
            End Select
        End If
        Cmd.Parameters.Add(p)
    End Sub
#End Region

End Class
