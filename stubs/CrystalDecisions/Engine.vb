' Stand-in for the Crystal Reports engine (CrystalDecisions.CrystalReports.Engine). A report is a
' file of this stand-in's own form, not a Crystal .rpt:
'   <Report Title="..."><Table Name="Print_PrejimaciProtokol" Database="optional" />
'   <Table Name="SKLAD_Karty" Link="{SKLAD_Karty.ID_Produkt} = {Print_PrejimaciProtokol.ID_Produkt}" />
'   <Text Name="Kod_Cizi">text</Text><Parameter Name="PartnerID" /></Report>
' Its rows are those of its first table, each further table joined by its Link (a formula; a table
' without one joins every row), read with the first table's logon through SqlClient and narrowed by
' the record selection formula, or the rows given to SetDataSource. Of Crystal's formula language
' the stand-in reads {Table.Field}, {?Parameter}, "text", Date("text in the current culture"),
' DateTime(y, m, d, h, mi, s), x in A to B, and/or, comparisons and year/month/day. Nothing is laid
' out: the viewer shows the rows as a plain table.
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportObject
        Public Property Name As String
    End Class

    Public Class TextObject
        Inherits ReportObject
        Public Property Text As String = ""
    End Class

    ''' <summary>The report's objects by name; a name that the report lacks throws, as callers expect.</summary>
    Public Class ReportObjects
        Inherits List(Of ReportObject)
        Default Public Overloads ReadOnly Property Item(ByVal Name As String) As ReportObject
            Get
                Dim o = Find(Function(x) String.Equals(x.Name, Name, StringComparison.OrdinalIgnoreCase))
                If o Is Nothing Then Throw New ArgumentException("Objekt '" & Name & "' v sestavě není.")
                Return o
            End Get
        End Property
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property ReportObjects As New ReportObjects
    End Class

    Public Class Table
        Public Property Name As String
        ''' <summary>How a further table joins the report's tables, in the formula language.</summary>
        Public Property Link As String = ""
        Public ReadOnly Property LogOnInfo As New TableLogOnInfo
        ''' <summary>Takes the logon's server, database and account; an empty one keeps the table's own.</summary>
        Public Sub ApplyLogOnInfo(ByVal Info As TableLogOnInfo)
            With LogOnInfo.ConnectionInfo
                If Info.ConnectionInfo.ServerName <> "" Then .ServerName = Info.ConnectionInfo.ServerName
                If Info.ConnectionInfo.DatabaseName <> "" Then .DatabaseName = Info.ConnectionInfo.DatabaseName
                If Info.ConnectionInfo.UserID <> "" Then .UserID = Info.ConnectionInfo.UserID
                If Info.ConnectionInfo.Password <> "" Then .Password = Info.ConnectionInfo.Password
            End With
        End Sub
    End Class

    Public Class Tables
        Inherits List(Of Table)
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class ReportDocument
        Implements IDisposable
        Public ReadOnly Property ReportDefinition As New ReportDefinition
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property ParameterFields As New ParameterFields
        Public Property RecordSelectionFormula As String = ""
        Public Property Title As String = ""
        Public Property FileName As String = ""
        Private Source As DataTable

        ''' <summary>Reads a report file of this stand-in's form.</summary>
        Public Sub Load(ByVal FileName As String)
            Dim x = XElement.Load(FileName)
            Me.FileName = FileName
            Title = CStr(x.Attribute("Title"))
            For Each t In x.Elements("Table")
                Dim tb As New Table With {.Name = CStr(t.Attribute("Name")), .Link = If(CStr(t.Attribute("Link")), "")}
                tb.LogOnInfo.ConnectionInfo.DatabaseName = If(CStr(t.Attribute("Database")), "")
                Database.Tables.Add(tb)
            Next
            For Each t In x.Elements("Text")
                ReportDefinition.ReportObjects.Add(New TextObject With {.Name = CStr(t.Attribute("Name")), .Text = t.Value})
            Next
            For Each p In x.Elements("Parameter")
                ParameterFields.Add(New ParameterField With {.Name = CStr(p.Attribute("Name"))})
            Next
        End Sub

        Public Sub SetDataSource(ByVal Data As DataTable)
            Source = Data
        End Sub

        ''' <summary>The rows that the report shows.</summary>
        Public Function GetData() As DataTable
            If Source IsNot Nothing Then Return Source
            Dim Result As New DataTable(Title)
            If Database.Tables.Count = 0 Then Return Result
            Dim t = Database.Tables(0)
            Dim cs As New SqlConnectionStringBuilder With {.DataSource = t.LogOnInfo.ConnectionInfo.ServerName, .UserID = t.LogOnInfo.ConnectionInfo.UserID, .Password = t.LogOnInfo.ConnectionInfo.Password}
            If t.LogOnInfo.ConnectionInfo.DatabaseName <> "" Then cs.InitialCatalog = t.LogOnInfo.ConnectionInfo.DatabaseName
            Using cn As New SqlConnection(cs.ConnectionString)
                Dim cm As New SqlCommand("SELECT * FROM " & t.Name, cn)
                For Each j In Database.Tables.Skip(1)
                    cm.CommandText &= If(j.Link = "", " CROSS JOIN " & j.Name, " JOIN " & j.Name & " ON " & Formula(j.Link, cm))
                Next
                Dim Where = Formula(RecordSelectionFormula, cm)
                If Where <> "" Then cm.CommandText &= " WHERE " & Where
                cn.Open()
                Using da As New SqlDataAdapter(cm)
                    da.Fill(Result)
                End Using
            End Using
            Return Result
        End Function

        ''' <summary>
        ''' A formula as SQL: {T.F} a column; {?P}, "text", Date("text") and DateTime(y, m, d, h, mi, s)
        ''' parameters of the command; x in A to B x BETWEEN A AND B.
        ''' </summary>
        Private Function Formula(ByVal Text As String, ByVal cm As SqlCommand) As String
            Dim s = Regex.Replace(Text & "", "\{\?([^}]+)\}|\bDate\(""([^""]*)""\)|\bDateTime\(([\d\s,]+)\)|""([^""]*)""",
                Function(m)
                    Dim v As Object = m.Groups(4).Value
                    If m.Groups(1).Success Then
                        Dim p = ParameterFields.Find(Function(x) x.Name = m.Groups(1).Value)
                        v = If(p IsNot Nothing AndAlso p.CurrentValues.Count > 0, p.CurrentValues(0), DBNull.Value)
                    ElseIf m.Groups(2).Success Then
                        v = Date.Parse(m.Groups(2).Value).Date
                    ElseIf m.Groups(3).Success Then
                        Dim d = m.Groups(3).Value.Split(","c).Select(Function(x) CInt(x)).ToArray
                        v = New Date(d(0), d(1), d(2), d(3), d(4), d(5))
                    End If
                    Dim n = "@p" & cm.Parameters.Count
                    cm.Parameters.AddWithValue(n, v)
                    Return n
                End Function)
            s = Regex.Replace(s, "\s+in\s+(\S+)\s+to\s+", " BETWEEN $1 AND ", RegexOptions.IgnoreCase)
            Return Regex.Replace(s, "\{([^}]+)\}", "$1")
        End Function

        ''' <summary>Writes the title, the texts, the parameters and the rows (tab between columns).</summary>
        Public Sub ExportToDisk(ByVal FileName As String)
            Dim Data = GetData()
            Using w As New IO.StreamWriter(FileName, False, Text.Encoding.UTF8)
                w.WriteLine(Title)
                For Each o In ReportDefinition.ReportObjects.OfType(Of TextObject)
                    w.WriteLine(o.Name & ": " & o.Text)
                Next
                For Each p In ParameterFields
                    w.WriteLine(p.Name & " = " & String.Join(", ", p.CurrentValues))
                Next
                w.WriteLine(String.Join(vbTab, Data.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                For Each r As DataRow In Data.Rows
                    w.WriteLine(String.Join(vbTab, r.ItemArray.Select(Function(v) v.ToString)))
                Next
            End Using
        End Sub

        Public Sub Close()
            Source = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

End Namespace
