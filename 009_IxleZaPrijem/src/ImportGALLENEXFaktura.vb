' Imports one semicolon-separated CSV file as a received invoice for the partner given to the
' constructor. Nacist fills the centre and currency combos, and GetKurzy fills the exchange-rate
' fields. Picking a file calls FillDeliveryNotesFromFile, which parses the file into a single
' Faktura with PolozkaFaktury items. That invoice is stored in InvoicesFromFile and shown in a
' two-band grid, invoice over items. Ticked rows are passed to Import, which creates a document
' and its items through NETCore and collects the new document IDs in IDs. Loaded keeps the
' currency handler quiet while the combo is filling, and ImportDone decides the dialog result on
' close.
Imports Core
Public Class ImportGALLENEXFaktura
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' In-memory invoice built from one CSV file: header values plus its parsed item rows in Items.
    ''' </summary>
    Public Class Faktura
        Public Property IdFaktury As String
        Public Property CisloFaktury As String
        Public Property CenaCelkem As String
        Public Property Datum As Date
        Public Property Exist As Boolean
        Public Property Items As ArrayList

        ''' <summary>
        ''' Datum arrives as a String and is converted implicitly into the Date property, so the
        ''' caller's value must be parseable as a date. Items starts empty so rows can be appended
        ''' right away.
        ''' </summary>
        Public Sub New(ByVal IdFaktury As String, ByVal CisloFaktury As String, ByVal CenaCelkem As String, ByVal Datum As String)
            Me.IdFaktury = IdFaktury
            Me.CisloFaktury = CisloFaktury
            Me.CenaCelkem = CenaCelkem
            Me.Datum = Datum
            Me.Items = New ArrayList
        End Sub

        Private Sub AddItem(ByVal item As PolozkaFaktury)
            Items.Add(item)
        End Sub

        Private Function GetItemsCount(ByVal item As PolozkaFaktury) As Integer
            Return Items.Count
        End Function
    End Class

    ''' <summary>
    ''' One parsed CSV row: supplier code, name, quantity, unit price and currency, as passed in by
    ''' FillDeliveryNotesFromFile.
    ''' </summary>
    Public Class PolozkaFaktury
        Public Property GALLENEXCode As String
        Public Property GALLENEXName As String
        Public Property Qty As Double
        Public Property Price As Double
        Public Property Currency As String

        Private iIDPartner As Integer = -1

        ''' <summary>
        ''' Id is accepted but not stored; only the five other arguments are kept.
        ''' </summary>
        Public Sub New(ByVal Id As Integer, ByVal GALLENEXCode As String, ByVal GALLENEXName As String, ByVal Qty As Double, ByVal Price As Double, ByVal Currency As String)
            Me.GALLENEXCode = GALLENEXCode
            Me.GALLENEXName = GALLENEXName
            Me.Qty = Qty
            Me.Price = Price
            Me.Currency = Currency
        End Sub
    End Class

    ''' <summary>
    ''' Partner ID from the constructor. It stays -1 until set, and Nacist and Import both branch on
    ''' its value.
    ''' </summary>
    Private iIDPartner As Integer = -1

    ''' <summary>
    ''' Loaded is False while CboMena1 is being filled, so CboMena1_ValueChanged skips GetKurzy
    ''' during the fill. ImportDone is set after an import run and picks OK over Cancel in
    ''' BtnClose_Click.
    ''' </summary>
    Dim Loaded As Boolean = False
    Dim ImportDone As Boolean = False

    ''' <summary>
    ''' IDs of the documents created by the last Import call, cleared at its start and exposed
    ''' read-only through IDs.
    ''' </summary>
    Private iIDs As New List(Of Integer)
    ''' <summary>
    ''' Invoices parsed from the chosen file. FillDeliveryNotesFromFile clears it and adds exactly
    ''' one entry, which Import then walks.
    ''' </summary>
    Public InvoicesFromFile As New List(Of Faktura)
    ReadOnly Property IDs As List(Of Integer)
        Get
            Return iIDs
        End Get
    End Property
    ''' <summary>
    ''' Nacist must run after InitializeComponent and after iIDPartner is set, because it fills
    ''' designer controls and branches on the partner.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        iIDPartner = IDPartner
        Me.Nacist()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Nacteni ciselníků do combo
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Nacist()
        ' Any failure is reported through HandleErr instead of thrown, so the form still opens
        ' with whatever was filled so far.
        Try

            ' naplneni comba stredisek

            NETCore.Strediska.UI.FillListOfStrediska(Me.CboStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            btn_ImportStart.Visible = True
            ImportDone = False


            ' Without a positive partner ID, the currency combo and rate fields stay unfilled and
            ' ChkBezDPH keeps its designer state.
            If iIDPartner > 0 Then

                Dim CurrencyId As Integer = 0
                CurrencyId = NETCore.Partneri.Partner.IDCurrency(iIDPartner)
                Dim RegionId As NETCore.WorldRegions.Region.Regions = NETCore.Partneri.Partner.Region(iIDPartner).IDRegion

                ' Both branches fill the currency combo the same way, preselecting the partner's
                ' currency. They differ only in ChkBezDPH: outside CZ it is enabled and checked
                ' when PlatceDPH is true; in CZ it is disabled and unchecked.
                If RegionId <> NETCore.WorldRegions.Region.Regions.CZ Then
                    ' Filling the combo raises ValueChanged. With Loaded False the handler returns
                    ' early, and GetKurzy is called once explicitly after the fill.
                    Loaded = False
                    NETCore.Ciselniky.Ciselnik.FillList(19, Me.CboMena1, 2, CurrencyId, True, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)
                    Loaded = True
                    If NETCore.Partneri.Partner.PlatceDPH(iIDPartner) Then
                        Me.ChkBezDPH.Checked = True
                        Me.ChkBezDPH.Enabled = True
                    Else
                        Me.ChkBezDPH.Checked = False
                        Me.ChkBezDPH.Enabled = True
                    End If
                    Call GetKurzy()
                Else
                    Loaded = False
                    NETCore.Ciselniky.Ciselnik.FillList(19, Me.CboMena1, 2, CurrencyId, True, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)

                    Loaded = True
                    Me.ChkBezDPH.Enabled = False
                    Me.ChkBezDPH.Checked = False
                    Call GetKurzy()
                End If

            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Loaded is set back here as well, so a failed fill does not leave the currency
            ' handler disabled for good.
            Loaded = True
        End Try

    End Sub
    ''' <summary>
    ''' Reads the buy rate for the currency selected in CboMena1 and copies it into both rate
    ''' fields. With no selected item the access throws, and the error goes to HandleErr with the
    ''' fields unchanged.
    ''' </summary>
    Private Sub GetKurzy()
        Try

            Me.nm_Kurz.Value = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.BuyRate, Me.CboMena1.SelectedItem.DataValue, -1).exRateBuy
            Me.nm_KurzDPH.Value = Me.nm_Kurz.Value

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Enables the import button only while at least one grid row is ticked, using
    ''' SelectedImportsCount.
    ''' </summary>
    Private Sub SetTlacitka()
        Try


            Dim Cntr As Integer = SelectedImportsCount()
            If Cntr > 0 Then
                Me.btn_ImportStart.Enabled = True
            Else
                Me.btn_ImportStart.Enabled = False
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Counts top-level grid rows whose Selected cell is True. Unlike btn_ImportStart_Click, it
    ''' also counts rows that are filtered out.
    ''' </summary>
    Private Function SelectedImportsCount() As Integer
        Dim i As Integer = 0
        Dim CountOfSelected As Integer = 0
        For i = 0 To Me.grd.Rows.Count - 1
            If Me.grd.Rows(i).Cells("Selected").Value = True Then
                CountOfSelected = CountOfSelected + 1
            End If
        Next
        Return CountOfSelected
    End Function

    ''' <summary>
    ''' Parses the file named in txtFilePath into one Faktura, checks whether that invoice number
    ''' already exists for the partner, and binds a parent/child DataSet to the grid.
    ''' </summary>
    Private Sub FillDeliveryNotesFromFile()
        Dim DatabaseExist As Boolean = False
        InvoicesFromFile.Clear()
        Dim currentInvoice As Faktura
        Dim strFilePath As String = Me.txtFilePath.Text
        Dim recordID As Integer = 0
        Call NETCore.UserInterface.MainForm.GetNew.RaiseProgress(100, 25, "Načítání hlaviček faktur: ")

        ' The invoice number is the file name without its folder and without ".csv", e.g.
        ' C:\data\F123.csv gives "F123". Replace ignores case, so a ".CSV" ending is removed
        ' as well.
        Dim FakturaId As String = Microsoft.VisualBasic.Strings.Replace(strFilePath.Substring(strFilePath.LastIndexOf("\") + 1), ".csv", "", 1, -1, CompareMethod.Text)
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(strFilePath,
                                                              System.Text.Encoding.UTF8)
        MyReader.TextFieldType = FileIO.FieldType.Delimited
        MyReader.Delimiters = New String() {";"}
        Dim currentRow As String()
        ' The first line is read and dropped as the header row.
        MyReader.ReadFields()

        ' The total starts at 0, and each parsed row adds quantity times price to it. For example,
        ' rows 2 × 10.5 and 1 × 4 give 25.
        currentInvoice = New Faktura(-1, FakturaId, 0, Now())

        ' A malformed or short line is reported and skipped, so the invoice keeps every row that
        ' parsed. A number that fails to convert raises another exception type, which is not
        ' caught here.
        Do While Not MyReader.EndOfData
            Try
                currentRow = MyReader.ReadFields()

                ' Only fields 2 (code), 3 (name), 5 (quantity) and 7 (unit price) are used. A row
                ' with fewer than eight fields throws IndexOutOfRangeException, which the Catch
                ' below reports and skips like a malformed line.
                currentInvoice.Items.Add(New PolozkaFaktury(-1, currentRow(2), currentRow(3), currentRow(5), currentRow(7), ""))
                ' CenaCelkem is a String, so each step parses it, adds, and stores text again. The
                ' quantity goes through CDbl here, the same as the item keeps it.
                currentInvoice.CenaCelkem += CDbl(currentRow(5)) * currentRow(7)

            Catch ex As Exception When TypeOf ex Is Microsoft.VisualBasic.FileIO.MalformedLineException OrElse TypeOf ex Is IndexOutOfRangeException
                Ixleza.Controls.UI.MsgboxTranslated("Chyba nacitani csv souboru ", MsgBoxStyle.OkOnly, Nothing, "")

            End Try
        Loop
        End Using
        ' The invoice is added even when no rows parsed, giving a header with total 0 and no
        ' items.
        InvoicesFromFile.Add(currentInvoice)


        ' This check, used for the strike-through, asks about the received invoice kind, the
        ' same kind that Import checks again.
        If NETCore.Doklady.Prijate.Doklad.Exist(NETCore.Doklady.Vydane.Enums.Druhy.FakturaPrijata, iIDPartner, currentInvoice.CisloFaktury) Then
            currentInvoice.Exist = True
        Else
            currentInvoice.Exist = False
        End If

        ' The Faktura table becomes grid band 0 and FakturyItems becomes band 1.
        ' grd_InitializeLayout addresses these columns by name, so renaming one here needs the
        ' same change there.
        Dim dsDokladyKSummary As DataSet = New DataSet("data")
        dsDokladyKSummary.Tables.Add("Faktury")
        dsDokladyKSummary.Tables.Add("FakturyItems")

        dsDokladyKSummary.Tables("Faktury").Columns.Add("Selected", Type.GetType("System.Boolean"))
        dsDokladyKSummary.Tables("Faktury").Columns.Add("Exist", Type.GetType("System.Int32"))
        dsDokladyKSummary.Tables("Faktury").Columns.Add("CisloFaktury", Type.GetType("System.String"))
        dsDokladyKSummary.Tables("Faktury").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        dsDokladyKSummary.Tables("Faktury").Columns.Add("Datum", Type.GetType("System.DateTime"))

        dsDokladyKSummary.Tables("FakturyItems").Columns.Add("CisloFaktury", Type.GetType("System.String"))
        dsDokladyKSummary.Tables("FakturyItems").Columns.Add("Kod", Type.GetType("System.String"))
        dsDokladyKSummary.Tables("FakturyItems").Columns.Add("Nazev", Type.GetType("System.String"))
        dsDokladyKSummary.Tables("FakturyItems").Columns.Add("PocetKusu", Type.GetType("System.String"))
        dsDokladyKSummary.Tables("FakturyItems").Columns.Add("CenaMJ", Type.GetType("System.Decimal"))
        dsDokladyKSummary.Tables("FakturyItems").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        dsDokladyKSummary.Tables("FakturyItems").Columns.Add("Mena", Type.GetType("System.String"))
        dsDokladyKSummary.Tables("FakturyItems").Columns.Add("Exist", Type.GetType("System.Boolean"))


        Dim row As DataRow
        row = dsDokladyKSummary.Tables("Faktury").NewRow
        ' An invoice that already exists starts unticked and gets Exist = 1, which
        ' grd_InitializeRow uses to strike the row out and lock it.
        row("Selected") = IIf(currentInvoice.Exist = False, True, False)
        row("Exist") = IIf(currentInvoice.Exist = True, 1, 0)
        row("CisloFaktury") = currentInvoice.CisloFaktury
        row("CenaCelkem") = NETCore.Database.cSysnum(currentInvoice.CenaCelkem)
        row("Datum") = currentInvoice.Datum
        dsDokladyKSummary.Tables("Faktury").Rows.Add(row)

        ' Each item row repeats the invoice number so the relation below can attach it to its
        ' parent row.
        For Each DetailItem As PolozkaFaktury In currentInvoice.Items
            Dim rowDetail As DataRow
            rowDetail = dsDokladyKSummary.Tables("FakturyItems").NewRow
            rowDetail("CisloFaktury") = currentInvoice.CisloFaktury
            rowDetail("Kod") = DetailItem.GALLENEXCode
            rowDetail("Nazev") = DetailItem.GALLENEXName
            rowDetail("PocetKusu") = DetailItem.Qty
            rowDetail("CenaMJ") = NETCore.Database.cSysnum(DetailItem.Price)
            rowDetail("CenaCelkem") = NETCore.Database.cSysnum(DetailItem.Price * DetailItem.Qty)
            rowDetail("Mena") = DetailItem.Currency
            rowDetail("Exist") = False
            dsDokladyKSummary.Tables("FakturyItems").Rows.Add(rowDetail)
        Next

        ' The relation has to exist before binding; without it the grid gets no second band and
        ' Bands(1) in grd_InitializeLayout fails. Binding to the DataSet with one relation is what
        ' shows the items nested under the invoice.
        dsDokladyKSummary.Relations.Add(dsDokladyKSummary.Tables("Faktury").Columns("CisloFaktury"), dsDokladyKSummary.Tables("FakturyItems").Columns("CisloFaktury"))
        Me.grd.DataSource = dsDokladyKSummary


        Call NETCore.UserInterface.MainForm.GetNew.RaiseProgress(100, 100, "Faktury načteny.")

    End Sub

    ''' <summary>
    ''' If the dialog is cancelled but txtFilePath already holds a path, that earlier file is parsed
    ''' again.
    ''' </summary>
    Private Sub btnGetEdiOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetEdiOnline.Click

        Dim ofd As System.Windows.Forms.OpenFileDialog = New System.Windows.Forms.OpenFileDialog
        ofd.InitialDirectory = "c:\"

        ofd.Filter = "txt files (*.csv)|*.csv|All files (*.*)|*.*"
        ' FilterIndex is 1-based, so 2 preselects the "All files" entry rather than the CSV
        ' filter.
        ofd.FilterIndex = 2
        ofd.RestoreDirectory = True

        If ofd.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Me.txtFilePath.Text = ofd.FileName
        End If
        If Me.txtFilePath.Text.Length > 0 Then
            FillDeliveryNotesFromFile()
        End If

    End Sub

    ''' <summary>
    ''' Band 0 is the invoice table and band 1 its items; both must exist when the layout is
    ''' initialised.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            'Rows
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Bands(1).ColHeaderLines = 2
            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
            ' This assignment overrides ExtendLastColumn set above, so columns are resized to fit.
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Sloupce Zobrazit 
            Me.grd.DisplayLayout.Bands(0).Columns("Selected").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox

            Me.grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            Me.grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50
            ' Exist stays hidden in both bands; it only drives row styling in grd_InitializeRow.
            Me.grd.DisplayLayout.Bands(0).Columns("Exist").Hidden = True

            CType(Me.grd.DisplayLayout.Bands(0).Columns("Selected").Header, Infragistics.Win.UltraWinGrid.ColumnHeader).Caption = ""
            CType(Me.grd.DisplayLayout.Bands(0).Columns("CisloFaktury").Header, Infragistics.Win.UltraWinGrid.ColumnHeader).Caption = "Číslo dokladu"
            CType(Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header, Infragistics.Win.UltraWinGrid.ColumnHeader).Caption = " Celková cena dokladu"
            CType(Me.grd.DisplayLayout.Bands(0).Columns("Datum").Header, Infragistics.Win.UltraWinGrid.ColumnHeader).Caption = "Datum vystavení dokaldu"

            ' VisiblePosition places the number, then the date, then the total, after the
            ' unpositioned Selected column.
            Me.grd.DisplayLayout.Bands(0).Columns("CisloFaktury").Header.VisiblePosition = 1
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.VisiblePosition = 4
            Me.grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 2

            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' Digit grouping uses spaces in the format string; 1234567.5 shows as 1 234 567.50.
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Format = "# ### ##0.00"

            Me.grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"


            ' The items band hides its own invoice number, since the parent row already shows it.
            Me.grd.DisplayLayout.Bands(1).Columns("Exist").Hidden = True
            Me.grd.DisplayLayout.Bands(1).Columns("CisloFaktury").Hidden = True
            CType(Me.grd.DisplayLayout.Bands(1).Columns("CisloFaktury").Header, Infragistics.Win.UltraWinGrid.ColumnHeader).Caption = "Číslo dokladu"
            CType(Me.grd.DisplayLayout.Bands(1).Columns("Kod").Header, Infragistics.Win.UltraWinGrid.ColumnHeader).Caption = "Objednací " & vbCrLf & " číslo"
            CType(Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header, Infragistics.Win.UltraWinGrid.ColumnHeader).Caption = "Cena položky"
            CType(Me.grd.DisplayLayout.Bands(1).Columns("CenaMJ").Header, Infragistics.Win.UltraWinGrid.ColumnHeader).Caption = " Cena MJ"
            CType(Me.grd.DisplayLayout.Bands(1).Columns("Nazev").Header, Infragistics.Win.UltraWinGrid.ColumnHeader).Caption = "Název položky"
            CType(Me.grd.DisplayLayout.Bands(1).Columns("PocetKusu").Header, Infragistics.Win.UltraWinGrid.ColumnHeader).Caption = "Počet kusů"
            CType(Me.grd.DisplayLayout.Bands(1).Columns("Mena").Header, Infragistics.Win.UltraWinGrid.ColumnHeader).Caption = "Měna"
            Me.grd.DisplayLayout.Bands(1).Columns("Kod").Width = 50
            Me.grd.DisplayLayout.Bands(1).Columns("Nazev").Width = 150
            Me.grd.DisplayLayout.Bands(1).Columns("PocetKusu").Width = 25
            Me.grd.DisplayLayout.Bands(1).Columns("Mena").Width = 35
            Me.grd.DisplayLayout.Bands(1).Columns("CenaMJ").Width = 50
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Width = 50
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.grd.DisplayLayout.Bands(1).Columns("CenaMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"
            Me.grd.DisplayLayout.Bands(1).Columns("CenaMJ").Format = "# ### ##0.00"

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Runs for rows of both bands. Item rows carry a Boolean False in Exist, so only invoice rows
    ''' with Exist = 1 are styled.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow

        If e.Row.Cells.Item("Exist").Value = 1 Then
            e.Row.Cells.Item("CisloFaktury").Appearance.ForeColor = Color.DimGray
            ' The row gets strike-through, but the invoice number cell is explicitly exempted so
            ' the number stays readable in gray.
            e.Row.Cells.Item("CisloFaktury").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            e.Row.CellAppearance.ForeColor = Color.DimGray

            ' NoEdit keeps an existing invoice's checkbox from being ticked.
            e.Row.Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        End If
    End Sub


    Private Sub CboMena1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMena1.ValueChanged
        ' Changes raised while Nacist fills the combo are ignored; after that, each currency
        ' change reloads the rates.
        If Loaded = False Then Return

        Call GetKurzy()
    End Sub

    ''' <summary>
    ''' OK tells the caller that an import run happened, so it can read IDs; otherwise Cancel is
    ''' returned.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click

        If ImportDone = False Then
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ElseIf ImportDone = True Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If

        Me.Close()

    End Sub


    ''' <summary>
    ''' Collects the invoice numbers of ticked, visible rows and passes them to Import. It then
    ''' hides the button so the run cannot be repeated, and switches to the result tab.
    ''' </summary>
    Private Sub btn_ImportStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportStart.Click

        Try

            Dim SelectedRecords As Collection ' Seznam zaskrtnutých záznamů
            SelectedRecords = New Collection
            ' creating collection of all selected items
            Dim i As Integer = 0

            For i = 0 To Me.grd.Rows.Count - 1

                ' And evaluates both sides. A ticked row that a grid filter hides is not imported.
                If Me.grd.Rows(i).Cells("Selected").Value = True And Me.grd.Rows(i).IsFilteredOut = False Then

                    ' The invoice number is both value and key, because Import looks rows up with
                    ' Contains by key. A duplicate key would throw and jump to the Catch.
                    SelectedRecords.Add(Me.grd.Rows(i).Cells("CisloFaktury").Value, Me.grd.Rows(i).Cells("CisloFaktury").Value)
                End If
            Next
            Import(SelectedRecords)


            ' These steps run only if Import returned without throwing.
            ImportDone = True
            Me.btn_ImportStart.Visible = False

            Me.Main.Tabs(1).Selected = True
            Me.txtResult.Focus()
            Me.txtResult.SelectionLength = 0
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)

        Finally

        End Try

    End Sub


    Private Sub Import(ByVal SelectedRecords As Collection)
        ' Earlier results are cleared so IDs reflects only this run.
        iIDs.Clear()
        Dim ID As Integer = -1

        Me.txtResult.Text = ""


        For Each faktura As Faktura In InvoicesFromFile
            ' An invoice is imported only if its number was ticked; others are skipped without
            ' output.
            If SelectedRecords.Contains(faktura.CisloFaktury) Then
                Me.txtResult.AppendText("Import dokladu : " & faktura.CisloFaktury & vbNewLine)

                ' This test accepts 0, while Nacist needs a positive ID to set up currencies.
                If iIDPartner > -1 Then
                    ' The existence check is repeated at import time, so an invoice created after
                    ' the grid was filled is not imported twice.
                    If NETCore.Doklady.Prijate.Doklad.Exist(NETCore.Doklady.Vydane.Enums.Druhy.FakturaPrijata, iIDPartner, faktura.CisloFaktury) = False Then

                        Me.txtResult.AppendText("Nalezena vazba na dodavatele : " & NETCore.Partneri.Partner.Nazev(iIDPartner) & vbNewLine)

                        Dim MenaPuvodni As Integer = NETCore.WorldRegions.Currency.Currency.ID
                        Dim MenaDokladu As Integer = Me.CboMena1.SelectedItem.DataValue
                        ' -1 from the combo falls back to the currency ID from
                        ' NETCore.WorldRegions.Currency.Currency.
                        If MenaDokladu = -1 Then
                            MenaDokladu = MenaPuvodni
                        End If

                        ' RC is True when the partner's country is outside the CZ region. Here the
                        ' region comes via the country, whereas Nacist reads it straight from the
                        ' partner.
                        Dim RC As Boolean = IIf(NETCore.WorldRegions.Region.Region(NETCore.Partneri.Partner.Country(iIDPartner).IDCountry).IDRegion <> NETCore.WorldRegions.Region.Regions.CZ, True, False)

                        ' The file's date goes in as the document date, and the other date
                        ' arguments plus year and month use the current time. The rates come from
                        ' the two rate fields as they stand.
                        ID = NETCore.Doklady.Prijate.Doklad.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, NETCore.Doklady.Vydane.Enums.Druhy.FakturaPrijata,
                                                                  iIDPartner,
                                                                  NETCore.Partneri.Partner.IDProstrednik(iIDPartner),
                                                                   Me.CboStredisko.SelectedItem.DataValue,
                                                               faktura.CisloFaktury,
                                                               faktura.Datum,
                                                               Now(),
                                                               Now(),
                                                               Now(),
                                                               RC,
                                                               Me.ChkBezDPH.Checked, False,
                                                               Now().Year,
                                                               Now().Month, MenaDokladu, Me.nm_Kurz.Value, Me.nm_KurzDPH.Value)



                        ' A result of -1 or lower means creation failed, and no items are written.
                        If ID > -1 Then
                            Dim cntr As Integer = 1

                            Dim Qty As Double = 0
                            Dim UnitPrice As Double = 0
                            Dim Price As Double = 0

                            ' Both flags are read once per document; each branch below calls
                            ' FindItem with the same arguments.
                            Dim VezmoutSlevyZPolozekaStredisko As Boolean = NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(iIDPartner)
                            Dim VezmoutSlevyZMaterial As Boolean = NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(iIDPartner)

                            For Each item As PolozkaFaktury In faktura.Items
                                NETCore.UserInterface.MainForm.GetNew.RaiseProgress(faktura.Items.Count, cntr, "Probíhá import položky dokladu ...")

                                Dim GroupID As Integer = -1
                                Dim minicrossItem As NETCore.Prevodniky.Minicross.MinicrossItem
                                If VezmoutSlevyZMaterial Then
                                    minicrossItem = NETCore.Prevodniky.Minicross.FindItem(item.GALLENEXCode, iIDPartner, "", "", False)
                                ElseIf VezmoutSlevyZPolozekaStredisko Then
                                    minicrossItem = NETCore.Prevodniky.Minicross.FindItem(item.GALLENEXCode, iIDPartner, "", "", False)
                                Else
                                    minicrossItem = NETCore.Prevodniky.Minicross.FindItem(item.GALLENEXCode, iIDPartner, "", "", False)
                                End If
                                ' IDSkupina is read without a check, so a lookup that returns
                                ' Nothing throws and ends the whole run through the caller's
                                ' Catch.
                                GroupID = minicrossItem.IDSkupina
                                Qty = item.Qty
                                ' Val turns the Double price back into a Double, and the line
                                ' price is unit price times quantity.
                                UnitPrice = Val(item.Price)
                                Price = Val(item.Price * Qty)
                                ' A negative quantity forces both prices negative whatever their
                                ' source sign. Qty -2 with Price 10 gives UnitPrice -10 and Price
                                ' -20, and Qty -2 with Price -10 also gives -10 and -20.
                                If Qty < 0 Then
                                    UnitPrice = Math.Abs(UnitPrice) * -1
                                    Price = Math.Abs(Price) * -1
                                End If
                                ' ChkBezDPH and the main rate field are passed on for each item,
                                ' matching what was used for the document header.
                                NETCore.Doklady.Prijate.Doklad.CreateItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, ID, NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Standard, Me.ChkBezDPH.Checked, Me.nm_Kurz.Value,
                                                                          Qty, GroupID, item.GALLENEXCode, item.GALLENEXName, "", UnitPrice, Price, 0, 0, 0, "", True)


                                cntr += 1
                            Next


                            Me.txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)

                            ' Runs once, after every item has been created for the document.
                            NETCore.Doklady.Prijate.Doklad.PrepocetCastek(ID)


                            ' Only successfully created documents are recorded, and the caller
                            ' reads them after an OK result.
                            iIDs.Add(ID)
                        Else
                            ' The document could not be created; the run carries on with the next
                            ' selected invoice.
                            Me.txtResult.AppendText("Nepodařilo se vytvořit nový doklad v systému!" & vbNewLine)
                            Me.txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)

                        End If

                    Else
                        ' The invoice already existed for this partner, so nothing was created.
                        Me.txtResult.AppendText("Doklad již v systému existuje" & vbNewLine)
                        Me.txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                    End If
                Else
                    ' Partner ID is below zero, so no document can be tied to a partner.
                    Me.txtResult.AppendText("Nenalezena vazba na dodavatele ( Dle IČO se nepodařilo najít adresní kartu ) Doklad nebude importován" & vbNewLine)
                    Me.txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                End If

            End If
        Next
        ' The call with no arguments ends the progress display started by the item loop.
        Call NETCore.UserInterface.MainForm.GetNew.RaiseProgress()

    End Sub


End Class
