' Reads a semicolon-delimited text file describing one supplier invoice, shows its header and
' lines in a two-level grid, and creates received invoice documents for the partner passed to the
' constructor. Nacist runs during construction: it fills the cost-centre and currency lists, sets
' the "without VAT" check box and loads exchange rates through GetKurzy. Picking a file rebuilds
' InvoicesFromFile and the grid's DataSet. The import button collects the checked invoice numbers
' and passes them to Import, which writes documents and items and stores the new document IDs in
' iIDs. ImportDone then decides whether closing the form returns OK or Cancel.
Imports Core.CoreOld.Shared
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports System.IO
Imports System.Text

Public Class ImportEdpol
    Inherits IForm
    ''' <summary>
    ''' Partner that owns every document created here. Nacist sets up currency, VAT and rates only
    ''' for values above zero. Import refuses every selected invoice while it is still -1.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Stops CboMena1_ValueChanged from calling GetKurzy while Nacist refills the currency list.
    ''' The Finally in Nacist sets it back to True even after an error.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Set only when Import returns without throwing. BtnClose_Click turns it into DialogResult.OK.
    ''' </summary>
    Private ImportDone As Boolean = False
    ''' <summary>
    ''' Cleared at the start of each Import run and filled with the ID of each document that was
    ''' created.
    ''' </summary>
    Private iIDs As New List(Of Integer)
    ''' <summary>
    ''' Holds the invoices parsed from the chosen file. Import walks this list and matches each
    ''' invoice number against the grid selection.
    ''' </summary>
    Public InvoicesFromFile As New List(Of Faktura)()


    ''' <summary>
    ''' Returns the same list instance that Import clears and refills, so callers should read it
    ''' after the import has finished.
    ''' </summary>
    Public ReadOnly Property IDs() As List(Of Integer)
        Get
            Return iIDs
        End Get
    End Property


    ''' <summary>
    ''' The partner ID must be stored before Nacist runs, because the currency list, the VAT box and
    ''' the rates all depend on it.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        iIDPartner = IDPartner


        ' Add any initialization after the InitializeComponent() call.
        Nacist()
    End Sub


    Private Sub Nacist()
        Try
            With Me
                ' Fills the cost-centre combo, passing the current session's cost centre. Import
                ' later reads the selected item's DataValue from this combo.
                Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

                btn_ImportStart.Visible = True

                ImportDone = False

                ' For partner IDs of zero or below, the currency list is not filled and no rate is
                ' fetched.
                If iIDPartner > 0 Then
                    Dim iIDCurrency As Integer = Core.NETCore.Partneri.Partner.IDCurrency(iIDPartner)


                    ' Both branches fill the same currency list with the partner's currency and
                    ' fetch rates. They differ only in how the VAT check box is set: outside the
                    ' EU region it is left editable, and inside it is forced off and disabled.
                    If Core.NETCore.Partneri.Partner.Region(iIDPartner).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.EU Then

                        Loaded = False
                        ' Loaded is False during the fill, so ValueChanged does not fetch a rate
                        ' for each intermediate value. GetKurzy is called once explicitly
                        ' afterwards.
                        Core.NETCore.Ciselniky.Ciselnik.FillList(19, CboMena1, 2, iIDCurrency, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                        Loaded = True

                        ' For a foreign partner, the user may toggle "without VAT", and it
                        ' defaults to checked for VAT payers. At home it is always unchecked
                        ' and locked.
                        If Core.NETCore.Partneri.Partner.PlatceDPH(iIDPartner) Then
                            ChkBezDPH.Checked = True
                            ChkBezDPH.Enabled = True
                        Else
                            ChkBezDPH.Checked = False
                            ChkBezDPH.Enabled = True
                        End If


                        GetKurzy()
                    Else
                        Loaded = False
                        Core.NETCore.Ciselniky.Ciselnik.FillList(19, CboMena1, 2, iIDCurrency, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                        Loaded = True

                        ChkBezDPH.Enabled = False
                        ChkBezDPH.Checked = False
                        GetKurzy()

                    End If
                End If
            End With
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Guarantees that later currency changes refresh the rates even if the setup above
            ' threw.
            Loaded = True
        End Try
    End Sub
    ''' <summary>
    ''' Fetches the buy rate for the currency selected in CboMena1 and copies it into the VAT rate
    ''' field, so both start equal. Import passes the two values separately to Doklad.Create. If no
    ''' currency is selected, the error goes to HandleErr and both fields keep their previous
    ''' values.
    ''' </summary>
    Private Sub GetKurzy()
        Try
            nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Buy, CInt(CboMena1.SelectedItem.DataValue), -1).exRateBuy
            nm_KurzDPH.Value = nm_Kurz.Value
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Enables the import button only while at least one grid row is checked.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If SelectedImportsCount() > 0 Then
                btn_ImportStart.Enabled = True
            Else
                btn_ImportStart.Enabled = False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Counts the top-level rows whose Selected cell is True. Unlike btn_ImportStart_Click, this
    ''' count also includes rows that are filtered out.
    ''' </summary>
    Private Function SelectedImportsCount() As Integer
        Dim i As Integer = 0
        Dim j As Integer = 0

        For i = 0 To grd.Rows.Count - 1
            If grd.Rows(i).Cells("Selected").Value = True Then
                j += 1
            End If
        Next
        Return j
    End Function

    ''' <summary>
    ''' The code expects this file layout: two lines that are skipped, a third line whose third
    ''' field is the invoice number, then item lines marked "L". In an item line, fields 1 to 3 are
    ''' code, name and quantity, and field 5 is the unit price. Only one Faktura is built per file,
    ''' and its date is Now rather than a value read from the file.
    ''' </summary>
    Private Sub FillDeliveryNotesFromFile()
        Dim _exist As Boolean = False
        'Hlavicka
        InvoicesFromFile.Clear()

        Dim currentRow As String()
        Dim Ds As DataSet
        Dim F As Faktura
        Dim strpath As String
        Dim ID As String

        Dim k = 0
        strpath = txtFilePath.Text

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(100, 25, "Načítání hlaviček faktur: ")

        ' Reads the file with the system's default code page, splitting each line on semicolons.
        Using MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(strpath, System.Text.Encoding.Default)
        With MyReader
            .TextFieldType = Microsoft.VisualBasic.FileIO.FieldType.Delimited
            .Delimiters = New String() {";"}
            ' The first two lines are skipped unread. The third line must have at least three
            ' fields, or the index on the next step fails.
            MyReader.ReadLine()
            MyReader.ReadLine()
            currentRow = MyReader.ReadFields

            ID = Trim(currentRow(2))
            ' The invoice starts with ID -1, total "0" and the current time as its date.
            F = New Faktura(-1, ID, "0", Now)


        Dim dRow As DataRow


        'Polozky
        While Not MyReader.EndOfData
            Try
                currentRow = MyReader.ReadFields
                ' Only lines whose first field is "L" become items. Field 4 and all other record
                ' types are ignored.
                If currentRow(0) = "L" Then
                ' Decimal points are replaced with commas, so "12.50" becomes "12,50" before it is
                ' converted to the Double price under a comma-decimal culture.
                F.Items.Add(New PolozkaFaktury(-1, Trim(currentRow(1)), Trim(currentRow(2)), Trim(currentRow(3)), Trim(currentRow(5)).Replace(".", ","), ""))
                ' Adds unit price times quantity to the running total. For example, price "12.50"
                ' with quantity "3" adds 37.5.
                F.CenaCelkem += CDbl(Trim(currentRow(5)).Replace(".", ",")) * Trim(currentRow(3))
                End If


            Catch errorp As Microsoft.VisualBasic.FileIO.MalformedLineException
                UI.MsgboxTranslated("Chyba nacitani txt souboru ", MsgBoxStyle.OkOnly, Nothing, "")
            End Try
        End While

        ' Added after the loop, so InvoicesFromFile holds exactly this single invoice.
        InvoicesFromFile.Add(F)

            ' Marks the invoice as existing if a received invoice with this number is already
            ' recorded for the partner. The grid uses this flag to leave the row unchecked and
            ' grey it out.
            If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, iIDPartner, F.CisloFaktury) = True Then
                F.Exist = True
            Else
                F.Exist = False
            End If


            ' Builds two tables, headers and items, linked by CisloFaktury. The grid shows them as
            ' band 0 and band 1, and grd_InitializeLayout depends on these exact column names.
            Ds = New DataSet("data")

            Ds.Tables.Add("Faktury")
            Ds.Tables.Add("FakturyItems")

            Ds.Tables("Faktury").Columns.Add("Selected", System.Type.GetType("System.Boolean"))
            Ds.Tables("Faktury").Columns.Add("Exist", System.Type.GetType("System.Int32"))
            Ds.Tables("Faktury").Columns.Add("CisloFaktury", System.Type.GetType("System.String"))
            Ds.Tables("Faktury").Columns.Add("CenaCelkem", System.Type.GetType("System.Decimal"))
            Ds.Tables("Faktury").Columns.Add("Datum", System.Type.GetType("System.DateTime"))

            Ds.Tables("FakturyItems").Columns.Add("CisloFaktury", System.Type.GetType("System.String"))
            Ds.Tables("FakturyItems").Columns.Add("Kod", System.Type.GetType("System.String"))
            Ds.Tables("FakturyItems").Columns.Add("Nazev", System.Type.GetType("System.String"))
            Ds.Tables("FakturyItems").Columns.Add("PocetKusu", System.Type.GetType("System.String"))
            Ds.Tables("FakturyItems").Columns.Add("CenaMJ", System.Type.GetType("System.Decimal"))
            Ds.Tables("FakturyItems").Columns.Add("CenaCelkem", System.Type.GetType("System.Decimal"))
            Ds.Tables("FakturyItems").Columns.Add("Mena", System.Type.GetType("System.String"))
            Ds.Tables("FakturyItems").Columns.Add("Exist", System.Type.GetType("System.Boolean"))


            Dim dRowh As DataRow = Ds.Tables("Faktury").NewRow()
            ' Only new invoices start checked. Exist is stored as the integer 1 or 0 because
            ' grd_InitializeRow compares it with 1.
            dRowh("Selected") = IIf(Not F.Exist, True, False)
            dRowh("Exist") = IIf(F.Exist, 1, 0)
            dRowh("CisloFaktury") = F.CisloFaktury
            dRowh("CenaCelkem") = Core.NETCore.Database.cSysnum(F.CenaCelkem)
            dRowh("Datum") = F.Datum

            Ds.Tables("Faktury").Rows.Add(dRowh)


        ' Creates one child row per item. Its total is price times quantity, for example 12.5 × 3
        ' = 37.5.
        For Each Item As PolozkaFaktury In F.Items

                dRow = Ds.Tables("FakturyItems").NewRow()

            dRow("CisloFaktury") = F.CisloFaktury
            dRow("Kod") = Item.Code
            dRow("Nazev") = Item.Name
            dRow("PocetKusu") = Item.Qty
            dRow("CenaMJ") = Core.NETCore.Database.cSysnum(CStr(Item.Price))
            dRow("CenaCelkem") = Core.NETCore.Database.cSysnum(CStr(Item.Price * Item.Qty))
                dRow("Mena") = Item.Currency
                ' Item rows carry False, which never equals 1, so grd_InitializeRow never styles
                ' item rows as existing.
                dRow("Exist") = False

                Ds.Tables("FakturyItems").Rows.Add(dRow)
            Next
            ' The relation makes the grid nest item rows under their invoice. By default it also
            ' places a unique constraint on the header numbers.
            Ds.Relations.Add(Ds.Tables("Faktury").Columns("CisloFaktury"), Ds.Tables("FakturyItems").Columns("CisloFaktury"))
        End With
        End Using
        ' Binding the DataSet raises InitializeLayout and then InitializeRow for each row.
        grd.DataSource = Ds


        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(100, 100, "Faktury načteny.")
    End Sub
    Private Sub btnGetEdiOnline_Click(sender As Object, e As System.EventArgs) Handles btnGetEdiOnline.Click
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        ' Index 2 selects the second filter, "All files".
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = DialogResult.OK Then
            txtFilePath.Text = openFileDialog1.FileName
        End If

        ' The file is read whenever a path is present, so cancelling the dialog reloads the
        ' previously chosen file.
        If txtFilePath.Text.Length > 0 Then
            FillDeliveryNotesFromFile()
        End If

        Return

    End Sub


    ''' <summary>
    ''' Band 0 holds the invoice headers and band 1 their items. Every column referenced here must
    ''' exist in the DataSet built by FillDeliveryNotesFromFile.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try

            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn


            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Bands(1).ColHeaderLines = 2


            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free


            ' This overrides the ExtendLastColumn style set just above, so ResizeAllColumns is the
            ' one that applies.
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' The Selected column is shown as an editable check box, and it is what
            ' SelectedImportsCount and the import button read.
            grd.DisplayLayout.Bands(0).Columns("Selected").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox

            grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50

            ' Exist is hidden because it serves only grd_InitializeRow.
            grd.DisplayLayout.Bands(0).Columns("Exist").Hidden = True

            grd.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = ""
            grd.DisplayLayout.Bands(0).Columns("CisloFaktury").Header.Caption = "Číslo dokladu"
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.Caption = " Celková cena dokladu"
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum vystavení dokaldu"

            grd.DisplayLayout.Bands(0).Columns("CisloFaktury").Header.VisiblePosition = 1
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.VisiblePosition = 4
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 2

            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Format = "# ### ##0.00"

            grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"

            grd.DisplayLayout.Bands(1).Columns("Exist").Hidden = True
            grd.DisplayLayout.Bands(1).Columns("CisloFaktury").Hidden = True
            grd.DisplayLayout.Bands(1).Columns("CisloFaktury").Header.Caption = "Číslo dokladu"

            grd.DisplayLayout.Bands(1).Columns("Kod").Header.Caption = "Objednací " & vbCrLf & " číslo"

            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header.Caption = "Cena položky"
            grd.DisplayLayout.Bands(1).Columns("CenaMJ").Header.Caption = " Cena MJ"


            grd.DisplayLayout.Bands(1).Columns("Nazev").Header.Caption = "Název položky"
            grd.DisplayLayout.Bands(1).Columns("PocetKusu").Header.Caption = "Počet kusů"
            grd.DisplayLayout.Bands(1).Columns("Mena").Header.Caption = "Měna"


            grd.DisplayLayout.Bands(1).Columns("Kod").Width = 50
            grd.DisplayLayout.Bands(1).Columns("Nazev").Width = 150
            grd.DisplayLayout.Bands(1).Columns("PocetKusu").Width = 25
            grd.DisplayLayout.Bands(1).Columns("Mena").Width = 35
            grd.DisplayLayout.Bands(1).Columns("CenaMJ").Width = 50
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Width = 50

            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            grd.DisplayLayout.Bands(1).Columns("CenaMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"
            grd.DisplayLayout.Bands(1).Columns("CenaMJ").Format = "# ### ##0.00"

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
        ' Existing invoices are shown in grey with every cell struck through except the number.
        ' NoEdit stops the user from checking them for import.
        If e.Row.Cells("Exist").Value = 1 Then 'Otazka na existenci dokladu
            e.Row.Cells("CisloFaktury").Appearance.ForeColor = Color.DimGray
            e.Row.Cells("CisloFaktury").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.[False]
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.[True]
            e.Row.CellAppearance.ForeColor = Color.DimGray
            e.Row.Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        End If
    End Sub
    Private Sub CboMena1_ValueChanged(sender As System.Object, e As System.EventArgs) Handles CboMena1.ValueChanged
        ' Skips the rate refresh while Nacist is refilling the list.
        If Not Loaded Then Exit Sub

        GetKurzy()
    End Sub

    Private Sub BtnClose_Click(sender As System.Object, e As System.EventArgs) Handles BtnClose.Click
        ' Reports OK to the caller only after an import has run, so the caller knows IDs may be
        ' filled.
        Select Case ImportDone

            Case False
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Case True
                Me.DialogResult = Windows.Forms.DialogResult.OK
        End Select

        Me.Close()
    End Sub

    Private Sub btn_ImportStart_Click(sender As System.Object, e As System.EventArgs) Handles btn_ImportStart.Click
        Try


            Dim SelectedRecords As New Collection
            Dim i As Integer = 0


            For i = 0 To grd.Rows.Count - 1
                ' Takes checked rows that are not filtered out and uses the invoice number as both
                ' the value and the key. A duplicate key would make Collection.Add throw.
                If grd.Rows(i).Cells("Selected").Value = True And Not grd.Rows(i).IsFilteredOut Then
                    SelectedRecords.Add(grd.Rows(i).Cells("CisloFaktury").Value, grd.Rows(i).Cells("CisloFaktury").Value)
                End If
            Next


            ' If Import throws, the steps below are skipped: ImportDone stays False and the button
            ' stays visible.
            Import(SelectedRecords)

            ImportDone = True
            btn_ImportStart.Visible = False
            ' Switches to the tab at index 1 and focuses the result text box that Import has
            ' filled.
            Main.Tabs(1).Selected = True
            txtResult.Focus()
            txtResult.SelectionLength = 0
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the total as a string. The constructor parses the date with CDate, so the text must be
    ''' a date in the current culture's format.
    ''' </summary>
    Public Class Faktura
        Public Property IdFaktury As String
        Public Property CisloFaktury As String

        Public Property CenaCelkem As String

        Public Property Datum As DateTime


        Public Property Exist As Boolean

        Public Property Items As ArrayList

        Public Sub New(IdFaktury As String, CisloFaktury As String, CenaCelkem As String, Datum As String)
            Me.IdFaktury = IdFaktury
            Me.CisloFaktury = CisloFaktury
            Me.CenaCelkem = CenaCelkem
            Me.Datum = CDate(Datum)
            Items = New ArrayList()
        End Sub

        Private Sub AddItem(Item As PolozkaFaktury)
            Items.Add(Item)
        End Sub
        Private Function GetItemsCount(Item As PolozkaFaktury) As Integer
            Return Items.Count
        End Function
    End Class

    ''' <summary>
    ''' The constructor ignores its Id argument. Callers passing strings for Qty and Price rely on
    ''' implicit conversion, done under the current culture.
    ''' </summary>
    Public Class PolozkaFaktury
        Public Property Code As String
        Public Property Name As String
        Public Property Qty As Double

        Public Property Price As Double
        Public Property Currency As String
        Dim iIDPartner As Integer = -1

        Public Sub New(Id As Integer, _
                       Code As String, _
                       Name As String, _
                       Qty As Double, _
                       Price As Double, _
                       Currency As String)

            Me.Code = Code
            Me.Name = Name
            Me.Qty = Qty
            Me.Price = Price
            Me.Currency = Currency
        End Sub

    End Class
    ''' <summary>
    ''' For each loaded invoice whose number is in the selection, Import checks the partner and
    ''' checks again that the invoice does not exist yet. It then creates the document and its
    ''' items, recalculates the totals and logs each step to txtResult.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Collection)
        iIDs.Clear()
        Dim idDoklad As Integer = -1
        txtResult.Text = ""

        For Each Imp As Faktura In InvoicesFromFile
            If SelectedRecords.Contains(Imp.CisloFaktury) Then

                txtResult.AppendText("Import dokladu : " & Imp.CisloFaktury & vbCrLf)
                If iIDPartner > -1 Then
                    ' Checks for a duplicate again at import time, because a matching document may
                    ' have been created after the grid was loaded.
                    If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, iIDPartner, Imp.CisloFaktury) = False Then
                        txtResult.AppendText("Nalezena vazba na dodavatele : " & Core.NETCore.Partneri.Partner.Nazev(iIDPartner) & vbCrLf)

                        Dim DefaultCurrencyID As Integer = Core.NETCore.WorldRegions.Currency.Currency.ID
                        Dim IDMena As Integer = CInt(CboMena1.SelectedItem.DataValue)

                        ' A currency entry with value -1 falls back to the default currency ID.
                        If IDMena = -1 Then IDMena = DefaultCurrencyID

                        ' The document is foreign only for partners whose country is not our own.
                        Dim PrepocetDPH As Boolean = IIf(Core.NETCore.WorldRegions.Region.Region(Core.NETCore.Partneri.Partner.Country(iIDPartner).IDCountry).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.EU, True, False)


                        ' Creates the document header from the invoice number, the file date, the
                        ' selected cost centre, the VAT box and both rates. A value above -1 means
                        ' success.
                        idDoklad = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, _
                                                                iIDPartner, _
                                                                Core.NETCore.Partneri.Partner.IDProstrednik(iIDPartner), _
                                                                CInt(CboStredisko.SelectedItem.DataValue),
                                                                Imp.CisloFaktury, _
                                                                Imp.Datum, _
                                                                Now, Now, Now, _
                                                                PrepocetDPH, _
                                                                ChkBezDPH.Checked, _
                                                                False, Now.Year, Now.Month, _
                                                                IDMena, CDbl(nm_Kurz.Value), CDbl(nm_KurzDPH.Value))


                        If idDoklad > -1 Then
                            Dim N As Integer = 1
                            Dim pocetKusu As Double = 0
                            Dim Cena As Double = 0

                            Dim CenaCelkem As Double = 0

                            Dim Skupina As Integer
                            Dim UsePrefixResolutionIfnotFound As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(iIDPartner)
                            Dim UseBrandResolutionIfnotFound As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(iIDPartner)

                            For Each Item As PolozkaFaktury In Imp.Items


                                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Imp.Items.Count, N, "Probíhá import položky dokladu ...")

                                Skupina = -1
                                Dim polozka As Core.NETCore.Prevodniky.Minicross.MinicrossItem

                                If UseBrandResolutionIfnotFound Then
                                    polozka = Core.NETCore.Prevodniky.Minicross.FindItem(Item.Code, iIDPartner, "", "", False)
                                ElseIf UsePrefixResolutionIfnotFound Then
                                    polozka = Core.NETCore.Prevodniky.Minicross.FindItem(Item.Code, iIDPartner, "", "", False)
                                Else
                                    polozka = Core.NETCore.Prevodniky.Minicross.FindItem(Item.Code, iIDPartner, "", "", False)
                                End If

                                ' The item group of the matched item is passed to CreateItem as a
                                ' string.
                                Skupina = polozka.IDSkupina

                                pocetKusu = CDbl(Item.Qty)
                                Cena = Val(Item.Price)
                                CenaCelkem = Val(Item.Price * pocetKusu)

                                ' A negative quantity forces both prices negative. For example,
                                ' quantity -2 with price -10 gives CenaCelkem 20, which becomes
                                ' -20, while Cena stays -10.
                                If pocetKusu < 0 Then
                                    Cena = Math.Abs(Cena) * -1
                                    CenaCelkem = Math.Abs(CenaCelkem) * -1
                                End If

                                Core.NETCore.Doklady.Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, idDoklad, _
                                                                     Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Zbozi, _
                                                                     ChkBezDPH.Checked, _
                                                                     CDbl(nm_Kurz.Value), _
                                                                     pocetKusu, _
                                                                     CStr(Skupina), _
                                                                     Item.Code, Item.Name, _
                                                                     "", Cena, CenaCelkem, 0, 0, 0, "", True)


                                N += 1
                            Next
                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbCrLf)

                            ' Totals are recalculated only after all items are written, and only
                            ' then is the document ID recorded in iIDs.
                            Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(idDoklad)
                            iIDs.Add(idDoklad)
                        Else
                            txtResult.AppendText("Nepodařilo se vytvořit nový doklad v systému!" & vbCrLf)
                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbCrLf)
                        End If
                    Else
                        txtResult.AppendText("Doklad již v systému existuje" & vbCrLf)
                        txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbCrLf)
                    End If
                Else
                    txtResult.AppendText("Nenalezena vazba na dodavatele ( Dle IČO se nepodařilo najít adresní kartu ) Doklad nebude importován" & vbCrLf)
                    txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbCrLf)
                End If
            End If
        Next

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()

    End Sub

End Class
