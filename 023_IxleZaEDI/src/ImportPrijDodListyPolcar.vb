' Lets the user fetch a supplier's delivery notes from the SalesOrdersService web service for a
' date range, review them in a two-level grid, and import the checked ones as received
' delivery-note documents for one partner. The constructor sets up the center, currency,
' exchange-rate and VAT controls. The online button reads the partner's XML configuration into the
' connection fields and calls FillDeliveryNotesFromWebService, which fills DeliveryNotesFromWeb
' and binds a DataSet built from it to grd. The import button collects the checked note numbers
' and passes them to Import, which finds each one in DeliveryNotesFromWeb, creates the document
' and its lines, and records the new IDs. A fetch must come before an import, and ImportDone
' decides the dialog result when the form closes.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Prevodniky
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.CoreOld
Imports Core.NETCore.Database
Imports Core.NETCore.Documents.FileHelper
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.Doklady.Prijate.Enums
Imports Core.NETCore.UI.ErrorHandler
Imports Core.NETCore.UserInterface
Imports System.Xml

Public Class ImportPrijDodListyPolcar
    Inherits Ixleza.Controls.IForm
    ''' <summary>ID Dodavatele</summary>
    Dim iIDPartner As Integer = -1
    Private Loaded As Boolean = False

    ''' <summary>
    ''' IDs of the documents created by the latest Import call. The list is cleared at the start of
    ''' each import and is exposed as it is through IDs.
    ''' </summary>
    Private iIDs As New List(Of Integer)

    Public ReadOnly Property IDs() As List(Of Integer)
        Get
            Return iIDs
        End Get

    End Property
    Dim ImportDone As Boolean = False


    ''' <summary>
    ''' Both bounds are overwritten from the date pickers at the start of every web query, so these
    ''' start values never reach the service.
    ''' </summary>
    Dim datumOd As New Date(2012, 10, 3)
    Dim datumDo As New Date(2012, 10, 9)
 
    ''' <summary>
    ''' Notes from the latest fetch, each with its lines. The list is rebuilt by
    ''' FillDeliveryNotesFromWebService and read by Import, which matches notes by their number
    ''' (CisloFaktury).
    ''' </summary>
    Public DeliveryNotesFromWeb As New List(Of WebRespDeliveryNote)

    Public Sub New(ByVal IDPartner As Integer)
        InitializeComponent()
        iIDPartner = IDPartner
        ' Nacist reads iIDPartner, so the partner must be stored first.
        Nacist()
    End Sub

    'FAKTURY
    Class WebRespDeliveryNote
        Public Property IdFaktury As String
        Public Property CisloFaktury As String
        Public Property Address As String
        Public Property CenaCelkem As String
        Public Property Datum As Date
        Public Property Exist As Boolean
        Public Property Completed As Boolean
        Public Property Items As ArrayList

        Public Sub New(IdFaktury As String, CisloFaktury As String, CenaCelkem As String, Datum As String, Completed As Boolean, Address As String)
            Me.IdFaktury = IdFaktury
            Me.CisloFaktury = CisloFaktury
            Me.CenaCelkem = CenaCelkem
            ' The Datum parameter is a String, so a DateTime passed in is turned into text and
            ' then back into a Date, using VB's implicit conversions.
            Me.Datum = Datum
            Me.Completed = Completed
            Items = New ArrayList
            Me.Address = Address
        End Sub

        Private Sub AddItem(item As WebRespDeliveryNoteItem)
            Items.Add(item)
        End Sub
        Private Function GetItemsCount(item As WebRespDeliveryNoteItem) As Integer
            Return Items.Count
        End Function

    End Class

    'POLOZKY
    Class WebRespDeliveryNoteItem
        Public Sub New(Id As Integer, _
                       StiCode As String, _
                       StiName As String, _
                       Qty As Double, _
                       TaxRate As Double, _
                       Price As Double, _
                       PriceTax As Double, _
                       Currency As String, _
                       DnNumber As String, _
                       TecDoc As String, _
                       Brand As String, _
                       PriceItem As Double,
                       QtyOrdered As Double)
            Me.Id = Id
            Me.StiCode = StiCode
            Me.StiName = StiName
            Me.Qty = Qty
            Me.QtyOrdered = QtyOrdered
            Me.TaxRate = TaxRate
            Me.Price = Price
            Me.PriceItem = PriceItem
            Me.PriceTax = PriceTax
            Me.Currency = Currency
            Me.DnNumber = DnNumber
            Me.TecDoc = TecDoc
            Me.Brand = Brand
        End Sub


        Public Property Id As Integer
        Public Property StiCode As String
        Public Property TecDoc As String
        Public Property Brand As String
        Public Property StiName As String
        Public Property Qty As Double
        Public Property QtyOrdered As Double
        Public Property TaxRate As Double
        Public Property Price As Double
        Public Property PriceItem As Double
        Public Property PriceTax As Double
        Public Property Currency As String
        Public Property DnNumber As String
        Dim iIDPartner As Integer = -1
    End Class

    ''' <summary>
    ''' Prepares the form: it fills the center list with the session's center and sets a default
    ''' range of the last seven days. It also creates the web-service client and, when a partner is
    ''' set, picks the partner's currency and exchange rate and sets the VAT checkbox. Without a
    ''' partner (ID 0 or less) the currency list is not filled and no rate is fetched.
    ''' </summary>
    Private Sub Nacist()
        Try
            Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            btn_ImportStart.Visible = True
            ImportDone = False
            dtDateTo.Value = Now
            dtDateFrom.Value = Now.AddDays(-7)


            PolcarWS = New Core.wsPolcarEcarOrderService.SalesOrdersService()

            If iIDPartner > 0 Then
                Dim eIDCurrency As Integer = Partneri.Partner.IDCurrency(iIDPartner)
                ' For foreign partners, the VAT checkbox stays editable and follows PlatceDPH. For
                ' domestic partners it is forced off and locked.
                If Partneri.Partner.Region(iIDPartner).IDRegion <> WorldRegions.Region.Regions.RoW Then

                    ' Loaded is cleared while the currency list fills and is set again afterwards.
                    ' The Finally block also sets it, even on an error.
                    Loaded = False
                    Ciselniky.Ciselnik.FillList(enums_Ciselniky.Měna, CboMena1, 2, eIDCurrency, True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Asc)
                    Loaded = True

                    If Partneri.Partner.PlatceDPH(iIDPartner) Then
                        ChkBezDPH.Checked = True
                        ChkBezDPH.Enabled = True
                    Else
                        ChkBezDPH.Checked = False
                        ChkBezDPH.Enabled = True
                    End If
                  

                    ' The rate is fetched only after the currency list has been filled and has a
                    ' selected item to read.
                    GetKurzy()
                Else

                    Loaded = False
                    Ciselniky.Ciselnik.FillList(enums_Ciselniky.Měna, CboMena1, 2, eIDCurrency, True, " ", enums_CntrSortType.None, enums_CntrSortOrder.Asc)
                    Loaded = True

                    ChkBezDPH.Enabled = False
                    ChkBezDPH.Checked = False

                    GetKurzy()
                End If

            End If

        Catch ex As Exception
            HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Loaded = True
        End Try

    End Sub

    ''' <summary>
    ''' Copies the buy rate for supply orders in the selected currency into both rate fields, so the
    ''' VAT rate starts equal to the document rate. If no currency is selected, the exception is
    ''' passed to HandleErr and the fields keep their values.
    ''' </summary>
    Private Sub GetKurzy()
        Try
            nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.SupplyOrder, CboMena1.SelectedItem.DataValue, -1).exRateBuy
            nm_KurzDPH.Value = nm_Kurz.Value
        Catch ex As Exception
            HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' The import button is enabled only while at least one top-level row is checked.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If SelectedImportsCount() > 0 Then
                btn_ImportStart.Enabled = True
            Else
                btn_ImportStart.Enabled = False
            End If
        Catch ex As Exception
            HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

#Region "WebService"
    ''' <summary>
    ''' Client and settings for the web service. They are read from the partner's XML configuration
    ''' each time the online button is clicked. PolcarWZShippingAddressCode is a semicolon-separated
    ''' list of accepted address symbols, and PolcarBrand, when not empty, is stamped on every line.
    ''' </summary>
    Dim PolcarWS As Core.wsPolcarEcarOrderService.SalesOrdersService
    Dim PolcarLogin As String
    Dim PolcarPassword As String
    Dim PolcarWZDistributorCode As String
    Dim PolcarWZCustomerNumber As String
    Dim PolcarWZLanguageID As String
    Dim PolcarWZShippingAddressCode As String
    Dim PolcarWZWriteComment As String
    Dim PolcarBrand As String

    ''' <summary>
    ''' Queries the service for the picker range, keeps only the notes whose address symbol is
    ''' configured, and turns each one into a WebRespDeliveryNote with its lines. It then binds a
    ''' parent and child DataSet of notes and lines to grd. Any exception shows one generic message
    ''' and resets the progress bar.
    ''' </summary>
    Private Sub FillDeliveryNotesFromWebService()
        Dim invoiceSetting As Core.wsPolcarEcarOrderService.ShippingNote
        Dim invoiceItemsSetting As Core.wsPolcarEcarOrderService.ShippingNoteItem

        datumOd = dtDateFrom.Value
        datumDo = dtDateTo.Value

        ' Only day and month are compared, not the year. When they match, the end date moves
        ' forward one day and is written back to the picker. For example, a range from day 5 of a
        ' month to day 5 of the same month becomes day 5 to day 6.
        If datumOd.Day = datumDo.Day And datumOd.Month = datumDo.Month Then
            datumDo = datumDo.AddDays(1)
            dtDateTo.Value = datumDo
        End If

        ' The list is cleared before the call, so an error thrown later leaves it holding only the
        ' notes read up to that point.
        DeliveryNotesFromWeb.Clear()

        Dim count As Integer = 0

        Try
            ' Formatting to yyyy-MM-dd and converting back drops the time of day, so the service
            ' receives whole dates.
            Dim invoices = PolcarWS.GetCustomersShippingNotes(PolcarWZDistributorCode, PolcarWZCustomerNumber, CDate(Format(datumOd, "yyyy-MM-dd")), CDate(Format(datumDo, "yyyy-MM-dd")), PolcarLogin, PolcarPassword, CInt(PolcarWZLanguageID))

            ' These three error codes each show their own message: a date range longer than seven
            ' days, missing permission, or invalid login. The code then goes on to read
            ' ShippingNotes from the same response.
            If invoices.ErrorCode = 191 Then
                msgboxTranslated("Maximální rozsah dat je 7 dnů.", MsgBoxStyle.Exclamation, Nothing, "")
            ElseIf invoices.ErrorCode = 126 Then
                msgboxTranslated("Nemáte příslušná oprávnění k provedení této operace.", MsgBoxStyle.Exclamation, Nothing, "")
            ElseIf invoices.ErrorCode = 24 Then
                msgboxTranslated("Neplatné přihlašovací údaje.", MsgBoxStyle.Exclamation, Nothing, "")
            End If

            For Each invoiceSetting In invoices.ShippingNotes
                MainForm.GetNew.RaiseProgress(invoices.ShippingNotes.Length, count, "Stahuji data pro dodací list: " & invoiceSetting.ShippingNoteNumber)

                ' A note is kept only when its trimmed address symbol is in the configured list
                ' and its number is not already in DeliveryNotesFromWeb. The first occurrence of a
                ' number wins. Unique numbers are also required by the DataRelation and the
                ' Collection keys built later.
                If (CheckAdressCode(Trim(invoiceSetting.AddressSymbol))) And (Not GetExistNow(DeliveryNotesFromWeb, invoiceSetting.ShippingNoteNumber)) Then
                    Dim webRespDeliveryNote As WebRespDeliveryNote
                    Dim date1 As DateTime
                    ' A note with no release date is dated with the current time.
                    If invoiceSetting.ReleaseDate Is Nothing Then
                        date1 = Now
                    Else
                        date1 = invoiceSetting.ReleaseDate
                    End If
                    webRespDeliveryNote = New WebRespDeliveryNote("", invoiceSetting.ShippingNoteNumber, "", date1, invoiceSetting.Completed, Trim(invoiceSetting.AddressLine1) & " - " & Trim(invoiceSetting.AddressLine2))

                    For Each invoiceItemsSetting In invoiceSetting.ShippingNoteItems
                        If Not String.IsNullOrEmpty(PolcarBrand) Then
                            ' Price is the line total and PriceItem is the unit price. For
                            ' example, a unit price of 12.5 with 4 collected gives Price 50 and
                            ' PriceItem 12.5.
                            webRespDeliveryNote.Items.Add(New WebRespDeliveryNoteItem(-1, invoiceItemsSetting.PartNumber, "", invoiceItemsSetting.QuantityCollected, -1, _
                                                                                      cSysnum(invoiceItemsSetting.Price) * cSysnum(invoiceItemsSetting.QuantityCollected), -1, -1, "", "", PolcarBrand, cSysnum(invoiceItemsSetting.Price), invoiceItemsSetting.QuantityOrdered))
                            ' A non-zero fee code adds a second line with the same quantity. Its
                            ' code is the part number with _KAUCJA appended, and its unit price is
                            ' the fee value.
                            If invoiceItemsSetting.AdditionalFeeCode <> 0 Then
                                webRespDeliveryNote.Items.Add(New WebRespDeliveryNoteItem(-1, invoiceItemsSetting.PartNumber & "_KAUCJA", "", invoiceItemsSetting.QuantityCollected, -1, _
                                                                  cSysnum(invoiceItemsSetting.AdditionalFeeValue) * cSysnum(invoiceItemsSetting.QuantityCollected), -1, -1, "", "", PolcarBrand, cSysnum(invoiceItemsSetting.AdditionalFeeValue), invoiceItemsSetting.QuantityOrdered))

                            End If
                        Else
                            ' Same lines as the branch above, but with an empty brand.
                            webRespDeliveryNote.Items.Add(New WebRespDeliveryNoteItem(-1, invoiceItemsSetting.PartNumber, "", invoiceItemsSetting.QuantityCollected, -1, _
                                                                                         cSysnum(invoiceItemsSetting.Price) * cSysnum(invoiceItemsSetting.QuantityCollected), -1, -1, "", "", "", cSysnum(invoiceItemsSetting.Price), invoiceItemsSetting.QuantityOrdered))
                            If invoiceItemsSetting.AdditionalFeeCode <> 0 Then
                                webRespDeliveryNote.Items.Add(New WebRespDeliveryNoteItem(-1, invoiceItemsSetting.PartNumber & "_KAUCJA", "", invoiceItemsSetting.QuantityCollected, -1, _
                                                                  cSysnum(invoiceItemsSetting.AdditionalFeeValue) * cSysnum(invoiceItemsSetting.QuantityCollected), -1, -1, "", "", "", cSysnum(invoiceItemsSetting.AdditionalFeeValue), invoiceItemsSetting.QuantityOrdered))

                            End If

                    End If
                    Next

                    ' The total counts only Price times QuantityCollected for each item, so fee
                    ' lines are left out. It is stored in a String property and converted back
                    ' with cSysnum when the grid row is filled.
                    webRespDeliveryNote.CenaCelkem = GetPriceDeliveryNote(invoiceSetting)
                    webRespDeliveryNote.Exist = GetExist(invoiceSetting)
                    DeliveryNotesFromWeb.Add(webRespDeliveryNote)
                    count = count + 1
                End If
            Next

            ' Builds the grid source. The DeliveryNotes table becomes band 0 and
            ' DeliveryNotesItems becomes band 1, linked by note number through the relation added
            ' below.
            Dim oTmp As New DataSet("data")

            oTmp.Tables.Add("DeliveryNotes")
            oTmp.Tables.Add("DeliveryNotesItems")

            oTmp.Tables("DeliveryNotes").Columns.Add("Selected", System.Type.GetType("System.Boolean"))
            oTmp.Tables("DeliveryNotes").Columns.Add("Exist", System.Type.GetType("System.Int32"))
            oTmp.Tables("DeliveryNotes").Columns.Add("Completed", System.Type.GetType("System.String"))
            oTmp.Tables("DeliveryNotes").Columns.Add("CisloDodacihoListu", System.Type.GetType("System.String"))
            oTmp.Tables("DeliveryNotes").Columns.Add("Adresa", System.Type.GetType("System.String"))
            oTmp.Tables("DeliveryNotes").Columns.Add("CenaCelkem", System.Type.GetType("System.Decimal"))
            oTmp.Tables("DeliveryNotes").Columns.Add("Datum", System.Type.GetType("System.DateTime"))

            oTmp.Tables("DeliveryNotesItems").Columns.Add("CisloDodacihoListu", System.Type.GetType("System.String"))
            oTmp.Tables("DeliveryNotesItems").Columns.Add("Kod", System.Type.GetType("System.String"))
            oTmp.Tables("DeliveryNotesItems").Columns.Add("Cena", System.Type.GetType("System.Decimal"))
            oTmp.Tables("DeliveryNotesItems").Columns.Add("MnozstviObjednano", System.Type.GetType("System.Decimal"))
            oTmp.Tables("DeliveryNotesItems").Columns.Add("MnozstviDodano", System.Type.GetType("System.Decimal"))
            oTmp.Tables("DeliveryNotesItems").Columns.Add("CenaCelkem", System.Type.GetType("System.Decimal"))
            oTmp.Tables("DeliveryNotesItems").Columns.Add("Exist", System.Type.GetType("System.Boolean"))

            For Each invoice As WebRespDeliveryNote In DeliveryNotesFromWeb
                Dim newRow As DataRow = oTmp.Tables("DeliveryNotes").NewRow()

                ' Notes already in the system are pre-checked and get Exist = 1. grd_InitializeRow
                ' then greys them out, strikes them through and locks them, and Import skips them
                ' with an "already exists" message.
                If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Dodaci_list, iIDPartner, invoice.CisloFaktury) Then
                    newRow("Selected") = True
                    newRow("Exist") = 1
                Else
                    newRow("Selected") = False
                    newRow("Exist") = 0
                End If

                newRow("CisloDodacihoListu") = invoice.CisloFaktury

                newRow("CenaCelkem") = cSysnum(invoice.CenaCelkem)

                newRow("Adresa") = invoice.Address
                ' Shown as Ano or Ne (yes or no) instead of a checkbox.
                newRow("Completed") = IIf(invoice.Completed, "Ano", "Ne")
                newRow("Datum") = invoice.Datum

                oTmp.Tables("DeliveryNotes").Rows.Add(newRow)

                For Each invoiceItem As WebRespDeliveryNoteItem In invoice.Items
                    Dim newRowItem As DataRow = oTmp.Tables("DeliveryNotesItems").NewRow()

                    newRowItem("CisloDodacihoListu") = invoice.CisloFaktury
                    newRowItem("Kod") = invoiceItem.StiCode
                    newRowItem("Cena") = cSysnum(invoiceItem.PriceItem)
                    newRowItem("MnozstviObjednano") = cSysnum(invoiceItem.QtyOrdered)
                    newRowItem("MnozstviDodano") = cSysnum(invoiceItem.Qty)
                    newRowItem("CenaCelkem") = cSysnum(invoiceItem.Price)
                    newRowItem("Exist") = False

                    oTmp.Tables("DeliveryNotesItems").Rows.Add(newRowItem)
                Next
            Next
            ' The relation's default unique constraint on the parent column needs the note numbers
            ' to be distinct, which the GetExistNow check ensures. Every child row's number comes
            ' from a parent row, so the foreign key always matches.
            oTmp.Relations.Add(oTmp.Tables("DeliveryNotes").Columns("CisloDodacihoListu"), oTmp.Tables("DeliveryNotesItems").Columns("CisloDodacihoListu"))

            ' The source is assigned only after both tables are complete, so on an exception the
            ' grid keeps its previous source.
            grd.DataSource = oTmp

            MainForm.GetNew.RaiseProgress(100, 100, "Dodací listy načteny: " & Format(datumOd, "dd.MM.yyyy") & " az " & Format(datumDo, "dd.MM.yyyy"))
        Catch exception As Exception
            msgboxTranslated("Nepodařilo se načíst data.", MsgBoxStyle.Information, Nothing, "")
            MainForm.GetNew.RaiseProgress()
        End Try


    End Sub

    ''' <summary>
    ''' Sums unit price times collected quantity over the note's items, with no fees. For example,
    ''' items (10, 2) and (3.5, 4) give 20 + 14 = 34.
    ''' </summary>
    Private Function GetPriceDeliveryNote(deliveryNote As Core.wsPolcarEcarOrderService.ShippingNote) As Double
        Dim invoiceItemsSetting As Core.wsPolcarEcarOrderService.ShippingNoteItem
        Dim price As Double
        For Each invoiceItemsSetting In deliveryNote.ShippingNoteItems
            price = price + (cSysnum(invoiceItemsSetting.Price) * cSysnum(invoiceItemsSetting.QuantityCollected))
        Next
        Return price
    End Function

    ''' <summary>
    ''' True when a received delivery-note document with this number already exists for iIDPartner.
    ''' </summary>
    Private Function GetExist(invoice As Core.wsPolcarEcarOrderService.ShippingNote) As Boolean
        If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Dodaci_list, iIDPartner, invoice.ShippingNoteNumber) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Linear scan for a note number among the notes collected so far. The parameter shares its
    ''' name with the field, and the caller passes that field.
    ''' </summary>
    Private Function GetExistNow(DeliveryNotesFromWeb As List(Of WebRespDeliveryNote), noteNumber As String) As Boolean
        For Each webDeliveryNotes In DeliveryNotesFromWeb
            If webDeliveryNotes.CisloFaktury = noteNumber Then Return True
        Next
        Return False
    End Function
  

    ''' <summary>
    ''' Exact, case-sensitive match against each semicolon-separated part of the setting. The caller
    ''' trims the code, but the setting's parts are not trimmed. So "A1;B2" accepts "B2", while "A1;
    ''' B2" does not. If the setting was never read, Split throws and the fetch ends with its
    ''' generic message.
    ''' </summary>
    Private Function CheckAdressCode(code As String) As Boolean
        Dim codes() As String = PolcarWZShippingAddressCode.Split(";"c)
        For Each codeComparer In codes
            If codeComparer = code Then Return True
        Next
        Return False
    End Function
#End Region

    ''' <summary>
    ''' Creates a document for each fetched note whose number is a key in SelectedRecords, in the
    ''' order the notes were fetched, and logs every step to txtResult. A note is skipped with a
    ''' message when no partner is set or the document already exists. Each new document gets one
    ''' line per item and has its totals recalculated.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Collection)

        iIDs.Clear()
        Dim iID As Integer = -1

        txtResult.Text = ""

        For Each InvoiceWeb As WebRespDeliveryNote In DeliveryNotesFromWeb
            If SelectedRecords.Contains(InvoiceWeb.CisloFaktury) Then
                txtResult.AppendText("Import dokladu : " & InvoiceWeb.CisloFaktury & vbNewLine)
                If iIDPartner > -1 Then
                    If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Dodaci_list, iIDPartner, InvoiceWeb.CisloFaktury) = False Then
                        txtResult.AppendText("Nalezena vazba na dodavatele : " & Partneri.Partner.Nazev(iIDPartner) & vbNewLine)

                        ' A currency value of -1 in the combo falls back to this default currency
                        ' ID.
                        Dim iIDCurrency As Integer = WorldRegions.Currency.Currency.ID
                        Dim iCurr As Integer = CboMena1.SelectedItem.DataValue
                        If iCurr = -1 Then iCurr = iIDCurrency
                        Dim vatDPH As Boolean
                        ' vatDPH, Create's foreign flag, is off only when the partner's country is our
                        ' own.
                        If WorldRegions.Region.Region(Partneri.Partner.Country(iIDPartner).IDCountry).IDRegion = WorldRegions.Region.Regions.RoW Then vatDPH = False Else vatDPH = True

                        ' All dates except the note date are set to now, and the accounting period
                        ' is the current year and month. The VAT-exempt flag and both rates come
                        ' from the form controls.
                        iID = Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.Dodaci_list, iIDPartner, Partneri.Partner.IDProstrednik(iIDPartner), CboStredisko.SelectedItem.DataValue, InvoiceWeb.CisloFaktury, InvoiceWeb.Datum, Now, Now, Now, vatDPH, ChkBezDPH.Checked, False, Now.Year, Now.Month, iCurr, CDbl(nm_Kurz.Value), CDbl(nm_KurzDPH.Value))

                        If iID > -1 Then
                            'poznamka k dokladu
                            If PolcarWZWriteComment Then
                                Doklad.Poznamka(iID) = InvoiceWeb.Address
                            End If

                            Dim i As Integer = 1

                            Dim qty As Double = 0
                            Dim priceItem As Double = 0
                            Dim priceLine As Double = 0

                            ' Both flags are read once per document and decide which FindItem
                            ' argument receives item.Brand.
                            Dim UsingPrefix As Boolean = Partneri.Dodavatel.Dodavatel.UsePrefixResolution(iIDPartner)

                            Dim UsingBrand As Boolean = Partneri.Dodavatel.Dodavatel.UseBrandResolution(iIDPartner)

                            For Each item As WebRespDeliveryNoteItem In InvoiceWeb.Items
                                MainForm.GetNew.RaiseProgress(InvoiceWeb.Items.Count, i, "Probíhá import položky dokladu ...")

                                Dim iIDSkupina As Integer = -1

                                Dim minicross As Prevodniky.Minicross.MinicrossItem

                                ' When brand resolution is on, it takes precedence over prefix
                                ' resolution. The brand goes in the third argument here, or in the
                                ' fourth under prefix resolution, and with neither flag both are
                                ' empty.
                                If UsingBrand Then
                                    minicross = Prevodniky.Minicross.FindItem(item.StiCode, iIDPartner, item.Brand, "", False)
                                Else

                                    If UsingPrefix Then
                                        minicross = Prevodniky.Minicross.FindItem(item.StiCode, iIDPartner, "", item.Brand, False)
                                    Else
                                        minicross = Prevodniky.Minicross.FindItem(item.StiCode, iIDPartner, "", "", False)
                                    End If
                                End If

                                ' IDSkupina -1 is logged below as not found in the converter, and
                                ' the line is still created with -1.
                                iIDSkupina = minicross.IDSkupina

                                qty = item.Qty
                                priceItem = item.PriceItem
                                priceLine = item.Price

                                ' marže na produkt pro EU - invoice item import
                                Dim EU_marze_percent As Double = Partneri.Dodavatel.Dodavatel.EDIPercentCharge(iIDPartner)

                                ' A positive markup raises the unit price and rebuilds the line
                                ' total from it. For example, 200 at 10 % becomes 220, and with a
                                ' quantity of 3 the line becomes 660. Without markup, the line
                                ' total stays the one computed from the web data.
                                If EU_marze_percent > 0 Then
                                    priceItem = priceItem * (1 + (EU_marze_percent / 100))
                                    priceLine = priceItem * qty
                                End If

                                ' A negative quantity forces both prices negative. For example, a
                                ' unit price of 50 and a line of 100 become -50 and -100. Values
                                ' that are already negative stay negative.
                                If qty < 0 Then
                                    priceItem = Math.Abs(priceItem) * (-1)
                                    priceLine = Math.Abs(priceLine) * (-1)
                                End If

                                txtResult.AppendText("Import položky : č. " & CStr(i) & " " & item.StiCode & IIf(iIDSkupina = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine)

                                Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iID, TypZobrazeniPolozek.Polozkove, ChkBezDPH.Checked, nm_Kurz.Value, qty, iIDSkupina, item.StiCode, "", "", priceItem, priceLine, 0, 0, 0, "", True)

                                i = i + 1
                            Next


                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)

                            ' Recalculates the document amounts once, after all of its lines
                            ' exist.
                            Doklad.PrepocetCastek(iID)

                            ' Only documents that were actually created are recorded in IDs.
                            iIDs.Add(iID)

                        Else
                            txtResult.AppendText("Nepodařilo se vytvořit nový doklad v systému!" & vbNewLine)
                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                        End If
                    Else
                        txtResult.AppendText("Doklad již v systému existuje" & vbNewLine)
                        txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                    End If
                Else
                    txtResult.AppendText("Nenalezena vazba na dodavatele ( Dle IČO se nepodařilo najít adresní kartu ) Doklad nebude importován" & vbNewLine)
                    txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                End If
            End If

        Next

        ' Resets the progress bar after the item-level updates.
        MainForm.GetNew.RaiseProgress()
    End Sub
    ''' <summary>
    ''' The check and uncheck tools act on the Selected column. The "selected" variants touch only
    ''' band 0 rows, because item rows have no Selected column.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "CheckAll"
                ' grd.Rows holds the top-level note rows only.
                For idx As Integer = 0 To grd.Rows.Count - 1
                    grd.Rows(idx).Cells("Selected").Value = True
                Next
            Case "UnCheckAll"
                For idx As Integer = 0 To grd.Rows.Count - 1
                    grd.Rows(idx).Cells("Selected").Value = False
                Next
            Case "CheckSelected"
                For idx As Integer = 0 To grd.Selected.Rows.Count - 1
                    If grd.Selected.Rows(idx).Band.Index = 0 Then grd.Selected.Rows(idx).Cells("Selected").Value = True
                Next
            Case "UnCheckSelected"
                For idx As Integer = 0 To grd.Selected.Rows.Count - 1
                    If grd.Selected.Rows(idx).Band.Index = 0 Then grd.Selected.Rows(idx).Cells("Selected").Value = False
                Next

        End Select
    End Sub

    ''' <summary>
    ''' Greys out notes that already exist, strikes them through and makes them read-only. The
    ''' number cell keeps no strikeout so it stays readable. Item rows store Exist as False, which
    ''' never equals 1.
    ''' </summary>
    Private Sub grd_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles grd.InitializeRow
        If e.Row.Cells("Exist").Value = 1 Then
            e.Row.Cells("CisloDodacihoListu").Appearance.ForeColor = Color.DimGray
            e.Row.Cells("CisloDodacihoListu").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            e.Row.CellAppearance.ForeColor = Color.DimGray
            e.Row.Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit


        End If
    End Sub

    ''' <summary>
    ''' Counts checked top-level rows. Unlike the import click, rows hidden by a filter are counted
    ''' too.
    ''' </summary>
    Private Function SelectedImportsCount() As Integer
        Dim i = 0
        Dim iCount = 0
        For i = 0 To grd.Rows.Count - 1
            If grd.Rows(i).Cells("Selected").Value = True Then
                iCount += 1
            End If
        Next
        Return iCount
    End Function

    ''' <summary>
    ''' Sets the captions, order, formats and widths for both bands, and hides Exist in each.
    ''' AutoFitStyle is set twice, and the later ResizeAllColumns is the value that stays.
    ''' </summary>
    Private Sub grd_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            e.Layout.Override.SelectTypeRow = SelectType.Extended
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            grd.DisplayLayout.Bands(0).Columns("Selected").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
            grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50

            grd.DisplayLayout.Bands(0).Columns("Exist").Hidden = True

            grd.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = ""

            grd.DisplayLayout.Bands(0).Columns("Adresa").Header.Caption = "Adresa"

            grd.DisplayLayout.Bands(0).Columns("CisloDodacihoListu").Header.Caption = "Číslo dod. listu"

            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.Caption = " Celková cena dod. listu"
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum vystavení dokaldu"

            grd.DisplayLayout.Bands(0).Columns("CisloDodacihoListu").Header.VisiblePosition = 1
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.VisiblePosition = 4
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 3
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Format = "# ### ##0.00"
            grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"

            grd.DisplayLayout.Bands(1).Columns("Exist").Hidden = True

            grd.DisplayLayout.Bands(1).Columns("CisloDodacihoListu").Header.Caption = "Číslo dod. listu"

            grd.DisplayLayout.Bands(1).Columns("Kod").Header.Caption = "Objednací číslo"
            grd.DisplayLayout.Bands(1).Columns("Cena").Header.Caption = "Cena položky"
            grd.DisplayLayout.Bands(1).Columns("MnozstviObjednano").Header.Caption = "Objednáno Ks"
            grd.DisplayLayout.Bands(1).Columns("MnozstviDodano").Header.Caption = "Dodáno Ks"
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header.Caption = "Cena celkem"
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"

            grd.DisplayLayout.Bands(1).Columns("Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            grd.DisplayLayout.Bands(1).Columns("Cena").Format = "# ### ##0.00"


        Catch ex As Exception
            HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the partner's web-service configuration for the selected center, then fetches the
    ''' notes. The configuration is an XML string whose Configuration element carries the settings
    ''' as attributes. When it is empty, the fields keep their earlier values and the fetch still
    ''' runs.
    ''' </summary>
    Private Sub btnGetEdiOnline_Click(sender As Object, e As EventArgs) Handles btnGetEdiOnline.Click
        Try


            Dim configuration As String = Partneri.Dodavatel.Dodavatel.OnlineWSConfiguration(iIDPartner, CboStredisko.SelectedItem.DataValue)
            If configuration.Length > 0 Then
                Dim adresaXmlDocument As New XmlDocument()
                ' With no resolver, the document does not load external resources that the XML
                ' refers to.
                adresaXmlDocument.XmlResolver = Nothing
                adresaXmlDocument.InnerXml = configuration

                ' A missing login or password ends the load with the message below. Every other
                ' attribute is read in its own Try, and a missing one leaves its field at the
                ' previous value, or Nothing on the first load.
                PolcarLogin = adresaXmlDocument.SelectSingleNode("Configuration").Attributes("PolcarLogin").Value
                PolcarPassword = adresaXmlDocument.SelectSingleNode("Configuration").Attributes("PolcarPassword").Value

                Try : PolcarWZCustomerNumber = adresaXmlDocument.SelectSingleNode("Configuration").Attributes("PolcarWZCustomerNumber").Value : Catch : End Try
                Try : PolcarWZDistributorCode = adresaXmlDocument.SelectSingleNode("Configuration").Attributes("PolcarWZDistributorCode").Value : Catch : End Try
                Try : PolcarWZLanguageID = adresaXmlDocument.SelectSingleNode("Configuration").Attributes("PolcarWZLanguageID").Value : Catch : End Try
                Try : PolcarWZShippingAddressCode = adresaXmlDocument.SelectSingleNode("Configuration").Attributes("PolcarWZShippingAddressCode").Value : Catch : End Try
                Try : PolcarWZWriteComment = adresaXmlDocument.SelectSingleNode("Configuration").Attributes("PolcarWZWriteComment").Value : Catch : End Try
                Try : PolcarBrand = adresaXmlDocument.SelectSingleNode("Configuration").Attributes("PolcarBrand").Value : Catch : End Try
            End If


            ' FillDeliveryNotesFromWebService catches its own errors, so the message below comes
            ' only from reading the configuration.
            FillDeliveryNotesFromWebService()

        Catch ex As Exception
            msgboxTranslated("Nepodařilo se načíst data. Služba je nedostupná nebo špatně nakonfigurovaná.", MsgBoxStyle.Information, Nothing, "")
        End Try    
    End Sub

    ''' <summary>
    ''' Collects the note numbers of checked rows that are not filtered out, runs the import, then
    ''' hides the import button and switches to the results tab. On an exception, ImportDone stays
    ''' False.
    ''' </summary>
    Private Sub btn_ImportStart_Click(sender As Object, e As EventArgs) Handles btn_ImportStart.Click
        Try
            Dim Colection = New Collection()

            Dim i As Integer = 0
            For i = 0 To grd.Rows.Count - 1
                If grd.Rows(i).Cells("Selected").Value = True And grd.Rows(i).IsFilteredOut = False Then
                    ' The note number is both the item and the key, and Import checks the key with
                    ' Contains. A repeated key would throw, which the unique numbers rule out.
                    Colection.Add(grd.Rows(i).Cells("CisloDodacihoListu").Value, grd.Rows(i).Cells("CisloDodacihoListu").Value)
                End If
            Next

            Me.Import(Colection)
             
            ImportDone = True

            btn_ImportStart.Visible = False
            Main.Tabs(1).Selected = True
            txtResult.Focus()
            txtResult.SelectionLength = 0
        Catch ex As Exception
            HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
        End Try


    End Sub

    Private Sub grd_ClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles grd.ClickCell
        ' Any click on a checkbox cell flips its value, and the button state is then recomputed
        ' from the checked rows.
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
    ''' OK is returned once an import has run, even if it created no document. Otherwise the result
    ''' is Cancel.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose1.Click
        Select Case ImportDone
            Case False
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Case True
                Me.DialogResult = Windows.Forms.DialogResult.OK
        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the supplier settings where the web-service configuration is kept. Changes take effect
    ''' on the next online fetch, which reads the configuration again.
    ''' </summary>
    Private Sub btnKonfigurace_Click(sender As Object, e As EventArgs) Handles btnKonfigurace.Click
        Partneri.Partner.GetNew.ShowSetting_Supplier(iIDPartner)
    End Sub
End Class
