' A user control that opens a supplier data file and exposes its rows as a DataTableReader. Excel,
' Access and dBase files go through a Jet OLE DB connection, while semicolon- or tab-delimited
' text files are parsed by hand. SelectDataFile records the file, opens the connection and fills
' cbo_Databaze with table names. Choosing an entry runs cbo_Databaze_ValueChanged, which builds
' the column list, counts the rows, loads them into rd and raises PopulateColumns. Reopen re-runs
' the stored command, and Close, ClearData and Dispose release cn, cm and rd.
Imports Core.NETCore.UI
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports System.Linq

Public Class ctlDataSourceDodavatele

    Private cn As OleDbConnection, cm As OleDbCommand
    Private rd As DataTableReader

    ''' <summary>
    ''' iFile holds the full path passed to SelectDataFile, and iDatabaseName holds the DataValue of
    ''' the last combo entry that loaded successfully.
    ''' </summary>
    Private iFile As String = "", iDatabaseName As String = ""
    Private iImportType As ImportType = ImportType.Excel2003
    ''' <summary>
    ''' When False, ValueChanged skips both the cursor switching and the error reporting.
    ''' </summary>
    Private iFireFormsEvents As Boolean = True
    ''' <summary>
    ''' The Collection holds column names, each keyed by itself, in source column order.
    ''' </summary>
    Public Event PopulateColumns(ByVal Cols As Collection)
    Private iDataRowsCount As Integer = 0

    Public Sub New()
        ImportFileType = ImportType.Excel2003
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' This auto-property is independent of iImportType, which SelectDataFile sets and ImportTyp
    ''' returns.
    ''' </summary>
    Public Property ImportFileType As ImportType

    Public ReadOnly Property File() As String
        Get
            Return iFile
        End Get
    End Property

    Public ReadOnly Property DatabaseName() As String
        Get
            Return iDatabaseName
        End Get
    End Property

    Public ReadOnly Property ImportTyp() As ImportType
        Get
            Return iImportType
        End Get
    End Property

    ''' <summary>
    ''' Close releases the connection and reader and empties the combo; the fields below are then
    ''' reset, but ImportFileType is left unchanged.
    ''' </summary>
    Public Sub Clear()
        Close()
        iImportType = ImportType.Excel2003
        iFile = ""
        iDatabaseName = ""
    End Sub

    Public Sub SelectDataFile(ByVal FileType As String, ByVal FileName As String)

        ' This is assigned before the Try, so the new path is kept even if opening the file fails.
        iFile = FileName

        Try
            Dim Prov As String = ""

            ' An unrecognised FileType leaves iImportType at its previous value and Prov empty.
            Select Case FileType
                Case "Excel2007"
                    iImportType = ImportType.Excel2007
                    ' HDR=Yes makes the first sheet row the column names; IMEX=1 reads mixed-type
                    ' columns as text.
                    Prov = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FileName & ";Extended Properties='Excel 8.0;HDR=Yes;IMEX=1'"
                Case "Excel2003"
                    iImportType = ImportType.Excel2003
                    Prov = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FileName & ";Extended Properties='Excel 8.0;HDR=Yes;IMEX=1'"
                Case "Access"
                    iImportType = ImportType.Access
                    ' Any single quote in the resulting string, including one in the file name,
                    ' becomes a double quote.
                    Prov = Replace("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & FileName & " ", "'", """")
                Case "Dbase"
                    iImportType = ImportType.Dbase
                    ' For dBase the data source is the folder, and each table file in it is listed
                    ' as a table.
                    Prov = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & System.IO.Path.GetDirectoryName(FileName) & ";Extended Properties=dBASE IV;"
                ' Delimited text types open no connection; the file is read later in ValueChanged.
                Case "CSVSemiColonDelimiter"
                    iImportType = ImportType.CSVSemiColonDelimiter
                Case "CSVSemiColonEquateDelimiter"
                    iImportType = ImportType.CSVSemiColonEquateDelimiter
                Case "CSVTabDelimiter"
                    iImportType = ImportType.CSVTabDelimiter
            End Select

            Select Case iImportType
                Case ImportType.Excel2007, ImportType.Excel2003, ImportType.Access, ImportType.Dbase
                    cn = New OleDbConnection(Prov)
                    cn.Open()
            End Select

            cbo_Databaze.Items.Clear()

            Select Case iImportType
                Case ImportType.Excel2007, ImportType.Excel2003, ImportType.Access, ImportType.Dbase

                    Dim dt As DataTable = cn.GetSchema("Tables")
                    For Each row As DataRow In dt.Rows
                        ' DataValue keeps the raw table name for queries, while the displayed text
                        ' drops "$": the Excel sheet "Sheet1$" is shown as "Sheet1".
                        cbo_Databaze.Items.Add(row("TABLE_NAME").ToString(), Replace(row("TABLE_NAME").ToString(), "$", ""))
                    Next
                Case ImportType.CSVSemiColonDelimiter, ImportType.CSVTabDelimiter, ImportType.CSVSemiColonEquateDelimiter
                    cbo_Databaze.Items.Add(System.IO.Path.GetFileName(FileName), System.IO.Path.GetFileName(FileName))
            End Select

            If ((cbo_Databaze.Items.Count > 0)) Then
                ' Selecting the first entry should raise ValueChanged, which loads the columns and
                ' rows.
                cbo_Databaze.SelectedIndex = 0
            End If

        Catch ex As Exception
            ' Errors are reported here and not rethrown, so the combo may be left empty.
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        End Try

    End Sub

    Public Enum ImportType
        Excel2007 = 1
        Excel2003 = 2
        Access = 3
        Dbase = 4
        CSVSemiColonDelimiter = 5
        CSVSemiColonEquateDelimiter = 10
        CSVTabDelimiter = 6
    End Enum

    Private Sub cbo_Databaze_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_Databaze.ValueChanged

        If iFireFormsEvents Then
            ' DoEvents before and after the cursor change lets the wait cursor paint before the
            ' load blocks the UI.
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
            Application.DoEvents()
        End If

        Try

            Dim Cols As New Collection

            Dim Delimiter As String = ""
            Select Case iImportType
                Case ImportType.CSVSemiColonDelimiter, ImportType.CSVTabDelimiter, ImportType.CSVSemiColonEquateDelimiter
                    ' Both semicolon types split on ";"; the ";=" clean-up below runs for every
                    ' delimited type.
                    Select Case iImportType
                        Case ImportType.CSVSemiColonDelimiter
                            Delimiter = ";"
                        Case ImportType.CSVSemiColonEquateDelimiter
                            Delimiter = ";"
                        Case ImportType.CSVTabDelimiter
                            Delimiter = vbTab
                    End Select

                    Dim strmFile As System.IO.StreamReader
                    strmFile = System.IO.File.OpenText(iFile)
                    Try

                    Dim ds As New DataSet()

                    ds.Tables.Add("Import")

                    Dim ColsValue() As String
                    ' The first line supplies the headings. CType keeps only the first character
                    ' of the delimiter. On an empty file ReadLine returns Nothing, and Split then
                    ' throws into the outer Catch.
                    ColsValue = strmFile.ReadLine.Split(CType(Delimiter, Char))

                    Dim iCol As Integer = 0

                    Dim NeznamyNazov As Integer = 1
                    Dim SameName As Integer = 1

                    For iCol = 0 To ColsValue.Length - 1

                        Dim Text2 As String = ""
                        Dim TreePart As Char() = ColsValue(iCol).ToString.ToCharArray

                        For Each TreePartValue As Char In TreePart
                            ' Each character that is not a letter, digit or separator becomes "_":
                            ' "Cena (Kč)" becomes "Cena _Kč_".
                            If Char.IsLetterOrDigit(TreePartValue) Or Char.IsNumber(TreePartValue) Or Char.IsSeparator(TreePartValue) Then
                                Text2 = Text2 & TreePartValue
                            Else
                                Text2 = Text2 & "_"
                            End If
                        Next

                        ColsValue(iCol) = Text2

                        ' Blank headings are numbered in order: Beznazvu_1, Beznazvu_2, and so on.
                        If Trim(ColsValue(iCol).ToString() & "") = "" Then
                            Cols.Add("Beznazvu_" & NeznamyNazov.ToString, "Beznazvu_" & NeznamyNazov.ToString)
                            NeznamyNazov = NeznamyNazov + 1
                        ElseIf Not Cols.Contains(Trim(ColsValue(iCol) & "")) Then
                            Dim iName As String = ColsValue(iCol).ToString()
                            Cols.Add(iName, iName)
                        Else
                            Dim iName As String = ColsValue(iCol).ToString() & SameName.ToString()
                            Cols.Add(iName, iName)
                            SameName = SameName + 1
                        End If

                    Next

                    Dim iCol2 As Integer = 1
                    ' The VB Collection is 1-based, so columns are added in heading order.
                    For iCol2 = 1 To Cols.Count
                        ds.Tables("Import").Columns.Add(Cols(iCol2).ToString())
                    Next

                    Do While (Not strmFile.EndOfStream)
                        ' "a;=b" becomes "a;b" before splitting. A row with fewer fields leaves
                        ' its trailing columns null, and a row with more fields than columns makes
                        ' Rows.Add throw.
                        Dim Res2 As String = Replace(strmFile.ReadLine(), ";=", ";").ToString()
                        Dim ColsValues() As String
                        ColsValues = Res2.Split(CType(Delimiter, Char))

                        ds.Tables("Import").Rows.Add(CType(ColsValues, Object()))
                    Loop

                    iDataRowsCount = ds.Tables("Import").Rows.Count

                    Dim rd As New DataTableReader(ds.Tables(0))
                    ' The field, not the local, is what Data and DataReadable see.
                    Me.rd = New DataTableReader(ds.Tables("Import"))
                    Finally
                        ' The stream is closed even when parsing throws.
                        strmFile.Close()
                    End Try

                Case Else
                    ' The third restriction is the table name, so only columns of the selected
                    ' table are returned.
                    For Each Col As DataRow In cn.GetSchema("Columns", (New String() {Nothing, Nothing, cbo_Databaze.SelectedItem.DataValue, Nothing})).Rows
                        Cols.Add(Col("COLUMN_NAME").ToString(), Col("COLUMN_NAME").ToString())
                    Next

                    ' The row count comes from a separate query, with the table name bracketed so
                    ' that names with spaces or "$" work.
                    Dim cmCount As OleDbCommand = New OleDbCommand("SELECT count(*) as cid FROM [" & cbo_Databaze.SelectedItem.DataValue & "]", cn)

                    ' Appending "" and using Val turns a Nothing or DBNull result into 0.
                    iDataRowsCount = CInt(Val(cmCount.ExecuteScalar() & ""))

                    cmCount = Nothing

                    ' cm is kept in the field so that Reopen can run the same query again.
                    cm = New OleDbCommand("SELECT * FROM [" & cbo_Databaze.SelectedItem.DataValue & "]", cn)

                    Dim dt = New DataTable()
                    ' The whole table is buffered in memory, so rd reads from the DataTable and
                    ' not from the open connection.
                    dt.Load(cm.ExecuteReader())
                    rd = New DataTableReader(dt)
            End Select

            ' This is reached only after a successful load, so a failed selection keeps the
            ' previous name.
            iDatabaseName = cbo_Databaze.SelectedItem.DataValue
            RaiseEvent PopulateColumns(Cols)

        Catch ex As Exception
            ' With iFireFormsEvents False, the failure is swallowed silently.
            If iFireFormsEvents Then
                ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
            End If
        Finally
            If iFireFormsEvents Then
                Application.DoEvents()
                Me.Cursor = Cursors.Default
                Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
                Application.DoEvents()
            End If

        End Try
    End Sub

    ''' <summary>
    ''' The Info button on the combo is disabled until it is re-enabled elsewhere.
    ''' </summary>
    Public Sub Close()
        ClearData()
        cbo_Databaze.Items.Clear()
        cbo_Databaze.ButtonsRight("Info").Enabled = False
    End Sub

    ''' <summary>
    ''' Only OLE DB sources are re-queried, which gives a fresh reader positioned before the first
    ''' row; a delimited source keeps its current reader. Both rd and cm must already be set by a
    ''' load.
    ''' </summary>
    Public Sub Reopen()

        Select Case iImportType
            Case ImportType.Excel2007, ImportType.Excel2003, ImportType.Access, ImportType.Dbase
                If Not Me.rd.IsClosed Then
                    Me.rd.Close()
                End If
                Dim dt = New DataTable()
                dt.Load(Me.cm.ExecuteReader())
                rd = New DataTableReader(dt)
        End Select
    End Sub

    Public ReadOnly Property DataRowsCount As Integer
        Get
            ' This value comes from the last load; Reopen does not recount.
            DataRowsCount = iDataRowsCount
        End Get
    End Property

    Public ReadOnly Property Data As DataTableReader
        Get
            Data = Me.rd
        End Get
    End Property

    ''' <summary>
    ''' Returns False before any load, and after Close or Dispose has closed the reader.
    ''' </summary>
    Public ReadOnly Property DataReadable As Boolean
        Get
            If Me.rd Is Nothing Then
                Return False
            ElseIf Me.rd.IsClosed Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

    Private Sub ctlDataSource_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Disposed
        ClearData()
    End Sub

    ''' <summary>
    ''' The objects are closed or disposed but the fields keep their references, so DataReadable
    ''' reports the closed reader as unreadable.
    ''' </summary>
    Private Sub ClearData()

        If Not Me.cn Is Nothing Then
            Me.cn.Close()
            Me.cn.Dispose()
        End If

        If Not Me.cm Is Nothing Then
            Me.cm.Dispose()
        End If

        If Not Me.rd Is Nothing Then
            Me.rd.Close()
        End If

    End Sub


End Class
