' Loads a chosen import file fully into a DataTable and then serves it through a reader.
' SelectDataFile picks the file, using a dialog when no name is given. ReadFile dispatches on
' BaseType, which folds the ImportType aliases into five formats. One of the XML read, ReadText,
' ReadExcel, ReadDbf or ReadAccess then builds the table. Table and iData are the shared state:
' Data, DataRowsCount and DataReadable read them, Reopen recreates the reader over the same table,
' and Close closes it. PopulateColumns is raised only after a successful load, when Data is
' already positioned before the first row.
Imports System.ComponentModel
Imports System.IO
Imports System.Text

''' <summary>
''' Výběr zdrojového souboru importu. Vybraný soubor načte do tabulky, ohlásí jeho sloupce
''' (PopulateColumns) a řádky vydává čtečkou Data (Read, Item). Text a CSV (oddělovač ; , nebo
''' tabulátor, první řádek jsou názvy sloupců), XML a dBase III čte sám; Excel (xls, xlsx) přes
''' ExcelDataReader, Access přes mdbtools (mdb-tables, mdb-export).
''' </summary>
Public Class ctlDataSource
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Aliases share the five base values, so Kompakt, Manual and TxtFiles are all CSV, and XLS is
    ''' Excel. Code switching on ImportFileType cannot tell an alias from its base member.
    ''' </summary>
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
    ''' <summary>
    ''' Holds the whole file in memory, with iData as a reader over it. Both stay Nothing until the
    ''' first successful load.
    ''' </summary>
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
            ' False before any load, after a failed load (Table reset to Nothing), and after Close
            ' has closed the reader.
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
        ' The default -1 is no ImportType member, so omitting FileType keeps the current
        ' ImportFileType. Any value of 0 or above replaces it.
        If CInt(FileType) >= 0 Then ImportFileType = FileType
        If FileName = "" Then
            Using dlg As New OpenFileDialog
                dlg.Filter = FileFilter()
                ' Cancelling the dialog leaves the previous file, table and reader untouched.
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                FileName = dlg.FileName
            End Using
        End If
        Try
            ' The old reader is closed before the new file is read, so after a failed read the
            ' previous data is no longer readable.
            Close()
            Table = ReadFile(FileName, TableName)
            ' File and DatabaseName change only after ReadFile succeeds. On failure they keep the
            ' previous selection.
            Me.File = FileName
            DatabaseName = TableName
            ' The reader is created before the event, so PopulateColumns handlers can already read
            ' rows through Data.
            iData = Table.CreateDataReader
            Dim Cols As New Microsoft.VisualBasic.Collection
            For Each c As DataColumn In Table.Columns
                Cols.Add(c.ColumnName)
            Next
            RaiseEvent PopulateColumns(Cols)
        Catch ex As Exception
            ' The exception is swallowed in both cases; Silent only hides the message.
            Table = Nothing
            If Not Silent Then Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>Začne číst řádky znovu od prvního.</summary>
    Public Sub Reopen()
        ' A data reader is forward-only. Reading again from the start needs a fresh reader over
        ' the same in-memory table, and the file is not read again.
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
            ' The comparison is by numeric value, so an alias such as Excel2007 (1) is returned as
            ' is and equals Excel. Any value outside the four listed, including a cast number such
            ' as 7, becomes CSV.
            Case CInt(ImportType.Excel), CInt(ImportType.DBF), CInt(ImportType.Access), CInt(ImportType.XML) : Return ImportFileType
            Case Else : Return ImportType.CSV
        End Select
    End Function

    Private Function ReadFile(ByVal FileName As String, ByVal TableName As String) As DataTable
        Select Case BaseType()
            Case ImportType.XML
                Dim ds As New DataSet
                ds.ReadXml(FileName)
                ' A named table missing from the file falls back to the first one. A file with no
                ' tables fails on Tables(0), and SelectDataFile handles the error.
                If TableName <> "" AndAlso ds.Tables.Contains(TableName) Then Return ds.Tables(TableName)
                Return ds.Tables(0)
            Case ImportType.Excel
                Return ReadExcel(FileName, TableName)
            Case ImportType.DBF
                Return ReadDbf(FileName)
            Case ImportType.Access
                Return ReadAccess(FileName, TableName)
            Case Else
                Return ReadText(FileName)
        End Select
    End Function

    ''' <summary>Text s oddělovači; první řádek jsou názvy sloupců, uvozovky jsou volitelné.</summary>
    Private Shared Function ReadText(ByVal FileName As String) As DataTable
        Dim Bytes As Byte() = System.IO.File.ReadAllBytes(FileName)
        Dim Text As String
        Try
            ' The strict decoder throws on any byte sequence that is not valid UTF-8; in that case
            ' the bytes are decoded as code page 1250 instead.
            Text = New UTF8Encoding(False, True).GetString(Bytes)
        Catch ex As DecoderFallbackException
            Text = Encoding.GetEncoding(1250).GetString(Bytes)
        End Try
        ' GetString keeps a byte order mark, which would otherwise stick to the first column name.
        Text = Text.TrimStart(ChrW(&HFEFF))
        ' CRLF is normalised first, so both Windows and Unix line ends split cleanly. A lone CR
        ' stays in the text.
        Dim Lines As String() = Text.Replace(vbCrLf, vbLf).Split(ControlChars.Lf)
        Dim Result As New DataTable("Data")
        If Lines.Length = 0 Then Return Result
        Dim Delimiter As Char = ";"c
        ' Semicolon wins if the header has one; otherwise tab is used if present, else comma. Only
        ' the first line decides.
        If Not Lines(0).Contains(";") Then Delimiter = IIf(Lines(0).Contains(vbTab), ControlChars.Tab, ","c)
        For Each Name As String In SplitLine(Lines(0), Delimiter)
            Dim ColName As String = Name.Trim
            ' Empty or repeated names get a position name. For example, the header Kod;Nazev;;Kod
            ' gives Kod, Nazev, Sloupec3, Sloupec4.
            If ColName = "" OrElse Result.Columns.Contains(ColName) Then ColName = "Sloupec" & (Result.Columns.Count + 1)
            Result.Columns.Add(ColName, GetType(String))
        Next
        For i As Integer = 1 To Lines.Length - 1
            ' Blank or whitespace-only lines are skipped, including the empty piece after a final
            ' line break.
            If Lines(i).Trim = "" Then Continue For
            Dim Values As List(Of String) = SplitLine(Lines(i), Delimiter)
            Dim Row As DataRow = Result.NewRow
            ' Extra values beyond the header width are dropped, and missing ones leave the cell
            ' DBNull.
            For c As Integer = 0 To Math.Min(Values.Count, Result.Columns.Count) - 1
                Row(c) = Values(c)
            Next
            Result.Rows.Add(Row)
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Splits one line outside quotes. For example, a;"b;c";"d""e" gives a, b;c and d"e. Quotes
    ''' only toggle the mode and are not kept.
    ''' </summary>
    Private Shared Function SplitLine(ByVal Line As String, ByVal Delimiter As Char) As List(Of String)
        Dim Result As New List(Of String)
        Dim Current As New StringBuilder
        Dim InQuotes As Boolean = False
        For i As Integer = 0 To Line.Length - 1
            Dim ch As Char = Line(i)
            If ch = """"c Then
                ' A doubled quote inside a quoted part is one literal quote. The index skips the
                ' second quote so it does not close the part.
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
        ' The last field is always added, so "a;" gives two fields and an empty line gives one
        ' empty field.
        Result.Add(Current.ToString)
        Return Result
    End Function

    ''' <summary>
    ''' List sešitu (xls, xlsx), který volající jmenuje, jinak první. První neprázdný řádek jsou názvy
    ''' sloupců (prázdný je F a pořadí sloupce, opakovaný dostane číslo); prázdné řádky vynechá.
    ''' </summary>
    Private Shared Function ReadExcel(ByVal FileName As String, ByVal TableName As String) As DataTable
        Dim Result As New DataTable("Data")
        Using Stream As FileStream = System.IO.File.Open(FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
            Using Reader As ExcelDataReader.IExcelDataReader = ExcelDataReader.ExcelReaderFactory.CreateReader(Stream)
                ' A trailing $ is removed, so "Data$" and "Data" name the same sheet.
                Dim List As String = TableName.TrimEnd("$"c)
                ' NextResult moves to the next sheet, and names are compared case-insensitively.
                ' An empty name stays on the first sheet.
                Do While List <> "" AndAlso Not String.Equals(Reader.Name, List, StringComparison.OrdinalIgnoreCase)
                    If Not Reader.NextResult Then Throw New ArgumentException("List " & List & " v souboru " & FileName & " není.")
                Loop
                Dim Values As Object() = Nothing
                ' Leading empty rows are skipped. The first non-empty row becomes the header, and
                ' its FieldCount sets the number of columns.
                Do While Values Is Nothing AndAlso Reader.Read
                    Values = ExcelRow(Reader, Reader.FieldCount)
                Loop
                ' A sheet with no non-empty row gives a table with no columns and no rows.
                If Values Is Nothing Then Return Result
                For i As Integer = 0 To Values.Length - 1
                    Dim ColName As String = Trim(Convert.ToString(Values(i)))
                    If ColName = "" Then ColName = "F" & (i + 1)
                    Dim Name As String = ColName
                    Dim n As Integer = 0
                    ' For example, a header row Kod, empty, Kod becomes Kod, F2 and Kod1; a
                    ' further repeat would get Kod2.
                    Do While Result.Columns.Contains(Name)
                        n += 1
                        Name = ColName & n
                    Loop
                    Result.Columns.Add(Name, GetType(Object))
                Next
                Do While Reader.Read
                    ' Each later row is cut or padded to the header width, and empty rows are
                    ' dropped.
                    Values = ExcelRow(Reader, Result.Columns.Count)
                    If Values IsNot Nothing Then Result.Rows.Add(Values)
                Loop
            End Using
        End Using
        Return Result
    End Function

    ''' <summary>Hodnoty řádku listu (chybějící jsou DBNull), nebo Nothing, je-li řádek prázdný.</summary>
    Private Shared Function ExcelRow(ByVal Reader As ExcelDataReader.IExcelDataReader, ByVal Count As Integer) As Object()
        Dim Values(Count - 1) As Object
        Dim Empty As Boolean = True
        For i As Integer = 0 To Count - 1
            ' Cells beyond the row's FieldCount and null cells become DBNull.
            Values(i) = If(i < Reader.FieldCount, Reader.GetValue(i), Nothing)
            If Values(i) Is Nothing Then Values(i) = DBNull.Value
            ' A row whose cells are all blank or whitespace counts as empty.
            If Trim(Convert.ToString(Values(i))) <> "" Then Empty = False
        Next
        Return If(Empty, Nothing, Values)
    End Function

    ''' <summary>
    ''' Tabulka dBase III (.dbf): hlavička, popisy polí a věty; smazané věty (*) vynechá. Pole C je
    ''' text, N a F číslo, D datum, L logická hodnota, ostatní text. Kódování určí jazykový ovladač
    ''' v hlavičce; bez něj (0) kódová stránka OEM 852, jak soubory četl ovladač dBase v české Windows.
    ''' </summary>
    Private Shared Function ReadDbf(ByVal FileName As String) As DataTable
        Dim B As Byte() = System.IO.File.ReadAllBytes(FileName)
        ' These are fields of the dBase file header: the record count at offset 4, and the header
        ' and record lengths as 16-bit values at offsets 8 and 10.
        Dim Count As Integer = BitConverter.ToInt32(B, 4)
        Dim HeaderLength As Integer = BitConverter.ToUInt16(B, 8), RecordLength As Integer = BitConverter.ToUInt16(B, 10)
        Dim Code As Encoding
        ' The byte at offset 29 chooses the code page; any value not listed falls to 852.
        Select Case B(29)
            Case &H1 : Code = Encoding.GetEncoding(437)
            Case &H2 : Code = Encoding.GetEncoding(850)
            Case &H3, &H57, &H58, &H59 : Code = Encoding.GetEncoding(1252)
            Case &H65 : Code = Encoding.GetEncoding(866)
            Case &HC8 : Code = Encoding.GetEncoding(1250)
            Case &HC9 : Code = Encoding.GetEncoding(1251)
            Case Else : Code = Encoding.GetEncoding(852)
        End Select
        Dim Result As New DataTable("Data")
        Dim Types As New List(Of Char), Lengths As New List(Of Integer)
        ' Field descriptors follow the 32-byte header, 32 bytes each, until the 0x0D terminator or
        ' the header's end.
        Dim p As Integer = 32
        Do While p + 32 <= HeaderLength AndAlso B(p) <> &HD
            Dim Typ As Char = Char.ToUpper(ChrW(B(p + 11)))
            Dim ColType As Type = GetType(String)
            Select Case Typ
                Case "N"c, "F"c : ColType = GetType(Double)
                Case "D"c : ColType = GetType(Date)
                Case "L"c : ColType = GetType(Boolean)
            End Select
            ' The name occupies 11 bytes and is cut at the first NUL; the type letter is at offset
            ' 11 and the length at offset 16.
            Result.Columns.Add(Code.GetString(B, p, 11).Split(ChrW(0))(0).Trim, ColType)
            Types.Add(Typ)
            Lengths.Add(B(p + 16))
            p += 32
        Loop
        For r As Integer = 0 To Count - 1
            ' For example, with HeaderLength 97 and RecordLength 20, record 2 starts at 97 + 2 *
            ' 20 = 137.
            Dim z As Integer = HeaderLength + r * RecordLength
            ' A truncated file stops at the last complete record instead of reading past the
            ' array.
            If z + RecordLength > B.Length Then Exit For
            If B(z) = AscW("*"c) Then Continue For
            Dim Row As DataRow = Result.NewRow
            ' This skips the one-byte deletion flag, so the first field starts right after it.
            z += 1
            For c As Integer = 0 To Types.Count - 1
                Dim Text As String = Code.GetString(B, z, Lengths(c)).Trim
                z += Lengths(c)
                Dim d As Double, Datum As Date
                Select Case Types(c)
                    Case "N"c, "F"c
                        ' Numbers use the invariant culture, with a decimal point. Text that does
                        ' not parse leaves the cell DBNull.
                        If Double.TryParse(Text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then Row(c) = d
                    Case "D"c
                        If Date.TryParseExact(Text, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, Datum) Then Row(c) = Datum
                    Case "L"c
                        ' T, t, Y and y give True; F, f, N and n give False. Anything else, such
                        ' as ?, leaves DBNull.
                        If Text <> "" AndAlso "TtYyFfNn".Contains(Text(0)) Then Row(c) = "TtYy".Contains(Text(0))
                    Case Else
                        Row(c) = Text
                End Select
            Next
            Result.Rows.Add(Row)
        Next
        Return Result
    End Function

    ''' <summary>
    ''' Tabulka databáze Access, kterou volající jmenuje, jinak první, přes mdb-tables a mdb-export
    ''' (mdbtools). Text přijde v uvozovkách, čísla bez nich; prázdné pole bez uvozovek je NULL.
    ''' </summary>
    Private Shared Function ReadAccess(ByVal FileName As String, ByVal TableName As String) As DataTable
        ' The list output is split on line feeds, and the first name is used.
        If TableName = "" Then TableName = MdbTools("mdb-tables", "-1", FileName).Split(ControlChars.Lf)(0).Trim
        ' Trailing line ends are trimmed so that the added end-of-text line feed below does not
        ' create an empty row.
        Dim Text As String = MdbTools("mdb-export", "-D", "%Y-%m-%d %H:%M:%S", "-T", "%Y-%m-%d %H:%M:%S", FileName, TableName).TrimEnd(ControlChars.Cr, ControlChars.Lf)
        Dim Result As New DataTable("Data")
        Dim Values As New List(Of Object), Field As New StringBuilder
        Dim Quoted As Boolean = False, InQuotes As Boolean = False
        ' The loop runs one step past the end with a line feed, so the last record is flushed like
        ' every other line.
        For i As Integer = 0 To Text.Length
            Dim ch As Char = If(i < Text.Length, Text(i), ControlChars.Lf)
            If InQuotes Then
                If ch <> """"c Then
                    Field.Append(ch)
                ElseIf i + 1 < Text.Length AndAlso Text(i + 1) = """"c Then
                    Field.Append(ch) : i += 1
                Else
                    InQuotes = False
                End If
            ElseIf ch = """"c Then
                InQuotes = True : Quoted = True
            ElseIf ch = ","c OrElse ch = ControlChars.Lf Then
                Dim d As Double
                ' The header row and any quoted field stay strings. Unquoted values are typed: for
                ' example, 12.5,"A""B",,x gives the Double 12.5, the text A"B, DBNull and the text
                ' x.
                If Quoted OrElse Result.Columns.Count = 0 Then
                    Values.Add(Field.ToString)
                ElseIf Field.Length = 0 Then
                    Values.Add(DBNull.Value)
                ElseIf Double.TryParse(Field.ToString, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, d) Then
                    Values.Add(d)
                Else
                    Values.Add(Field.ToString)
                End If
                Field.Clear() : Quoted = False
                ' The first record supplies the column names; every later record becomes a row.
                If ch = ControlChars.Lf AndAlso Result.Columns.Count = 0 Then
                    For Each Name As String In Values
                        Result.Columns.Add(Name, GetType(Object))
                    Next
                    Values.Clear()
                ElseIf ch = ControlChars.Lf Then
                    Result.Rows.Add(Values.ToArray)
                    Values.Clear()
                End If
            ElseIf ch <> ControlChars.Cr Then
                Field.Append(ch)
            End If
        Next
        Return Result
    End Function

    ''' <summary>Spustí program mdbtools a vrátí jeho výstup (UTF-8, čísla s desetinnou tečkou).</summary>
    Private Shared Function MdbTools(ByVal Program As String, ByVal ParamArray Args As String()) As String
        ' Every argument is wrapped in quotes, with inner quotes escaped by a backslash, so names
        ' with spaces reach the program intact.
        Dim Info As New ProcessStartInfo(Program, String.Join(" ", Args.Select(Function(a) """" & a.Replace("""", "\""") & """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .StandardOutputEncoding = New UTF8Encoding(False)}
        Info.EnvironmentVariables("LC_ALL") = "C.UTF-8"
        Info.EnvironmentVariables("MDB_ICONV") = "UTF-8"
        Using P As Process = Process.Start(Info)
            ' Standard error is read in the background while standard output is read to the end.
            ' Otherwise a full error pipe could block the process.
            Dim Errors As Threading.Tasks.Task(Of String) = P.StandardError.ReadToEndAsync
            Dim Output As String = P.StandardOutput.ReadToEnd
            P.WaitForExit()
            ' A non-zero exit becomes an IOException carrying the error text, which reaches
            ' SelectDataFile's handler.
            If P.ExitCode <> 0 Then Throw New IOException(Program & ": " & Errors.Result.Trim)
            Return Output
        End Using
    End Function
#End Region


    ''' <summary>Tabulka (databaze) souboru, kterou vybral posledni SelectDataFile.</summary>
    Public Property DatabaseName As String = ""
End Class
