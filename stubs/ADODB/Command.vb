' Stand-in for ADODB.Command, ADODB.Parameters and ADODB.Parameter: a statement with positional
' "?" parameters that Recordset.Open runs. The "?" marks become SqlClient parameters @p0, @p1 ...
' in the order the parameters were appended.
Public Class Command

    Public Property ActiveConnection As Connection
    Public Property CommandText As String = ""
    Public ReadOnly Property Parameters As New Parameters

    Public Function CreateParameter(Optional ByVal Name As String = "", Optional ByVal Type As DataTypeEnum = DataTypeEnum.adVarWChar, Optional ByVal Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput, Optional ByVal Size As Integer = 0, Optional ByVal Value As Object = Nothing) As Parameter
        Return New Parameter With {.Name = Name, .Type = Type, .Direction = Direction, .Size = Size, .Value = Value}
    End Function

    ''' <summary>The SqlClient command for this statement, on the given connection.</summary>
    Friend Function CreateSqlCommand(ByVal Con As Connection) As SqlCommand
        Dim text As New Text.StringBuilder
        Dim n As Integer = 0
        Dim quote As Char = Nothing
        For Each ch As Char In CommandText
            If quote <> Nothing Then
                If ch = quote Then quote = Nothing
                text.Append(ch)
            ElseIf ch = "'"c OrElse ch = """"c Then
                quote = ch : text.Append(ch)
            ElseIf ch = "["c Then
                quote = "]"c : text.Append(ch)
            ElseIf ch = "?"c Then
                text.Append("@p" & n) : n += 1
            Else
                text.Append(ch)
            End If
        Next
        Dim cmd As SqlCommand = Con.CreateSqlCommand(text.ToString)
        For i As Integer = 0 To Parameters.Count - 1
            Dim p As Parameter = Parameters(i)
            ' Each parameter is sent as NVarChar of its Size, whatever its Type and Direction say;
            ' real ADO binds a parameter with the Type given to CreateParameter.
            Dim sp As SqlParameter = cmd.Parameters.Add("@p" & i, SqlDbType.NVarChar, p.Size)
            sp.Value = If(p.Value, DBNull.Value)
        Next
        Return cmd
    End Function

End Class

Public Class Parameters
    Private ReadOnly iItems As New List(Of Parameter)

    Public Sub Append(ByVal Item As Parameter)
        iItems.Add(Item)
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return iItems.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Integer) As Parameter
        Get
            Return iItems(Index)
        End Get
    End Property
End Class

Public Class Parameter
    Public Property Name As String
    Public Property Type As DataTypeEnum
    Public Property Direction As ParameterDirectionEnum
    Public Property Size As Integer
    Public Property Value As Object
End Class
