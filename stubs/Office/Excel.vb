' Stand-in for Microsoft Excel automation (Microsoft.Office.Interop.Excel), as 045's bank
' statement import calls it: an invisible application opens an Excel XML spreadsheet
' (SpreadsheetML, Workbooks.OpenXML); the active sheet is the first worksheet, whose cells are
' read by row and column. Only the members the parts call.
Namespace Microsoft.Office.Interop.Excel
    Public Class Application
        Public Property Visible As Boolean
        Public ReadOnly Property Workbooks As New Workbooks
        Public Sub Quit()
        End Sub
    End Class

    Public Class Workbooks
        ''' <summary>Opens an Excel XML spreadsheet (SpreadsheetML 2003).</summary>
        Public Function OpenXML(ByVal Filename As String) As Workbook
            Return New Workbook(XDocument.Load(Filename))
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly iSheets As New List(Of Worksheet)
        Friend Sub New(ByVal Doc As XDocument)
            Dim ss As XNamespace = "urn:schemas-microsoft-com:office:spreadsheet"
            For Each ws As XElement In Doc.Root.Elements(ss + "Worksheet")
                iSheets.Add(New Worksheet(ws, ss))
            Next
        End Sub
        ''' <summary>The first worksheet (an empty one when the file holds none).</summary>
        Public ReadOnly Property ActiveSheet As Worksheet
            Get
                If iSheets.Count = 0 Then Return New Worksheet(Nothing, Nothing)
                Return iSheets(0)
            End Get
        End Property
        Public Sub Close()
        End Sub
    End Class

    Public Class Worksheet
        Private ReadOnly iCells As New Dictionary(Of String, Object)
        Private iRows As Integer
        ''' <summary>Cells come from Table/Row/Cell/Data; ss:Index on a row or cell skips ahead.</summary>
        Friend Sub New(ByVal ws As XElement, ByVal ss As XNamespace)
            If ws Is Nothing Then Exit Sub
            Dim r As Integer = 0
            For Each row As XElement In ws.Descendants(ss + "Row")
                Dim ri As String = CStr(row.Attribute(ss + "Index"))
                r = If(ri Is Nothing, r + 1, CInt(ri))
                Dim c As Integer = 0
                For Each cell As XElement In row.Elements(ss + "Cell")
                    Dim ci As String = CStr(cell.Attribute(ss + "Index"))
                    c = If(ci Is Nothing, c + 1, CInt(ci))
                    Dim d As XElement = cell.Element(ss + "Data")
                    If d IsNot Nothing Then iCells(r & "," & c) = d.Value
                Next
                iRows = r
            Next
        End Sub
        Public ReadOnly Property Cells As Range
            Get
                Return New Range(Me, 0, 0)
            End Get
        End Property
        ''' <summary>The rows in use: up to the last row of the sheet.</summary>
        Public ReadOnly Property Rows As Range
            Get
                Return New Range(Me, -1, 0)
            End Get
        End Property
        Friend ReadOnly Property UsedRows As Integer
            Get
                Return iRows
            End Get
        End Property
        Friend Function Hodnota(ByVal Row As Integer, ByVal Col As Integer) As Object
            Dim v As Object = Nothing
            If iCells.TryGetValue(Row & "," & Col, v) Then Return v
            Return ""
        End Function
    End Class

    Public Class Range
        Private ReadOnly iSheet As Worksheet
        Private ReadOnly iRow, iCol As Integer
        Friend Sub New(ByVal Sheet As Worksheet, ByVal Row As Integer, ByVal Col As Integer)
            iSheet = Sheet : iRow = Row : iCol = Col
        End Sub
        Default Public ReadOnly Property Item(ByVal Row As Object, ByVal Col As Object) As Range
            Get
                Return New Range(iSheet, CInt(Row), CInt(Col))
            End Get
        End Property
        ''' <summary>The cell's text ("" for an empty cell).</summary>
        Public ReadOnly Property Value As Object
            Get
                Return iSheet.Hodnota(iRow, iCol)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return If(iRow = -1, iSheet.UsedRows, 1)
            End Get
        End Property
    End Class
End Namespace
