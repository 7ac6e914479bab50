Imports System.ComponentModel
Imports System.IO
Imports System.Text

''' <summary>
''' Výběr zdrojového souboru importu. Vybraný soubor načte do tabulky, ohlásí jeho sloupce
''' (PopulateColumns) a řádky vydává čtečkou Data (Read, Item). Text a CSV (oddělovač ; , nebo
''' tabulátor, první řádek jsou názvy sloupců) a XML čte sám; Excel, DBF a Access přes OLE DB.
''' </summary>
Public Class ctlDataSource
    Inherits System.Windows.Forms.UserControl

    Public Enum ImportType
        CSV = 0
        Excel = 1
        DBF = 2
        Access = 3
        XML = 4
        Contacts = CSV
        CSVfile = CSV
        DBase = DBF
        dBaseIII = DBF
        Excel2007 = Excel
        Excel_DatImport = Excel
        ExcelFile = Excel
        Excell = Excel
        Image = CSV
        IMPORT_EXCELXML = XML
        ImportID_RefWood = CSV
        Inventar = CSV
        Kompakt = CSV
        Manual = CSV
        Others = CSV
        Outlook = CSV
        Partneri = CSV
        Skupiny = CSV
        TxtFiles = CSV
        UcEshop_Importy_ExcelFile = Excel
        Uknown = CSV
        XLS = Excel
    End Enum

    ''' <summary>Soubor je načten; Cols obsahuje názvy jeho sloupců.</summary>
    Public Event PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection)

    Private TxtFile As New Ixleza.Controls.ITextEditor
    Private WithEvents BtnBrowse As New Ixleza.Controls.IStandardButton
    Private Table As DataTable
    Private iData As IDataReader

    Public Sub New()
        MyBase.New()
        TxtFile.Dock = DockStyle.Fill
        TxtFile.ReadOnly = True
        BtnBrowse.Dock = DockStyle.Right
        BtnBrowse.Width = 30
        BtnBrowse.Text = "..."
        Me.Controls.Add(TxtFile)
        Me.Controls.Add(BtnBrowse)
        Me.Size = New Size(400, 21)
    End Sub

