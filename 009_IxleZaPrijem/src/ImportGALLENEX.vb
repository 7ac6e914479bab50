' Imports a supplier's semicolon-separated delivery-note file as DodaciList documents in
' Prijate.Doklad for the partner given to the constructor. The constructor fills the cost-centre,
' currency, VAT and exchange-rate controls. Choosing a file parses it into DeliveryNote headers
' with DeliveryNoteItem lines, held in deliveryNotesFromFile, and binds a two-table DataSet to the
' grid. Notes that already exist for the partner are greyed, locked and left unticked. The import
' button passes the ticked note numbers to Import, which creates a document with items for each
' one, collects the new IDs in IDs, and makes BtnClose return OK instead of Cancel.
Imports Core.CoreOld
Imports Core.CurrentConnection
Imports Core.NETCore
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Doklady
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Core.NETCore.Partneri
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class ImportGALLENEX
    ''' <summary>
    ''' Partner that every existence check and every created document uses. It is set once in the
    ''' constructor, and -1 means none, which makes Import skip every note.
    ''' </summary>
    Private iIDPartner As Int32 = -1
    ''' <summary>
    ''' Guards CboMena1_ValueChanged so that filling the currency list does not fetch exchange rates
    ''' before the list is complete.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Becomes True only after btn_ImportStart_Click has run Import. BtnClose turns it into
    ''' DialogResult OK or Cancel.
    ''' </summary>
    Private ImportDone As Boolean = False

    ''' <summary>
    ''' Returns the live list that Import clears and refills, so callers see only the documents
    ''' created by the most recent import.
    ''' </summary>
    Public ReadOnly Property IDs() As List(Of Int32)
        Get
            Return iIDs
        End Get
    End Property

    Private iIDs As New List(Of Int32)


    ''' <summary>
    ''' The partner is stored before Nacist runs because the currency, VAT and rate setup all read
    ''' it. InitializeComponent must come first because Nacist fills controls that it creates.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Int32)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDPartner = IDPartner

        Me.IxlezaCaptionForm1.Description = Partner.Nazev(iIDPartner)

        Nacist()
    End Sub

    ''' <summary>
    ''' Prepares the controls before any file is read. Currency and VAT setup happen only for a
    ''' partner ID above 0, so other IDs leave CboMena1 and ChkBezDPH in their designer state.
    ''' </summary>
    Private Sub Nacist()
        Dim IDCurrencyPartner As Int32
        Try

            Strediska.UI.FillListOfStrediska(Me.CboStredisko, mdCurrent.GetCurrentSessionInfo.IDStredisko)
            btn_ImportStart.Visible = True

            ImportDone = False

            ' Nacteni meny
            If iIDPartner > 0 Then

                IDCurrencyPartner = Partner.IDCurrency(iIDPartner)

                ' Nacteni meny dodavatele
                If Partner.Region(iIDPartner).IDRegion <> WorldRegions.Region.Regions.ALR Then

                    ' Loaded is cleared so that ValueChanged events raised while FillList selects
                    ' the partner's currency do not call GetKurzy. GetKurzy is then called
                    ' explicitly once the list is complete.
                    Loaded = False
                    Ciselnik.FillList(Ciselnik.Skupiny.Mena, CboMena1, Ciselnik.SortTypes.ID, IDCurrencyPartner, True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                    Loaded = True

                    If Partner.PlatceDPH(iIDPartner) Then
                        ChkBezDPH.Checked = True
                        ChkBezDPH.Enabled = True
                    Else
                        ChkBezDPH.Checked = False
                        ChkBezDPH.Enabled = True
                    End If

                    GetKurzy()
                Else

                    Loaded = False
                    Ciselnik.FillList(Ciselnik.Skupiny.Mena, CboMena1, Ciselnik.SortTypes.ID, IDCurrencyPartner, True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                    Loaded = True

                    ChkBezDPH.Enabled = False
                    ChkBezDPH.Checked = False

                    GetKurzy()

                End If

            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Reset in Finally so that currency changes still refresh the rate even when the setup
            ' above throws.
            Loaded = True
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the accounting exchange rate for the selected currency and uses its buy rate for
    ''' both the base rate and the VAT rate. An empty selection or a failed lookup goes to
    ''' HandleErr, and both fields keep their old values.
    ''' </summary>
    Private Sub GetKurzy()
        Try
            'CALL GET KURS
            nm_Kurz.Value = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.accounting, CInt(CboMena1.SelectedItem.DataValue), -1).exRateBuy
            nm_KurzDPH.Value = nm_Kurz.Value
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Enables the import button only while at least one top-level grid row is ticked.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If SelectedImportsCount() > 0 Then
                btn_ImportStart.Enabled = True
            Else
                btn_ImportStart.Enabled = False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' grd.Rows holds only the header band, so this counts ticked delivery notes and not their
    ''' items.
    ''' </summary>
    Private Function SelectedImportsCount() As Integer
        Dim i As Integer = 0
        Dim iCount As Integer = 0

        For i = 0 To grd.Rows.Count - 1
            If grd.Rows(i).Cells("Selected").Value = True Then
                iCount += 1
            End If
        Next

        Return iCount
    End Function

    ''' <summary>
    ''' One delivery note from the file, grouped by its note number. Exist is filled after parsing,
    ''' from whether the same number already exists for the partner.
    ''' </summary>
    Class DeliveryNote
        Public Property IdDodacihoListu As String

        Public Property CisloDodacihoListu As String

        Public Property CenaCelkem As String

        Public Property Datum As Date

        Public Property Exist As Boolean

        Public Property Items As ArrayList

        ''' <summary>
        ''' Datum is parsed from text with CDate. The only caller in this file passes CStr(Now), so
        ''' the date is the parse time and not a value from the file.
        ''' </summary>
        Public Sub New(ByVal IdDodacihoListu As String, ByVal CisloDodacihoListu As String, ByVal CenaCelkem As String, ByVal Datum As String)
            Me.IdDodacihoListu = IdDodacihoListu
            Me.CisloDodacihoListu = CisloDodacihoListu
            Me.CenaCelkem = CenaCelkem
            Me.Datum = CDate(Datum)

            Items = New ArrayList()
        End Sub

        Private Sub AddItem(ByVal item As DeliveryNoteItem)
            Items.Add(item)
        End Sub

        Private Function GetItemsCount(ByVal item As DeliveryNoteItem) As Integer
            Return Items.Count
        End Function
    End Class

    ''' <summary>
    ''' One line of a note. The parser always sets TaxRate and PriceTax to 0 and Currency to "CZK",
    ''' so the VAT columns built from them are always zero.
    ''' </summary>
    Class DeliveryNoteItem
        Public Property Id As Integer

        Public Property StiCode As String

        Public Property StiName As String

        Public Property Qty As Double

        Public Property TaxRate As Double

        Public Property Price As Double

        Public Property PriceTax As Double

        Public Property Currency As String

        Private iIDPartner As Integer = -1


        Public Sub New(ByVal Id As Integer, ByVal StiCode As String, ByVal StiName As String, ByVal Qty As Double, ByVal TaxRate As Double, ByVal Price As Double, ByVal PriceTax As Double, ByVal Currency As String)
            Me.Id = Id
            Me.StiCode = StiCode
            Me.StiName = StiName
            Me.Qty = Qty
            Me.TaxRate = TaxRate
            Me.Price = Price
            Me.PriceTax = PriceTax
            Me.Currency = Currency
        End Sub

    End Class

    ''' <summary>
    ''' Shared by parsing and Import. Import reads notes and items from this list and takes only the
    ''' ticked note numbers from the grid.
    ''' </summary>
    Public deliveryNotesFromFile As New List(Of DeliveryNote)

    ''' <summary>
    ''' Rebuilds the list and the grid from the file named in txtFilePath on each call. Any earlier
    ''' parse is discarded first, so choosing a new file replaces and does not add.
    ''' </summary>
    Private Sub FillDeliveryNotesFromFile()
        Dim sItemsCurrentFields() As String
        Dim itemCurrent As DeliveryNote = Nothing
        Dim bExists As Boolean = False
        Dim sTextOfLine As String

        ' Column Definitions
        Const csvItemType As Integer = 0
        Const csvDeliveryNoteNumber As Integer = 4
        Const csvQty As Integer = 9

        Dim myDataSet As DataSet


        deliveryNotesFromFile.Clear()

        sTextOfLine = txtFilePath.Text
        Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress(100, 25, "Načítání hlaviček dodacích listů: ")

        ' Encoding.Default reads the file in the system's default code page, not as UTF-8.
        Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(sTextOfLine, System.Text.Encoding.Default)

        Dim iCount As Integer = 0

        Try
            MyReader.TextFieldType = FileIO.FieldType.Delimited
            MyReader.Delimiters = New String() {";"}

            ' Only MalformedLineException is caught per line, and parsing then goes on with the
            ' next line. A failed CInt or CDbl leaves the loop, and Finally still closes the
            ' reader.
            While Not MyReader.EndOfData
                Try

                    sItemsCurrentFields = MyReader.ReadFields()
                    ' Lines whose first field is "x", "i" or "#" are skipped. Every other line is
                    ' an item, and field 0 must convert with CInt.
                    If sItemsCurrentFields(0) <> "x" And sItemsCurrentFields(0) <> "i" And sItemsCurrentFields(0) <> "#" Then

                        'položka se načitá vždy k hlavičce
                        For Each Faktura As DeliveryNote In deliveryNotesFromFile
                            If Faktura.CisloDodacihoListu = sItemsCurrentFields(csvDeliveryNoteNumber) Then
                                Faktura.Items.Add(New DeliveryNoteItem(CInt(sItemsCurrentFields(0)), sItemsCurrentFields(1), sItemsCurrentFields(2), CDbl(sItemsCurrentFields(csvQty)), 0, CDbl(sItemsCurrentFields(12)), 0, "CZK"))
                                ' CenaCelkem is a String, so this adds numerically and stores the
                                ' result back as text. The total uses the same CDbl quantity as the
                                ' item. For example, 3 pieces at 12.50 add 37.50 to the header.
                                Faktura.CenaCelkem += CDbl(sItemsCurrentFields(csvQty)) * CDbl(sItemsCurrentFields(12))
                                bExists = True
                            End If
                        Next

                        ' No header with this number exists yet, so a new one starts with a total
                        ' of "0". Its IdDodacihoListu comes from field 0 of this first line.
                        If Not bExists Then 'nenašel se, nový
                            itemCurrent = New DeliveryNote(sItemsCurrentFields(csvItemType), sItemsCurrentFields(csvDeliveryNoteNumber), CStr(0), CStr(Now))
                            itemCurrent.Items.Add(New DeliveryNoteItem(CInt(sItemsCurrentFields(0)), sItemsCurrentFields(1), sItemsCurrentFields(2), CDbl(sItemsCurrentFields(csvQty)), 0, CDbl(sItemsCurrentFields(12)), 0, "CZK"))
                            itemCurrent.CenaCelkem += CDbl(sItemsCurrentFields(csvQty)) * CDbl(sItemsCurrentFields(12))
                            deliveryNotesFromFile.Add(itemCurrent)
                        End If
                        ' Reset for the next line. Without it, every later line would be treated
                        ' as already placed and could never start a new note.
                        bExists = False

                    End If
                Catch ex As FileIO.MalformedLineException
                    Ixleza.Controls.UI.MsgboxTranslated("Chyba nacitani csv souboru ", MsgBoxStyle.OkOnly, Nothing, "")
                End Try
            End While
        Finally
            MyReader.Close()
        End Try

        ' Naplneni priznaku existence dodaciho listu v systemu
        For Each item As DeliveryNote In deliveryNotesFromFile
            If Prijate.Doklad.Exist(Druhy.DodaciList, iIDPartner, item.CisloDodacihoListu) Then
                item.Exist = True
            Else
                item.Exist = False
            End If

        Next

        ' Header and item tables share CisloDodacihoListu. Grouping by that field makes it unique
        ' in the header table, which the relation added below requires.
        myDataSet = New DataSet("data")
        myDataSet.Tables.Add("DeliveryNotes")
        myDataSet.Tables.Add("DeliveryNotesItems")

        myDataSet.Tables("DeliveryNotes").Columns.Add("Selected", Type.GetType("System.Boolean"))
        myDataSet.Tables("DeliveryNotes").Columns.Add("Exist", Type.GetType("System.Int32"))
        myDataSet.Tables("DeliveryNotes").Columns.Add("CisloDodacihoListu", Type.GetType("System.String"))
        myDataSet.Tables("DeliveryNotes").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        myDataSet.Tables("DeliveryNotes").Columns.Add("Datum", Type.GetType("System.DateTime"))

        myDataSet.Tables("DeliveryNotesItems").Columns.Add("CisloDodacihoListu", Type.GetType("System.String"))
        myDataSet.Tables("DeliveryNotesItems").Columns.Add("Kod", Type.GetType("System.String"))
        myDataSet.Tables("DeliveryNotesItems").Columns.Add("Nazev", Type.GetType("System.String"))
        myDataSet.Tables("DeliveryNotesItems").Columns.Add("PocetKusu", Type.GetType("System.String"))
        myDataSet.Tables("DeliveryNotesItems").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        myDataSet.Tables("DeliveryNotesItems").Columns.Add("DPH", Type.GetType("System.String"))
        myDataSet.Tables("DeliveryNotesItems").Columns.Add("SazbaDPH", Type.GetType("System.Decimal"))
        myDataSet.Tables("DeliveryNotesItems").Columns.Add("Exist", Type.GetType("System.Boolean"))

        Dim myRow As DataRow

        ' Naplneni hlavicky
        For Each item As DeliveryNote In deliveryNotesFromFile

            myRow = myDataSet.Tables("DeliveryNotes").NewRow()

            ' A note is pre-ticked only when it does not exist yet. Exist is stored as 1 or 0
            ' because grd_InitializeRow compares it with 1.
            myRow.Item("Selected") = IIf(item.Exist = False, True, False)
            myRow.Item("Exist") = IIf(item.Exist = True, 1, 0)
            myRow.Item("CisloDodacihoListu") = item.CisloDodacihoListu
            ' The header total is a string built up during parsing and goes through
            ' Database.cSysnum before it is stored in the Decimal column.
            myRow.Item("CenaCelkem") = Database.cSysnum(item.CenaCelkem)
            myRow.Item("Datum") = item.Datum

            myDataSet.Tables("DeliveryNotes").Rows.Add(myRow)

            ' Naplneni polozek
            Dim itm As DeliveryNoteItem

            For Each itm In item.Items
                Dim myItemRow As DataRow

                myItemRow = myDataSet.Tables("DeliveryNotesItems").NewRow()

                myItemRow.Item("CisloDodacihoListu") = item.CisloDodacihoListu

                myItemRow.Item("Kod") = itm.StiCode
                myItemRow.Item("Nazev") = itm.StiName
                myItemRow.Item("PocetKusu") = itm.Qty
                myItemRow.Item("CenaCelkem") = Database.cSysnum(CStr(itm.Price))
                myItemRow.Item("DPH") = Database.cSysnum(CStr(itm.PriceTax))
                myItemRow.Item("SazbaDPH") = Database.cSysnum(CStr(itm.TaxRate))
                ' Item rows always hold False here, so the check in grd_InitializeRow never greys
                ' an item row.
                myItemRow.Item("Exist") = False

                myDataSet.Tables("DeliveryNotesItems").Rows.Add(myItemRow)
            Next

        Next

        ' The relation makes the grid show each note's items as a child band, Bands(1), under the
        ' header band, Bands(0). grd_InitializeLayout relies on both bands.
        myDataSet.Relations.Add(myDataSet.Tables("DeliveryNotes").Columns("CisloDodacihoListu"), myDataSet.Tables("DeliveryNotesItems").Columns("CisloDodacihoListu"))

        grd.DataSource = myDataSet

        Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress(100, 100, "Dodací listy načteny.")

    End Sub

    ''' <summary>
    ''' SelectedRecords is keyed by note number, so Contains tests the key. Notes are handled in
    ''' file order, and each one either becomes a new document or adds a reason to txtResult.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Microsoft.VisualBasic.Collection)
        Dim IDCurrencyBank As Integer
        Dim IDCurrency As Integer

        Dim Minicross As Prevodniky.Minicross.MinicrossItem

        Dim iRowCount As Integer

        ' Hodnoty 
        Dim Qty As Double
        Dim Price As Double
        Dim PriceTotal As Double

        iIDs.Clear()

        Dim IdNewDoklad As Integer = -1

        txtResult.Text = ""

        For Each item As DeliveryNote In deliveryNotesFromFile
            If SelectedRecords.Contains(item.CisloDodacihoListu) Then

                txtResult.AppendText("Import dokladu : " & item.CisloDodacihoListu & vbCrLf)

                If iIDPartner > -1 Then
                    ' Checked again so that a document created after the grid was filled is not
                    ' created a second time.
                    If Not Prijate.Doklad.Exist(Druhy.DodaciList, iIDPartner, item.CisloDodacihoListu) Then
                        txtResult.AppendText("Nalezena vazba na dodavatele : " & Partner.Nazev(iIDPartner) & vbCrLf)


                        IDCurrency = WorldRegions.Currency.Currency.ID
                        IDCurrencyBank = CInt(CboMena1.SelectedItem.DataValue)

                        ' Nastaveni defaultni meny
                        If IDCurrencyBank = -1 Then
                            IDCurrencyBank = IDCurrency
                        End If

                        ' bVEuro is True for every partner whose country lies outside the ALR
                        ' region.
                        Dim bVEuro As Boolean = IIf(WorldRegions.Region.Region(Partner.Country(iIDPartner).IDCountry).IDRegion <> WorldRegions.Region.Regions.ALR, True, False)

                        ' The note date is Datum, which is the parse time. Every other date, plus
                        ' the year and month, comes from Now at import time. The rates are read
                        ' from the form fields, so a rate edited by hand is used as entered.
                        IdNewDoklad = Prijate.Doklad.Create(mdCurrent.GetCurrentSessionInfo, Druhy.DodaciList, _
                            iIDPartner, Partner.IDProstrednik(iIDPartner), CInt(CboStredisko.SelectedItem.DataValue), item.CisloDodacihoListu, _
                            item.Datum, Now, Now, Now, bVEuro, ChkBezDPH.Checked, _
                            False, Now.Year, Now.Month, IDCurrencyBank, CDbl(nm_Kurz.Value), CDbl(nm_KurzDPH.Value))

                        ' Create returns -1 when it fails. The note's items are then skipped and
                        ' nothing is added to IDs.
                        If IdNewDoklad > -1 Then
                            ' Polozky
                            iRowCount = 1

                            Qty = 0
                            Price = 0
                            PriceTotal = 0

                            Dim bUsePrefixResolution As Boolean = Dodavatel.Dodavatel.UsePrefixResolution(iIDPartner)
                            Dim bUseBrandResolution As Boolean = Dodavatel.Dodavatel.UseBrandResolution(iIDPartner)

                            For Each itm As DeliveryNoteItem In item.Items

                                Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress(item.Items.Count, iRowCount, "Probíhá import položky dokladu ...")

                                Dim iIDSkupina As Integer = -1


                                ' Each resolution setting leads to the same FindItem call, by
                                ' stock code and partner. An IDSkupina of -1 means no match: the
                                ' log says so, and the item is still created with group "-1".
                                If bUseBrandResolution Then
                                    Minicross = Prevodniky.Minicross.FindItem(itm.StiCode, iIDPartner, "", "", False)
                                Else
                                    If bUsePrefixResolution Then
                                        Minicross = Prevodniky.Minicross.FindItem(itm.StiCode, iIDPartner, "", "", False)
                                    Else
                                        Minicross = Prevodniky.Minicross.FindItem(itm.StiCode, iIDPartner, "", "", False)
                                    End If
                                End If

                                iIDSkupina = Minicross.IDSkupina


                                Qty = itm.Qty
                                Price = Val(itm.Price)
                                PriceTotal = Val(itm.Price * Qty)

                                ' Returns keep both amounts negative whatever the sign of the file
                                ' price. Qty -2 at price 10 gives Price -10 and PriceTotal -20,
                                ' and a file price of -10 gives the same. A positive quantity
                                ' leaves the signs as they are.
                                If (Qty < 0) Then
                                    Price = System.Math.Abs(Price) * (-1)
                                    PriceTotal = System.Math.Abs(PriceTotal) * (-1)
                                End If

                                txtResult.AppendText("Import položky : č. " & CStr(iRowCount) & " " & itm.StiCode & IIf(iIDSkupina = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbCrLf)

                                Prijate.Doklad.CreateItem(mdCurrent.GetCurrentSessionInfo, IdNewDoklad, _
                                                  Prijate.Enums.TypZobrazeniPolozek.SkupinyAPolozky, ChkBezDPH.Checked, CDbl(nm_Kurz.Value), _
                                                  Qty, CStr(iIDSkupina), itm.StiCode, itm.StiName, _
                                                  "", Price, PriceTotal, _
                                                  0, 0, 0, _
                                                  "", True)

                                iRowCount += 1

                            Next

                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbCrLf)

                            ' Recalculates the document totals after all items are added. The new
                            ' ID is recorded only after this step.
                            Prijate.Doklad.PrepocetCastek(IdNewDoklad)

                            iIDs.Add(IdNewDoklad)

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

        Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress()
    End Sub

    ''' <summary>
    ''' Hides the Exist column in both bands and the always-zero VAT columns of the items. The later
    ''' AutoFitStyle assignment, ResizeAllColumns, is the one that takes effect.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            ' Extended row selection lets the toolbar's CheckSelected and UnCheckSelected act on
            ' several highlighted rows at once.
            e.Layout.Override.SelectTypeRow = SelectType.Extended
            e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
            e.Layout.Bands(0).ColHeaderLines = 2

            ' Povoleni zmeny velikosti sloupcu
            e.Layout.Override.AllowColSizing = AllowColSizing.Free
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

            ' Nastaveni cisla jako checkboxu
            grd.DisplayLayout.Bands(0).Columns("Selected").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
            grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Activation.AllowEdit
            grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50

            grd.DisplayLayout.Bands(0).Columns("Exist").Hidden = True

            '' Nastaveni hlavicek
            grd.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = ""
            grd.DisplayLayout.Bands(0).Columns("CisloDodacihoListu").Header.Caption = "Číslo dokladu"
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.Caption = " Celková cena dokladu"

            grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum vystavení dokaldu"

            ' Header order: number first, then date, then total.
            grd.DisplayLayout.Bands(0).Columns("CisloDodacihoListu").Header.VisiblePosition = 1
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.VisiblePosition = 3
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 2

            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").CellAppearance.TextHAlign = HAlign.Right
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Format = "# ### ##0.00"

            grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"

            grd.DisplayLayout.Bands(1).Columns("Exist").Hidden = True
            grd.DisplayLayout.Bands(1).Columns("CisloDodacihoListu").Header.Caption = "Číslo dokladu"
            grd.DisplayLayout.Bands(1).Columns("Kod").Header.Caption = "Objednací číslo"
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header.Caption = "Cena položky"
            grd.DisplayLayout.Bands(1).Columns("Nazev").Header.Caption = "Název položky"
            grd.DisplayLayout.Bands(1).Columns("PocetKusu").Header.Caption = "Počet kusů"
            grd.DisplayLayout.Bands(1).Columns("DPH").Header.Caption = "DPH"
            grd.DisplayLayout.Bands(1).Columns("SazbaDPH").Header.Caption = "Sazba DPH(%)"

            grd.DisplayLayout.Bands(1).Columns("Nazev").Width = 150
            grd.DisplayLayout.Bands(1).Columns("PocetKusu").Width = 25
            grd.DisplayLayout.Bands(1).Columns("DPH").Hidden = True
            grd.DisplayLayout.Bands(1).Columns("SazbaDPH").Hidden = True


            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = HAlign.Right
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Greys out and locks header rows for notes already in the system, so their checkbox cannot be
    ''' ticked. The note number stays without strikeout so it remains readable.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow

        If e.Row.Cells("Exist").Value = 1 Then
            e.Row.Cells("CisloDodacihoListu").Appearance.ForeColor = Color.DimGray
            e.Row.Cells("CisloDodacihoListu").Appearance.FontData.Strikeout = DefaultableBoolean.[False]

            e.Row.CellAppearance.FontData.Strikeout = DefaultableBoolean.[True]
            e.Row.CellAppearance.ForeColor = Color.DimGray
            e.Row.Activation = Activation.NoEdit
        End If

    End Sub

    ''' <summary>
    ''' These tick or untick header rows directly without calling SetTlacitka. The import button's
    ''' Enabled state changes only on the next cell click.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "CheckAll"
                Dim i As Integer
                For i = 0 To grd.Rows.Count - 1
                    grd.Rows(i).Cells("Selected").Value = True
                Next
            Case "UnCheckAll"
                Dim i As Integer
                For i = 0 To grd.Rows.Count - 1
                    grd.Rows(i).Cells("Selected").Value = False
                Next
            Case "CheckSelected"
                Dim i As Integer
                For i = 0 To grd.Selected.Rows.Count - 1
                    grd.Selected.Rows(i).Cells("Selected").Value = True
                Next
            Case "UnCheckSelected"
                Dim i As Integer
                For i = 0 To grd.Selected.Rows.Count - 1
                    grd.Selected.Rows(i).Cells("Selected").Value = False
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Skipped while Nacist is filling the list. After that, each currency change reloads both
    ''' rates.
    ''' </summary>
    Private Sub CboMena1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMena1.ValueChanged
        If Not Loaded Then Exit Sub
        GetKurzy()
    End Sub

    ''' <summary>
    ''' Only ticked header rows that are not hidden by a grid filter are imported. The note number
    ''' is both the value and the key, and a repeated key would make Collection.Add throw.
    ''' </summary>
    Private Sub btn_ImportStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportStart.Click
        Dim i As Integer = 0

        Try

            Dim SelectedItems As New Microsoft.VisualBasic.Collection

            For i = 0 To grd.Rows.Count - 1
                If grd.Rows(i).Cells("Selected").Value = True And grd.Rows(i).IsFilteredOut = False Then
                    SelectedItems.Add(grd.Rows(i).Cells("CisloDodacihoListu").Value, CStr(grd.Rows(i).Cells("CisloDodacihoListu").Value))
                End If
            Next

            Import(SelectedItems)

            ImportDone = True
            ' Hiding the button stops a second import from this form. The result tab then shows
            ' the log written by Import.
            btn_ImportStart.Visible = False
            Me.Main.Tabs.Item(1).Selected = True
            txtResult.Focus()
            txtResult.SelectionLength = 0

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Returns OK only after an import has run, even if it created no document. Otherwise it
    ''' returns Cancel.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' Zjisteni toho zda byl import spusten a probehl uspesne / nebo zda byl doklad nalezen

        Select Case ImportDone
            Case False
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Case True
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End Select

        Me.Close()

    End Sub

    ''' <summary>
    ''' A click on a checkbox cell flips its value directly, so one click toggles it. The button
    ''' state is refreshed after a click on any cell.
    ''' </summary>
    Private Sub grd_ClickCell(ByVal sender As Object, ByVal e As ClickCellEventArgs) Handles grd.ClickCell
        If e.Cell.StyleResolved = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox Then
            If e.Cell.Value = False Then
                e.Cell.Value = True
            ElseIf e.Cell.Value = True Then
                e.Cell.Value = False
            End If
        End If
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' FilterIndex 2 selects "All files". If the dialog is cancelled, the path already in
    ''' txtFilePath is kept and parsed again whenever it is not empty.
    ''' </summary>
    Private Sub btnGetEdiOnline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetEdiOnline.Click
        Dim browse As New OpenFileDialog()
        browse.InitialDirectory = "c:\"
        browse.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        browse.FilterIndex = 2
        browse.RestoreDirectory = True

        If browse.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtFilePath.Text = browse.FileName
        End If

        If txtFilePath.Text.Length > 0 Then
            FillDeliveryNotesFromFile()
        End If

    End Sub
End Class
