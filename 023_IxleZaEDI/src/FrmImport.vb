' Dialog that imports payments for issued or received invoices from XML, CSV or XLS files. The
' user picks a document direction and a source format. BtnOK_Click then lets DefineCols configure
' the shared importCls instance with field mappings, file layout and defaults, and
' VerifyImportFile checks the chosen file against that layout. The import runs in
' importCls.ImportPayment inside the bg process, and its OnProgress, WorkCompleted and OnError
' events are marshalled back to the UI thread. DefineCols must run before VerifyImportFile, which
' reads its settings from importCls and writes back column positions and a row count.
Imports Core.NETCore
Imports Core.IxlezaInfoPanel.LabelTypes
Imports System.Runtime.InteropServices
Imports Infragistics.Win
Imports IxleZa.EDI.Import
Imports System.Text

Public Class FrmImport

#Region "Pomocné konstanty,výčtové typy,funkce"
    ''' <summary>
    ''' Delegate signatures matching SetProgress, WorkCompleted and ErrorRaised, so each method can
    ''' re-invoke itself on the UI thread through Control.Invoke when called from another thread.
    ''' </summary>
    Public Delegate Sub SetProgress_CallBack(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
    Public Delegate Sub WorkCompleted_CallBack()
    Public Delegate Sub ErrorRaised_CallBack()
    ''' <summary>
    ''' Form width is fixed. Height switches between 253 for the collapsed layout and FormHeight,
    ''' which makes room for the progress panel Panel2 while bg runs.
    ''' </summary>
    Private Const FormWidth As Integer = 547
    Private Const FormHeight As Integer = 390

    ''' <summary>
    ''' Values stored as DataValue in cboTypDoc. FillImportTypeCombo switches on them to decide
    ''' which source formats to offer.
    ''' </summary>
    Private Enum ImportDocTyp
        DOC_VYDANE = 1
        DOC_PRIJATE = 2
    End Enum

    ''' <summary>
    ''' Result codes of CheckImportFileFormat. NA means no problem was found, and it is the only
    ''' code for which VerifyImportFile returns True.
    ''' </summary>
    Private Enum ErrFileCode
        NA = -1
        NOITEMS = 1
        BADFORMAT = 2
        SYSTEMERR = 99
    End Enum

#End Region

#Region "Privátní proměnné a properties"

    ''' <summary>
    ''' Background process that runs bg_DoWork. SetTlacitkaRun reads IsWorking and CancelPending
    ''' from it to choose the form layout, and Error_Raised cancels it.
    ''' </summary>
    Private WithEvents bg As Core.NETCore.ThreadProcessing.LocalProcess
    ''' <summary>
    ''' Last response received through WorkCompleted, which InfoMessage reads to report the outcome.
    ''' It starts unsuccessful with no counts.
    ''' </summary>
    Dim imprespNew As Import.ImportResponse = New Import.ImportResponse(False, "", Nothing, Nothing, Nothing)
    ''' <summary>
    ''' Shared import engine. DefineCols configures it, CheckImportFileFormat reads that
    ''' configuration and stores column positions and RowCount on it, and bg_DoWork runs the import.
    ''' Its events drive progress, completion and error handling.
    ''' </summary>
    Dim WithEvents importCls As Import.Common.ImportDoklady = New Import.Common.ImportDoklady
    Private Event InfoAfterProcess()
    ''' <summary>
    ''' Stays False while the constructor fills the combos, so the ValueChanged handlers ignore the
    ''' selection changes that filling causes.
    ''' </summary>
    Dim bLoaded As Boolean = False
    ''' <summary>
    ''' Set by Error_Raised and read by ErrorRaised to choose the message text.
    ''' </summary>
    Dim LastErr As EDI.Import.Common.ImportDoklady.ImportErrorCode = Import.Common.ImportDoklady.ImportErrorCode.NA
#End Region

#Region "Public sub/funs"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        bLoaded = False
        ' Starts in the collapsed layout; the progress panel only gets room while an import runs.
        Me.Size = New System.Drawing.Size(FormWidth, 253)
        bg = New Core.NETCore.ThreadProcessing.LocalProcess("", 1000, Core.NETCore.ThreadProcessing.LocalProcess.ResultTypes.[ResultCancel] Or Core.NETCore.ThreadProcessing.LocalProcess.ResultTypes.[ResultOK] Or Core.NETCore.ThreadProcessing.LocalProcess.ResultTypes.[ResultUnknow], True, True, Core.NETCore.ThreadProcessing.Enums.ProcessExpensiveLevels.Low, "Import úhrad")
        ' Error_Raised calls bg.Cancel when the import reports an error.
        bg.AllowCancel = True
        ' Resets both bars: two overall steps with none done, and an empty current step.
        SetProgress(2, 0, "", 0, 0, "")
        ' Fills the combos while bLoaded is still False.
        Nacist()
        ' Called before bg has been started, so this sets the collapsed layout with all controls
        ' enabled.
        SetTlacitkaRun()
        IxlezaInfoPanel1.Visible = False
        bLoaded = True
    End Sub

    ''' <summary>
    ''' Updates the overall bar UPGTotal and the current-step bar UPGCurrent. When called off the UI
    ''' thread, it re-enters itself through Invoke with the same arguments and returns. Values above
    ''' the maximum are clamped. For example, TotalSteps 3 with TotalStepsIndex 5 sets UPGTotal to
    ''' 3, although the label still shows the raw numbers 5 and 3.
    ''' </summary>
    Private Sub SetProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
        Try

            If Me.UPGCurrent.InvokeRequired Then
                Dim CallBack As New SetProgress_CallBack(AddressOf SetProgress)
                Me.UPGCurrent.Invoke(CallBack, New Object() {TotalSteps, TotalStepsIndex, TotalStepsText, StepMax, StepValue, StepText})
                Exit Sub
            End If


            Me.UPGTotal.Maximum = TotalSteps
            If TotalStepsIndex <= TotalSteps Then
                Me.UPGTotal.Value = TotalStepsIndex
            Else
                Me.UPGTotal.Value = TotalSteps
            End If
            Me.lblTotatlStepsText.Text = TotalStepsText & " (Úloha: " & TotalStepsIndex & " z " & TotalSteps & ")"

            Me.lblCurrentStepText.Text = StepText
            Me.UPGCurrent.Maximum = StepMax
            If StepValue <= StepMax Then
                Me.UPGCurrent.Value = StepValue
            Else
                Me.UPGCurrent.Value = StepMax
            End If
        Catch ex As Exception
            ' Errors go to the shared handler instead of propagating to the caller, which may be
            ' the progress event of importCls.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

#End Region

#Region "Privátní subs/funs"

    ''' <summary>
    ''' Fills cboTypDoc first because FillImportTypeCombo reads its selected item to decide which
    ''' formats to list.
    ''' </summary>
    Private Sub Nacist()
        Me.FillDocTypeCombo(cboTypDoc)
        FillImportTypeCombo(cboImportType)
    End Sub

    ''' <summary>
    ''' Lists the two document directions, with the ImportDocTyp value as DataValue and translated
    ''' display text. It then selects the first item so cboTypDoc always has a selection.
    ''' </summary>
    Private Sub FillDocTypeCombo(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Dim sVydane As String = "Vydané faktury a dobropisy"
        Dim sPrijate As String = "Přijaté faktury a dobropisy"
        cbo.Items.Clear()
        cbo.Items.Add(CInt(ImportDocTyp.DOC_VYDANE), Ixleza.Controls.TSaver.TranslateObject(sVydane))
        cbo.Items.Add(CInt(ImportDocTyp.DOC_PRIJATE), Ixleza.Controls.TSaver.TranslateObject(sPrijate))
        cbo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Rebuilds the format list for the direction selected in cboTypDoc. Each item stores an
    ''' ImportType value that DefineCols, BtnOK_Click and btnSelectFile_Click later switch on.
    ''' Issued documents get five formats and received documents get two, and the first one is
    ''' selected afterwards.
    ''' </summary>
    Private Sub FillImportTypeCombo(ByVal cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        cbo.Items.Clear()


        Dim sCigVydane As String = "CÍGLER SOFTWARE - MONEY S4 (XML)"
        Dim sCigVydaneTENA As String = "CÍGLER SOFTWARE - MONEY S4 - TNCZ (XML)"

        Dim sPohodaVydaneCz As String = "STORMWARE POHODA CZ  (XLS)"
        Dim sPohodaVydaneSk As String = "STORMWARE POHODA SK (XLS)"
        Dim sPohodaPrijateCz As String = "STORMWARE POHODA CZ (XLS)"
        Dim sPohodaPrijateSk As String = "STORMWARE POHODA SK (XLS)"

        Dim sPetrsoftUhrady As String = "PETR SOFTWARE IS (CSV)"

        ' cboTypDoc must already have a selection, which FillDocTypeCombo ensures; otherwise
        ' SelectedItem is Nothing and reading DataValue throws.
        Select Case CInt(cboTypDoc.SelectedItem.DataValue)
            Case ImportDocTyp.DOC_VYDANE
                cbo.Items.Add(EDI.Import.ImportType.MoneyS4, Ixleza.Controls.TSaver.TranslateObject(sCigVydane))
                cbo.Items.Add(EDI.Import.ImportType.MoneyS4_TENA, Ixleza.Controls.TSaver.TranslateObject(sCigVydaneTENA))

                cbo.Items.Add(EDI.Import.ImportType.PohodaUhradyVydane, Ixleza.Controls.TSaver.TranslateObject(sPohodaVydaneCz))
                cbo.Items.Add(EDI.Import.ImportType.PohodaUhradyVydaneSK, Ixleza.Controls.TSaver.TranslateObject(sPohodaVydaneSk))
                cbo.Items.Add(EDI.Import.ImportType.PetrsoftUhrady, Ixleza.Controls.TSaver.TranslateObject(sPetrsoftUhrady))
            Case ImportDocTyp.DOC_PRIJATE

                cbo.Items.Add(EDI.Import.ImportType.PohodaUhradyPrijate, Ixleza.Controls.TSaver.TranslateObject(sPohodaPrijateCz))
                cbo.Items.Add(EDI.Import.ImportType.PohodaUhradyPrijateSK, Ixleza.Controls.TSaver.TranslateObject(sPohodaPrijateSk))
        End Select


        ' Changing the selection raises cboImportType_ValueChanged, which acts only once bLoaded
        ' is True.
        cbo.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Opens txtFile.Text according to importCls.ImportFormat and reports through ErrCode whether
    ''' the file fits the layout set by DefineCols. It also stores RowCount, the number of records
    ''' found, on importCls, and for CSV and XLS files the column index of each field. ErrCode stays
    ''' NA when everything matches, and any exception turns it into SYSTEMERR.
    ''' </summary>
    Private Sub CheckImportFileFormat(ByRef ErrCode As ErrFileCode)
        Try
            ErrCode = ErrFileCode.NA
            Dim enc As System.Text.Encoding = Nothing


            ' Only the CSV branch uses enc. Any code page other than these four falls back to
            ' Encoding.Default.
            Select Case importCls.CodePage.ToLower().Trim
                Case "windows-1250"
                    enc = System.Text.Encoding.GetEncoding("windows-1250")
                Case "utf-8"
                    enc = System.Text.Encoding.GetEncoding("utf-8")
                Case "utf-7"
                    enc = System.Text.Encoding.GetEncoding("utf-7")
                Case "utf-32"
                    enc = System.Text.Encoding.GetEncoding("utf-32")
                Case Else
                    If IsNothing(enc) Then enc = System.Text.Encoding.Default

            End Select


            Select Case importCls.ImportFormat
                Case Import.Common.ImportDoklady.IMPORT_TYPE.XML
                    Dim xDoc As New Xml.XmlDocument
                    ' With no resolver, Load does not fetch external DTDs or entities referenced
                    ' by the file.
                    xDoc.XmlResolver = Nothing
                    xDoc.Load(Me.txtFile.Text)

                    ' XMLPathInvoices is an absolute XPath that selects one node per invoice.
                    Dim xInvoices As Xml.XmlNodeList = xDoc.SelectNodes(importCls.XMLPathInvoices)


                    Dim ItemIndex As Integer = 0

                    ' With no invoice nodes the result is NOITEMS; the loop below then does
                    ' nothing and RowCount becomes 0.
                    If xInvoices.Count = 0 Then
                        ErrCode = ErrFileCode.NOITEMS
                    End If

                    For Each xFaktura As Xml.XmlNode In xInvoices 'iterace jednotlivými záznamy faktur

                        ' FieldDefinition is indexed here from 1 to Items.Count.
                        For ItemIndex = 1 To importCls.FieldDefinition.Items.Count
                            Try
                                ' A missing node makes SelectSingleNode return Nothing, so reading
                                ' InnerText throws, and the Catch turns that into BADFORMAT. The
                                ' text itself is not used.
                                Dim selStr As String = xFaktura.SelectSingleNode(importCls.FieldDefinition(ItemIndex).FieldTargetName).InnerText
                            Catch ex As Exception 'nenalezeno pole
                                ErrCode = ErrFileCode.BADFORMAT
                                ' Stops checking further fields of this invoice after the first
                                ' missing one.
                                Exit For
                            End Try
                        Next

                        ' Leaves the invoice loop after one pass, so only the first invoice is
                        ' checked against the field list.
                        Exit For

                    Next
                    ' For XML, every selected node counts as a record, with no header or
                    ' data-start offset.
                    importCls.RowCount = xInvoices.Count
                Case EDI.Import.Common.ImportDoklady.IMPORT_TYPE.CSV


                    ' TextFieldParser only reads raw lines in the chosen encoding; the fields are
                    ' split by hand below.
                    Using txtFP As New Microsoft.VisualBasic.FileIO.TextFieldParser(Me.txtFile.Text, enc)

                    Dim s As String = ""
                    Dim aField() As String = Nothing


                    ' RowIndex is 1-based to match HeaderRow and DataFromRow.
                    Dim RowIndex As Integer = 1
                    Dim HeaderLoaded As Boolean = False

                    While txtFP.EndOfData = False

                        s = txtFP.ReadLine()


                        ' HeaderLoaded makes sure the header is parsed only once, while reading
                        ' continues to the end of the file to count rows.
                        If HeaderLoaded = False AndAlso RowIndex = importCls.HeaderRow Then

                            aField = s.Split(importCls.Delimiter)
                            Dim fieldIndex As Integer = 0

                            'iterace jednotlivými poli
                            For Each fieldInfo As Import.Common.ImportDoklady.FieldDefClass.FieldDefItem In importCls.FieldDefinition.Items

                                Dim fieldFound As Object = False

                                ' Both sides are trimmed and lower-cased before comparing, so a
                                ' field named Platba matches a header cell " PLATBA ".
                                For fieldIndex = 0 To aField.Length - 1
                                    If fieldInfo.FieldTargetName.Trim.ToLower = aField(fieldIndex).ToLower.Trim Then
                                        fieldFound = True
                                        ' The matching column position is written back into the
                                        ' field definition held by importCls.
                                        fieldInfo.FieldColID = fieldIndex
                                        Exit For
                                    End If
                                Next

                                ' One missing column is enough for BADFORMAT. The remaining fields
                                ' are not searched, so their FieldColID values stay as they were
                                ' before this call.
                                If fieldFound = False Then 'nenalezeno hledané pole
                                    ErrCode = ErrFileCode.BADFORMAT
                                    Exit For
                                End If

                            Next fieldInfo
                            HeaderLoaded = True
                        End If

                        RowIndex += 1
                    End While 'čtení řádků
                    importCls.RowCount = RowIndex - importCls.DataFromRow
                    End Using

                Case EDI.Import.Common.ImportDoklady.IMPORT_TYPE.XLS

                    Dim DTSrc As New DataTable("data")

                    Dim ExcelOleDBConn As New OleDb.OleDbConnection
                    Dim ExcelOleDBComm As New OleDb.OleDbCommand

                    Dim ItemIndex As Integer = 1
                    Dim HeaderLoaded As Boolean = False

                    ' HDR=NO makes the header arrive as an ordinary row, so it can be matched by
                    ' position like the CSV header. IMEX=1 with ImportMixedTypes=Text reads mixed
                    ' columns as text.
                    ExcelOleDBConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Me.txtFile.Text + ";Extended Properties='Excel 8.0;IMEX=1;HDR=NO;ImportMixedTypes=Text;TypeGuessRows=0;'"
                    Dim DTSchema As DataTable = Import.Common.ImportDoklady.GetSchemaTable(ExcelOleDBConn.ConnectionString)
                    ' The first row of the schema table supplies the sheet name used in the query.
                    Dim strSheetName As String = DTSchema.Rows(0).Item("TABLE_NAME")

                    ' Appends the dollar sign that marks a worksheet unless the name, ignoring a
                    ' trailing quote, already ends with one. Sheet1 becomes [Sheet1$], while 'My
                    ' Sheet$' is kept as it is.
                    ExcelOleDBComm.CommandText = "SELECT * FROM [" + strSheetName + If(strSheetName.TrimEnd("'"c).EndsWith("$"), "", "$") + "]"
                    ExcelOleDBComm.Connection = ExcelOleDBConn
                    Using oleDBAdp As New OleDb.OleDbDataAdapter
                        oleDBAdp.SelectCommand = ExcelOleDBComm
                        ' Fill opens a closed connection itself and closes it again, so the whole
                        ' sheet is in DTSrc before any row is checked.
                        oleDBAdp.Fill(DTSrc)
                    End Using

                    ExcelOleDBComm.Dispose()
                    ExcelOleDBConn.Close()

                    ' Same header logic as the CSV branch, applied to DataRow cells, and every row
                    ' is still counted.
                    For Each drSrc As DataRow In DTSrc.Rows

                        If HeaderLoaded = False AndAlso ItemIndex = importCls.HeaderRow Then
                            Dim fieldIndex As Integer = 0

                            'iterace jednotlivými poli
                            For Each fieldInfo As Import.Common.ImportDoklady.FieldDefClass.FieldDefItem In importCls.FieldDefinition.Items

                                Dim fieldFound As Object = False

                                For fieldIndex = 0 To drSrc.ItemArray.Length - 1
                                    ' Cells are converted with ToString, so headers are compared
                                    ' as text whatever type the provider assigned to the column.
                                    If fieldInfo.FieldTargetName.Trim.ToLower = drSrc(fieldIndex).ToString.ToLower.Trim Then
                                        fieldFound = True
                                        fieldInfo.FieldColID = fieldIndex
                                        Exit For
                                    End If
                                Next

                                If fieldFound = False Then 'nenalezeno hledané pole
                                    ErrCode = ErrFileCode.BADFORMAT
                                    Exit For
                                End If

                            Next fieldInfo
                            HeaderLoaded = True
                        End If

                        ItemIndex += 1

                    Next
                    DTSrc.Dispose()
                    ' Same arithmetic as CSV: 10 sheet rows with DataFromRow 2 give 11 - 2 = 9
                    ' data rows.
                    importCls.RowCount = ItemIndex - importCls.DataFromRow

            End Select

        Catch ex As Exception
            ' Any failure while opening or reading the file ends here as SYSTEMERR, such as
            ' malformed XML or a schema table with no sheet row.
            ErrCode = ErrFileCode.SYSTEMERR
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when a path is entered, the file exists and CheckImportFileFormat reports
    ''' NA. Each known failure shows its own message in IxlezaInfoPanel1 and returns False. An
    ''' exception returns False without a message.
    ''' </summary>
    Private Function VerifyImportFile() As Boolean
        Dim ex As Exception

        Try
            If Trim(txtFile.Text).Length = 0 Then
                IxlezaInfoPanel1.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("Zadejte vstupní soubor !"), Core.IxlezaInfoPanel.LabelTypes.Import, False)
                Return False
            End If

            If System.IO.File.Exists(Me.txtFile.Text) = False Then
                IxlezaInfoPanel1.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("Vstupní soubor na zadané cestě neexistuje!"), Core.IxlezaInfoPanel.LabelTypes.Import, False)
                Return False
            End If

            Dim FileSoCode As ErrFileCode = ErrFileCode.NA
            ' Relies on DefineCols having configured importCls for the selected format.
            CheckImportFileFormat(FileSoCode)

            Select Case FileSoCode
                Case ErrFileCode.BADFORMAT
                    IxlezaInfoPanel1.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("Vstupní soubor není ve správném formátu!"), Core.IxlezaInfoPanel.LabelTypes.Import, False)
                Case ErrFileCode.NOITEMS
                    IxlezaInfoPanel1.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("Vstupní soubor neobsahuje položky pro import!"), Core.IxlezaInfoPanel.LabelTypes.Import, False)
                Case ErrFileCode.SYSTEMERR
                    IxlezaInfoPanel1.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("Systémová chyba při kontrole vstupního souboru!"), Core.IxlezaInfoPanel.LabelTypes.Import, False)
            End Select

            If FileSoCode = ErrFileCode.NA Then
                Return True
            End If

            Return False

        Catch ex
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Configures importCls for the format selected in cboImportType: which fields to read, how the
    ''' file is laid out, and the import options. The second argument of each Add names what the
    ''' file must contain: a node path relative to each invoice for XML formats, and a column header
    ''' for CSV and XLS formats. Exceptions are swallowed, leaving importCls partly set.
    ''' </summary>
    Private Sub DefineCols()
        Try
            Select Case CInt(cboImportType.SelectedItem.DataValue)
                Case EDI.Import.ImportType.MoneyS4
                    ' ClearAll comes first so that fields from an earlier run or another format do
                    ' not remain.
                    importCls.FieldDefinition.ClearAll()
                    importCls.FieldDefinition.Add("VARNUM", "VariabilniSymbol", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_TEXT)
                    importCls.FieldDefinition.Add("PAID", "Uhrady", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_NUM_DBL_DOT)
                    importCls.FieldDefinition.Add("CURRPAY", "Mena/Kod", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_TEXT)
                    importCls.FieldDefinition.Add("DATE", "DatumUhrady", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_DATE_YYYY_MM_DD)
                    importCls.XMLPathInvoices = "/S5Data/FakturaVydanaList/FakturaVydana"
                    importCls.ImportFormat = EDI.Import.Common.ImportDoklady.IMPORT_TYPE.XML
                    importCls.CodePage = ""
                    importCls.PaymentIsIncrement = False
                    importCls.ReversedImport = False
                    importCls.CentreID = -1
                    importCls.DefaultMena = "CZK"
                    importCls.TypDokladu = Core.NETCore.Doklady.Vydane.Enums.Typy.FVZ
                ' Same fields and path as the previous case; only ReversedImport True and CentreID
                ' 4 differ.
                Case EDI.Import.ImportType.MoneyS4_TENA
                    importCls.FieldDefinition.ClearAll()
                    importCls.FieldDefinition.Add("VARNUM", "VariabilniSymbol", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_TEXT)
                    importCls.FieldDefinition.Add("PAID", "Uhrady", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_NUM_DBL_DOT)
                    importCls.FieldDefinition.Add("CURRPAY", "Mena/Kod", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_TEXT)
                    importCls.FieldDefinition.Add("DATE", "DatumUhrady", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_DATE_YYYY_MM_DD)
                    importCls.XMLPathInvoices = "/S5Data/FakturaVydanaList/FakturaVydana"
                    importCls.ImportFormat = EDI.Import.Common.ImportDoklady.IMPORT_TYPE.XML
                    importCls.CodePage = ""
                    importCls.PaymentIsIncrement = False
                    importCls.ReversedImport = True
                    importCls.CentreID = 4
                    importCls.DefaultMena = "CZK"
                    importCls.TypDokladu = Core.NETCore.Doklady.Vydane.Enums.Typy.FVZ
                Case EDI.Import.ImportType.PetrsoftUhrady
                    importCls.FieldDefinition.ClearAll()
                    importCls.FieldDefinition.Add("VARNUM", "Variabilní", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_TEXT)
                    importCls.FieldDefinition.Add("PAID", "Platba", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_NUM_DBL_DOT)
                    importCls.FieldDefinition.Add("CURRPAY", "Měna platby", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_TEXT)
                    importCls.FieldDefinition.Add("DATE", "Zapl. dne", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_DATE_DEFAULT)
                    importCls.DataFromRow = 3
                    importCls.HeaderRow = 2
                    importCls.ImportFormat = EDI.Import.Common.ImportDoklady.IMPORT_TYPE.CSV
                    importCls.Delimiter = ";"
                    importCls.CodePage = ""
                    ' This is the only format here with PaymentIsIncrement set to True.
                    importCls.PaymentIsIncrement = True
                    importCls.ReversedImport = False
                    importCls.CentreID = -1
                    importCls.DefaultMena = "CZK"
                    importCls.TypDokladu = Core.NETCore.Doklady.Vydane.Enums.Typy.FVZ
                ' The issued and received variants share one layout; only TypDokladu below
                ' differs.
                Case EDI.Import.ImportType.PohodaUhradyPrijate, EDI.Import.ImportType.PohodaUhradyVydane

                    importCls.FieldDefinition.ClearAll()
                    importCls.FieldDefinition.Add("VARNUM", "Varsym", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_TEXT)
                    importCls.FieldDefinition.Add("PAID", "Likvhradí", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_NUM_DBL_DOT)
                    importCls.FieldDefinition.Add("PAIDCM", "CM likvhradí", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_NUM_DBL_DOT)
                    importCls.FieldDefinition.Add("CURRPAY", "Cizí měna", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_TEXT)
                    importCls.FieldDefinition.Add("DATE", "Likv", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_DATE_DEFAULT)
                    importCls.DataFromRow = 2
                    importCls.HeaderRow = 1
                    importCls.ImportFormat = EDI.Import.Common.ImportDoklady.IMPORT_TYPE.XLS
                    importCls.PaymentIsIncrement = False
                    importCls.ReversedImport = False
                    importCls.CentreID = -1
                    importCls.DefaultMena = "CZK"

                    ' Received payments map to FVP and issued ones to FVZ.
                    If CInt(cboImportType.SelectedItem.DataValue) = EDI.Import.ImportType.PohodaUhradyPrijate Then
                        importCls.TypDokladu = Core.NETCore.Doklady.Vydane.Enums.Typy.FVP
                    Else
                        importCls.TypDokladu = Core.NETCore.Doklady.Vydane.Enums.Typy.FVZ
                    End If
                ' Same as the previous case except for the currency column header and DefaultMena
                ' EUR.
                Case EDI.Import.ImportType.PohodaUhradyPrijateSK, EDI.Import.ImportType.PohodaUhradyVydaneSK
                    importCls.FieldDefinition.ClearAll()
                    importCls.FieldDefinition.Add("VARNUM", "Varsym", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_TEXT)
                    importCls.FieldDefinition.Add("PAID", "Likvhradí", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_NUM_DBL_DOT)
                    importCls.FieldDefinition.Add("PAIDCM", "CM likvhradí", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_NUM_DBL_DOT)
                    importCls.FieldDefinition.Add("CURRPAY", "Cudzia mena", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_TEXT)
                    importCls.FieldDefinition.Add("DATE", "Likv", EDI.Import.Common.ImportDoklady.FIELD_TYPES.F_DATE_DEFAULT)
                    importCls.DataFromRow = 2
                    importCls.HeaderRow = 1
                    importCls.ImportFormat = EDI.Import.Common.ImportDoklady.IMPORT_TYPE.XLS
                    importCls.PaymentIsIncrement = False
                    importCls.ReversedImport = False
                    importCls.CentreID = -1
                    importCls.DefaultMena = "EUR"

                    If CInt(cboImportType.SelectedItem.DataValue) = EDI.Import.ImportType.PohodaUhradyPrijateSK Then
                        importCls.TypDokladu = Core.NETCore.Doklady.Vydane.Enums.Typy.FVP
                    Else
                        importCls.TypDokladu = Core.NETCore.Doklady.Vydane.Enums.Typy.FVZ
                    End If
            End Select
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' SetTlacitkaRun runs after Start so that, while bg reports IsWorking, it expands the form and
    ''' locks the controls.
    ''' </summary>
    Private Sub ImportWithBGWorker()
        bg.Start()
        SetTlacitkaRun()
    End Sub

    ''' <summary>
    ''' Runs as bg's work routine and imports using the configuration and column positions already
    ''' stored on importCls. Completion and errors come back through importCls events, not through
    ''' this handler.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        importCls.ImportPayment(Me.txtFile.Text)
    End Sub

    ''' <summary>
    ''' Stores the response before calling WorkCompleted, so InfoMessage, reached through
    ''' InfoAfterProcess, reports this run.
    ''' </summary>
    Private Sub Export_WorkCompleted(ByVal response As EDI.Import.ImportResponse) Handles importCls.WorkCompleted
        imprespNew = response
        WorkCompleted()
    End Sub

    ''' <summary>
    ''' Shows the message for LastErr on the UI thread and restores the buttons. Only SYSTEM_ERROR
    ''' has its own text; every other value gets the generic text.
    ''' </summary>
    Private Sub ErrorRaised()

        If Me.InvokeRequired Then
            Dim CallBack As New ErrorRaised_CallBack(AddressOf ErrorRaised)
            Me.Invoke(CallBack, New Object() {})
            Exit Sub
        End If

        Select Case LastErr
            Case Import.Common.ImportDoklady.ImportErrorCode.SYSTEM_ERROR
                Me.IxlezaInfoPanel1.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("Nastala systémová chyba při importu úhrad!"), Core.IxlezaInfoPanel.LabelTypes.Import, False)
            Case Else
                Me.IxlezaInfoPanel1.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("Nastala neidentifikovaná chyba při importu úhrad!"), Core.IxlezaInfoPanel.LabelTypes.Import, False)
        End Select
        SetTlacitkaRun()
    End Sub

    ''' <summary>
    ''' Records the code, cancels bg and shows the message. Codes other than SYSTEM_ERROR leave
    ''' LastErr at its earlier value.
    ''' </summary>
    Private Sub Error_Raised(ByVal nError As Import.Common.ImportDoklady.ImportErrorCode) Handles importCls.OnError

        Dim ex As Exception

        Try
            Select Case nError
                Case EDI.Import.Common.ImportDoklady.ImportErrorCode.SYSTEM_ERROR
                    LastErr = EDI.Import.Common.ImportDoklady.ImportErrorCode.SYSTEM_ERROR
            End Select
            bg.Cancel()
            ErrorRaised()
        Catch ex
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Runs when WorkCompleted raises InfoAfterProcess, already on the UI thread. A successful
    ''' response with a description gets a short panel message. A successful one without a
    ''' description opens FrmImportResult modally with the added, ignored and failed counts. An
    ''' unsuccessful response gets an error message.
    ''' </summary>
    Private Sub InfoMessage() Handles Me.InfoAfterProcess
        Dim frm As FrmImportResult
        If imprespNew.Successfully = True Then
            If imprespNew.Description <> Nothing Then
                IxlezaInfoPanel1.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("Import souboru dokončen úspěšně."), Core.IxlezaInfoPanel.LabelTypes.Import, False)
            Else
                frm = Nothing
                frm = New FrmImportResult(Me.txtFile.Text, imprespNew.SuccessfulAdd, imprespNew.IgnoredAdd, imprespNew.UnSuccessfulAdd)
                frm.ShowDialog()
                frm.Dispose()
            End If
        Else
            IxlezaInfoPanel1.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("Nastala chyba při importu úhrad!"), Core.IxlezaInfoPanel.LabelTypes.Import, False)
        End If
    End Sub

    ''' <summary>
    ''' Switches to the UI thread, restores the collapsed layout and re-enables the controls. It
    ''' then raises InfoAfterProcess, so the result is shown after the layout is back.
    ''' </summary>
    Private Sub WorkCompleted()

        If Me.InvokeRequired Then
            Dim CallBack As New WorkCompleted_CallBack(AddressOf WorkCompleted)
            Me.Invoke(CallBack, New Object() {})
            Exit Sub
        End If

        Me.Size = New System.Drawing.Size(FormWidth, 253)
        Me.Panel2.Visible = False
        Me.BtnOK.Enabled = True
        Me.btnSelectFile.Enabled = True
        Me.BtnStorno.Enabled = True
        Me.cboImportType.Enabled = True

        RaiseEvent InfoAfterProcess()

    End Sub

    ''' <summary>
    ''' Forwards progress from importCls; SetProgress handles the switch to the UI thread itself.
    ''' </summary>
    Private Sub Export_OnProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String) Handles importCls.OnProgress
        SetProgress(TotalSteps, TotalStepsIndex, TotalStepsText, StepMax, StepValue, StepText)
    End Sub

    ''' <summary>
    ''' Sets the layout from bg's state. While bg works with no pending cancel, the form is tall,
    ''' Panel2 is shown and the four controls are disabled. When bg is not working, has a pending
    ''' cancel or is Nothing, the form is collapsed with the controls enabled. The info panel is
    ''' hidden only in the not-working and Nothing cases.
    ''' </summary>
    Private Sub SetTlacitkaRun()
        Try
            If bg IsNot Nothing Then
                If bg.IsWorking = True Then
                    Me.BtnOK.Enabled = False
                    Me.BtnStorno.Enabled = False
                    Me.cboImportType.Enabled = False
                    Me.btnSelectFile.Enabled = False

                    Me.Size = New System.Drawing.Size(FormWidth, FormHeight)
                    Me.Panel2.Visible = True
                    ' A pending cancel overrides the working layout set just above.
                    If bg.CancelPending = True Then
                        Me.Size = New System.Drawing.Size(FormWidth, 253)
                        Me.Panel2.Visible = False
                        Me.BtnOK.Enabled = True
                        Me.BtnStorno.Enabled = True
                        Me.cboImportType.Enabled = True
                        Me.btnSelectFile.Enabled = True
                    Else
                        Me.BtnOK.Enabled = False
                        Me.BtnStorno.Enabled = False
                        Me.cboImportType.Enabled = False
                        Me.btnSelectFile.Enabled = False
                    End If
                Else
                    Me.Size = New System.Drawing.Size(FormWidth, 253)
                    Me.Panel2.Visible = False
                    Me.BtnOK.Enabled = True
                    Me.BtnStorno.Enabled = True
                    Me.cboImportType.Enabled = True
                    Me.btnSelectFile.Enabled = True
                    Me.IxlezaInfoPanel1.Visible = False
                End If
            Else
                Me.Size = New System.Drawing.Size(FormWidth, 253)
                Me.BtnOK.Enabled = True
                Me.BtnStorno.Enabled = True
                Me.cboImportType.Enabled = True
                Me.btnSelectFile.Enabled = True
                Me.Panel2.Visible = False
                Me.IxlezaInfoPanel1.Visible = False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region "Evenemt handlery"

    ''' <summary>
    ''' Refills the format list when the direction changes, but not during construction.
    ''' </summary>
    Private Sub cboTypDoc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTypDoc.ValueChanged
        If bLoaded Then
            FillImportTypeCombo(cboImportType)
        End If
    End Sub

    ''' <summary>
    ''' MKSoftUhrady opens the separate frmImportUhrad form, owned by this form and not modal.
    ''' </summary>
    Private Sub cboImportType_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboImportType.ValueChanged
        If bLoaded AndAlso Me.cboImportType.SelectedItem IsNot Nothing Then
            If CInt(Me.cboImportType.SelectedItem.DataValue) = EDI.Import.ImportType.MKSoftUhrady Then
                Dim frmImp As New frmImportUhrad
                frmImp.Show(Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts an import. DefineCols runs first because VerifyImportFile checks the file against
    ''' that configuration. The listed types run on bg and report through importCls events. Any
    ''' other type goes to the Case Else branch inside a task window opened by TaskShow and closed
    ''' by TaskHide.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Dim frm As FrmImportResult = Nothing
        DefineCols()

        If VerifyImportFile() = False Then Exit Sub

        Dim ImpResp As Import.ImportResponse = New Import.ImportResponse(False, "", Nothing, Nothing, Nothing)

        Select Case CInt(Me.cboImportType.SelectedItem.DataValue)
            Case Import.ImportType.MoneyS4
                ImportWithBGWorker()
            Case Import.ImportType.MoneyS4_TENA
                ImportWithBGWorker()
            Case Import.ImportType.PetrsoftUhrady
                ImportWithBGWorker()
            Case Import.ImportType.PohodaUhradyVydaneSK
                ImportWithBGWorker()
            Case Import.ImportType.PohodaUhradyVydane
                ImportWithBGWorker()
            Case Import.ImportType.PohodaUhradyPrijateSK
                ImportWithBGWorker()
            Case Import.ImportType.PohodaUhradyPrijate
                ImportWithBGWorker()
            Case Else
                Me.Size = New System.Drawing.Size(FormWidth, 253)
                Core.NETCore.UserInterface.UI.TaskShow(Nothing, "Probíhá import dat do systému Ixleza", "Probíhá import dat z informačních systémů třetích stran", "Formát dat : " & cboImportType.SelectedItem.DisplayText)

                Select Case CType(Me.cboImportType.SelectedItem.DataValue, Import.ImportType)
                    Case Import.ImportType.MKSoftUhrady


                End Select

                Core.NETCore.UserInterface.UI.TaskHide()
                ' Same three outcomes as InfoMessage, read from the local ImpResp.
                If ImpResp.Successfully = True Then
                    If ImpResp.Description <> Nothing Then
                        IxlezaInfoPanel1.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("Import úhrad dokončen úspěšně!"), Core.IxlezaInfoPanel.LabelTypes.Import, False)
                    Else
                        frm = New FrmImportResult(Me.txtFile.Text, ImpResp.SuccessfulAdd, ImpResp.IgnoredAdd, ImpResp.UnSuccessfulAdd)
                        frm.ShowDialog()
                        frm.Dispose()
                    End If
                Else
                    IxlezaInfoPanel1.InitInfoPanel("", Ixleza.Controls.TSaver.TranslateObject("Nastala chyba při importu úhrad!"), Core.IxlezaInfoPanel.LabelTypes.Chyba, False)
                End If

                ImpResp = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Closes with DialogResult.Cancel; the button is disabled while bg works.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Sets the file filter from the selected format, and formats not listed open the dialog
    ''' without a filter. The path is replaced only when the user confirms the dialog.
    ''' </summary>
    Private Sub btnSelectFile_Click(sender As System.Object, e As System.EventArgs) Handles btnSelectFile.Click
        Dim openFileDlg As New OpenFileDialog

        Select Case CInt(Me.cboImportType.SelectedItem.DataValue)
            Case 3, Import.ImportType.MoneyS4
                openFileDlg.Filter = "soubory XML (*.xml)|*.xml"
            Case Import.ImportType.PohodaUhradyVydane, Import.ImportType.PohodaUhradyPrijate, Import.ImportType.PohodaUhradyVydaneSK
                openFileDlg.Filter = "Microsoft Excel  (*.xls)|*.xls"
            Case Import.ImportType.PetrsoftUhrady
                openFileDlg.Filter = "Microsoft Excel  (*.csv)|*.csv"
        End Select

        If openFileDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.txtFile.Text = openFileDlg.FileName
        End If

    End Sub
#End Region

End Class