#Region "Vlastnosti"
    Public Property ImportFileType As ImportType = ImportType.CSV

    ''' <summary>Úplná cesta k vybranému souboru.</summary>
    Public Property File As String
        Get
            Return TxtFile.Text
        End Get
        Set(ByVal value As String)
            TxtFile.Text = value
        End Set
    End Property

    ''' <summary>Čtečka řádků načteného souboru.</summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Data As IDataReader
        Get
            Return iData
        End Get
    End Property

    <Browsable(False)> _
    Public ReadOnly Property DataRowsCount As Integer
        Get
            If Table Is Nothing Then Return 0
            Return Table.Rows.Count
        End Get
    End Property

    ''' <summary>Soubor je načten a lze z něj číst.</summary>
    <Browsable(False)> _
    Public ReadOnly Property DataReadable As Boolean
        Get
            Return Table IsNot Nothing AndAlso iData IsNot Nothing AndAlso Not iData.IsClosed
        End Get
    End Property
#End Region

#Region "Výběr a načtení"
    Private Sub BtnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnBrowse.Click
        SelectDataFile()
    End Sub

    ''' <summary>
    ''' Načte soubor. Bez jména souboru se zeptá dialogem. TableName je list (Excel) nebo tabulka
    ''' (Access); Silent potlačí hlášení chyb.
    ''' </summary>
    Public Sub SelectDataFile(Optional ByVal FileName As String = "", Optional ByVal TableName As String = "", Optional ByVal FileType As ImportType = CType(-1, ImportType), Optional ByVal Silent As Boolean = False)
        If CInt(FileType) >= 0 Then ImportFileType = FileType
        If FileName = "" Then
            Using dlg As New OpenFileDialog
                dlg.Filter = FileFilter()
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                FileName = dlg.FileName
            End Using
        End If
        Try
            Close()
            Table = ReadFile(FileName, TableName)
            Me.File = FileName
            DatabaseName = TableName
            iData = Table.CreateDataReader
            Dim Cols As New Microsoft.VisualBasic.Collection
            For Each c As DataColumn In Table.Columns
                Cols.Add(c.ColumnName)
            Next
            RaiseEvent PopulateColumns(Cols)
        Catch ex As Exception
            Table = Nothing
            If Not Silent Then Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>Začne číst řádky znovu od prvního.</summary>
    Public Sub Reopen()
        If iData IsNot Nothing Then iData.Close()
        If Table IsNot Nothing Then iData = Table.CreateDataReader
    End Sub

    Public Sub Close()
        If iData IsNot Nothing Then iData.Close()
    End Sub

    Private Function FileFilter() As String
        Select Case BaseType()
            Case ImportType.Excel : Return "Excel (*.xls;*.xlsx)|*.xls;*.xlsx|Všechny soubory (*.*)|*.*"
            Case ImportType.DBF : Return "dBase (*.dbf)|*.dbf|Všechny soubory (*.*)|*.*"
            Case ImportType.Access : Return "Access (*.mdb;*.accdb)|*.mdb;*.accdb|Všechny soubory (*.*)|*.*"
            Case ImportType.XML : Return "XML (*.xml)|*.xml|Všechny soubory (*.*)|*.*"
            Case Else : Return "Text (*.csv;*.txt)|*.csv;*.txt|Všechny soubory (*.*)|*.*"
        End Select
    End Function

    ''' <summary>Jeden z pěti druhů souboru, ke kterému patří ImportFileType.</summary>
    Private Function BaseType() As ImportType
        Select Case CInt(ImportFileType)
            Case CInt(ImportType.Excel), CInt(ImportType.DBF), CInt(ImportType.Access), CInt(ImportType.XML) : Return ImportFileType
            Case Else : Return ImportType.CSV
        End Select
    End Function

    Private Function ReadFile(ByVal FileName As String, ByVal TableName As String) As DataTable
        Select Case BaseType()
            Case ImportType.XML
                Dim ds As New DataSet
                ds.ReadXml(FileName)
                If TableName <> "" AndAlso ds.Tables.Contains(TableName) Then Return ds.Tables(TableName)
                Return ds.Tables(0)
            Case ImportType.Excel, ImportType.DBF, ImportType.Access
                Return ReadOleDb(FileName, TableName)
            Case Else
                Return ReadText(FileName)
        End Select
    End Function

    ''' <summary>Text s oddělovači; první řádek jsou názvy sloupců, uvozovky jsou volitelné.</summary>
    Private Shared Function ReadText(ByVal FileName As String) As DataTable
        Dim Bytes As Byte() = System.IO.File.ReadAllBytes(FileName)
        Dim Text As String
        Try
            Text = New UTF8Encoding(False, True).GetString(Bytes)
        Catch ex As DecoderFallbackException
            Text = Encoding.GetEncoding(1250).GetString(Bytes)
        End Try
        Text = Text.TrimStart(ChrW(&HFEFF))
        Dim Lines As String() = Text.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
        Dim Result As New DataTable("Data")
        If Lines.Length = 0 Then Return Result
        Dim Delimiter As Char = ";"c
        If Not Lines(0).Contains(";") Then Delimiter = IIf(Lines(0).Contains(vbTab), ControlChars.Tab, ","c)
        For Each Name As String In SplitLine(Lines(0), Delimiter)
            Dim ColName As String = Name.Trim
            If ColName = "" OrElse Result.Columns.Contains(ColName) Then ColName = "Sloupec" & (Result.Columns.Count + 1)
            Result.Columns.Add(ColName, GetType(String))
        Next
        For i As Integer = 1 To Lines.Length - 1
            If Lines(i).Trim = "" Then Continue For
            Dim Values As List(Of String) = SplitLine(Lines(i), Delimiter)
            Dim Row As DataRow = Result.NewRow
            For c As Integer = 0 To Math.Min(Values.Count, Result.Columns.Count) - 1
                Row(c) = Values(c)
            Next
            Result.Rows.Add(Row)
        Next
        Return Result
    End Function

    Private Shared Function SplitLine(ByVal Line As String, ByVal Delimiter As Char) As List(Of String)
        Dim Result As New List(Of String)
        Dim Current As New StringBuilder
        Dim InQuotes As Boolean = False
        For i As Integer = 0 To Line.Length - 1
            Dim ch As Char = Line(i)
            If ch = """"c Then
                If InQuotes AndAlso i + 1 < Line.Length AndAlso Line(i + 1) = """"c Then
                    Current.Append(""""c) : i += 1
                Else
                    InQuotes = Not InQuotes
                End If
            ElseIf ch = Delimiter AndAlso Not InQuotes Then
                Result.Add(Current.ToString) : Current.Clear()
            Else
                Current.Append(ch)
            End If
        Next
        Result.Add(Current.ToString)
        Return Result
    End Function

    Private Function ReadOleDb(ByVal FileName As String, ByVal TableName As String) As DataTable
        Dim ConnStr As String
        Dim Qry As String
        Select Case BaseType()
            Case ImportType.Excel
                ConnStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & FileName & ";Extended Properties=""Excel 12.0;HDR=YES;IMEX=1"""
                Qry = "SELECT * FROM [" & IIf(TableName = "", "List1", TableName).ToString.TrimEnd("$"c) & "$]"
            Case ImportType.DBF
                ConnStr = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path.GetDirectoryName(FileName) & ";Extended Properties=dBASE IV"
                Qry = "SELECT * FROM [" & Path.GetFileNameWithoutExtension(FileName) & "]"
            Case Else
                ConnStr = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & FileName
                Qry = "SELECT * FROM [" & TableName & "]"
        End Select
        Dim Result As New DataTable("Data")
        Using Conn As New OleDb.OleDbConnection(ConnStr)
            Using Adapter As New OleDb.OleDbDataAdapter(Qry, Conn)
                Adapter.Fill(Result)
            End Using
        End Using
        Return Result
    End Function
#End Region


    ''' <summary>Tabulka (databaze) souboru, kterou vybral posledni SelectDataFile.</summary>
    Public Property DatabaseName As String = ""
End Class
