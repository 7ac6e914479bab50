' Loads invoice headers and their items from a supplier's ACI web service for a chosen date range.
' It shows them in a two-band grid where the user picks invoices, then creates received documents
' with items for the checked ones. The constructor fills CboStredisko, the currency list and the
' exchange rates. btnGetEdiOnline_Click reads the login, password and delivery ids from the
' partner's configuration XML, and FillInvoicesFromWebService then fills invoicesFromWeb and binds
' the grid. btn_ImportStart_Click passes the checked invoice numbers to Import, which looks them
' up in invoicesFromWeb, so a fetch must come before an import. New document ids collect in IDs,
' and the dialog closes with OK only after an import has run.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Partneri
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports System.Xml
Imports Core.AciWS
Imports Ixleza
Imports System.Xml.XPath

Public Class ImportDokladyACI
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' The constructor stores the chosen value but nothing shown reads it. Because Incomming shares
    ''' value 1 with Invoices, the two members compare equal.
    ''' </summary>
    Enum ImportType
        UnKnown = 0
        Invoices = 1
        DeliveryNote = 2
        ' Jak ho jmenuji seznamy prijatych dokladu (009).
        Incomming = Invoices
    End Enum

    ''' <summary>
    ''' Holds one invoice header from the ACIInvList response. Items is filled afterwards from the
    ''' ACIDocTrInv detail call, and Exist is set once the local document store has been checked.
    ''' </summary>
    Class WebRespInvoice

        Public Property IdFaktury As String
        Public Property CisloFaktury As String
        Public Property CenaCelkem As String
        Public Property Datum As Date

        Public Property Exist As Boolean

        Public Property Items As ArrayList

        ''' <summary>
        ''' Datum arrives as a string and is converted back to Date on assignment.
        ''' FillInvoicesFromWebService builds that string with CStr from a Date, so the value goes
        ''' through the current culture's date format both ways.
        ''' </summary>
        Sub New(ByVal IdFaktury As String, ByVal CisloFaktury As String, ByVal CenaCelkem As String, ByVal Datum As String)

            Me.IdFaktury = IdFaktury
            Me.CisloFaktury = CisloFaktury
            Me.CenaCelkem = CenaCelkem
            Me.Datum = Datum
            Items = New ArrayList

        End Sub

        Private Sub AddItem(ByVal item As WebRespInvoiceItem)
            Items.Add(item)
        End Sub

        Private Function GetItemsCount(ByVal item As WebRespInvoiceItem) As Integer
            Return Items.Count
        End Function

    End Class

    ''' <summary>
    ''' Holds one InvItem line of an invoice detail. Price and PriceTax come from the PrcCur and
    ''' PrcTaxCur attributes, so they are in the invoice currency named by Currency.
    ''' </summary>
    Public Class WebRespInvoiceItem

        Public Property Id As Integer
        Public Property StiCode As String
        Public Property StiName As String
        Public Property Qty As Double
        Public Property TaxRate As Double
        Public Property Price As Double
        Public Property PriceTax As Double
        Public Property Currency As String

        Private iIDPartner As Integer = -1

        Sub New(ByVal Id As Integer, ByVal StiCode As String, ByVal StiName As String, ByVal Qty As Double, ByVal TaxRate As Double, ByVal Price As Double, ByVal PriceTax As Double, ByVal Currency As String)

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

    Private iIDPartner As Integer = -1
    Private iIDImportType As ImportType = ImportType.UnKnown
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Ids of the documents created by the last Import run. Import clears this list first, so it
    ''' never mixes runs. Callers read it through IDs after the dialog returns OK.
    ''' </summary>
    Private iIDs As New List(Of Integer)
    ''' <summary>
    ''' Shared between FillInvoicesFromWebService, which rebuilds it on each fetch, and Import,
    ''' which walks it. The grid only carries invoice numbers back to Import.
    ''' </summary>
    Public invoicesFromWeb As List(Of WebRespInvoice) = New List(Of WebRespInvoice)

    Private datumOd As Date = #10/3/2012#
    Private datumDo As Date = #10/9/2012#
    Private ImportDone As Boolean = False

    Private AciWS As I6WebService
    Private Login As String
    Private Password As String
    Private DeliveryAdress As String()

    ''' <summary>
    ''' Returns the live list rather than a copy, so a caller sees every change made by a later
    ''' Import.
    ''' </summary>
    ReadOnly Property IDs() As List(Of Integer)
        Get
            IDs = iIDs
        End Get
    End Property

    ''' <summary>
    ''' Loading runs inside the constructor, so the partner id must be valid before the form is
    ''' shown.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer, ByVal ImportType As ImportDokladyACI.ImportType)

        InitializeComponent()
        iIDPartner = IDPartner
        iIDImportType = ImportType
        IxlezaCaptionForm1.Description = Partner.Nazev(IDPartner)
        Nacist()
    End Sub

    ''' <summary>
    ''' Prepares the form for a new load. It sets a default range of the last seven days and a fresh
    ''' web service client, and fills the currency combo and rates only for partners with an id
    ''' above 0.
    ''' </summary>
    Private Sub Nacist()

        Try
            Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            Me.btn_ImportStart.Visible = True
            Me.ImportDone = False

            dtDateTo.Value = Now()
            dtDateFrom.Value = Now().AddDays(-7)

            AciWS = New I6WebService

            If iIDPartner > 0 Then

                Dim IdCurrency As Integer = Core.NETCore.Partneri.Partner.IDCurrency(iIDPartner)

                ' Both branches fill the currency list the same way. They differ only in the VAT
                ' checkbox. Foreign partners get it enabled and checked when the partner is a VAT
                ' payer. Domestic partners get it disabled and unchecked.
                If Partner.Region(iIDPartner).IDRegion <> WorldRegions.Region.Regions.EU Then
                    ' Loaded stays False while the list is filled, so the ValueChanged events
                    ' raised by FillList do not call GetKurzy against a half-filled combo.
                    ' GetKurzy is then called once explicitly.
                    Loaded = False

                    Ciselniky.Ciselnik.FillList(
                            19, CboMena1,
                            2,
                            IdCurrency, True, " "
                         )
                    Loaded = True
                    If Core.NETCore.Partneri.Partner.PlatceDPH(iIDPartner) = True Then
                        ChkBezDPH.Checked = True
                        ChkBezDPH.Enabled = True
                    Else
                        ChkBezDPH.Checked = False
                        ChkBezDPH.Enabled = True
                    End If

                    GetKurzy()
                Else
                    Loaded = False

                    Ciselniky.Ciselnik.FillList(
                           19, CboMena1,
                           2,
                           IdCurrency, True, " "
                        )
                    Loaded = True

                    ChkBezDPH.Enabled = False
                    ChkBezDPH.Checked = False

                    GetKurzy()
                End If

            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Set again here so that the currency combo reacts to user changes even when filling
            ' failed part way.
            Loaded = True
        End Try

    End Sub

    ''' <summary>
    ''' Puts the buy rate of the selected currency into nm_Kurz and copies it into nm_KurzDPH, so
    ''' both rates start equal. Import passes both to the new document and nm_Kurz to every item. If
    ''' nothing is selected, the exception goes to ErrorHandler and the fields keep their old
    ''' values.
    ''' </summary>
    Private Sub GetKurzy()

        Try

            nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Native, CboMena1.SelectedItem.DataValue, -1).exRateBuy
            nm_KurzDPH.Value = nm_Kurz.Value

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Called after every cell click, so the import button follows the number of checked invoices.
    ''' </summary>
    Private Sub SetTlacitka()

        Try

            If SelectedImportsCount() > 0 Then
                Me.btn_ImportStart.Enabled = True
            Else
                Me.btn_ImportStart.Enabled = False
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Counts only top-level invoice rows. grd.Rows holds band 0, and the item rows have no
    ''' Selected column.
    ''' </summary>
    Private Function SelectedImportsCount() As Integer

        Dim Cnt As Integer = 0
        Dim i As Integer = 0

        For i = 0 To Me.grd.Rows.Count - 1
            If Me.grd.Rows(i).Cells("Selected").Value = True Then
                Cnt += 1
            End If
        Next

        SelectedImportsCount = Cnt

    End Function

    ''' <summary>
    ''' Login and Password must already be set by btnGetEdiOnline_Click. Exceptions from the
    ''' credentials or the ACIInvList call are outside this method's Try, so they reach the caller's
    ''' catch and its "service unavailable" message.
    ''' </summary>
    Private Sub FillInvoicesFromWebService()

        AciWS.Credentials = New Net.NetworkCredential(Login, Password)

        datumOd = dtDateFrom.Value
        datumDo = dtDateTo.Value

        ' A range that starts and ends on the same day and month is widened by one day, and the
        ' picker is updated to show it. For example, from 5.3. to 5.3. becomes 5.3. to 6.3.
        If ((datumOd.Day = datumDo.Day) And (datumOd.Month = datumDo.Month)) Then
            datumDo = datumDo.AddDays(1)
            dtDateTo.Value = datumDo
        End If

        ' Clearing here keeps a second fetch from appending to the first one's invoices.
        invoicesFromWeb.Clear()

        Dim inv As WebRespInvoice
        Dim Datumicek As Date

        Dim PocetFaktur As Integer = 0

        MainForm.GetNew().RaiseProgress(100, 25, "Načítání hlaviček faktur: " & Format(datumOd, "dd.MM.yyyy") & " az " & Format(datumDo, "dd.MM.yyyy"))

        Dim x As XmlNode = AciWS.GetResultByFromTo("ACIInvList", datumOd, datumDo)

        Try

            ' Streams the response and reads each Invoice element's attributes. Invoices whose
            ' CstId fails TestDeliveryAdress are dropped before any detail call is made.
            Using reader As XmlReader = XmlReader.Create(New System.IO.StringReader((x.OuterXml)))
                Do While reader.ReadToFollowing("Invoice")

                    Dim DeliveryAdressResoult As Boolean = TestDeliveryAdress(reader.GetAttribute("CstId"), DeliveryAdress)
                    If DeliveryAdressResoult = True Then
                        ' DateAcc is cut by fixed positions: characters 0 to 3 give the year, 5
                        ' and 6 the month, and 8 and 9 the day, in a year-month-day layout with
                        ' one separator. Any time part after position 10 is dropped.
                        Datumicek = New Date(CType((reader.GetAttribute("DateAcc").Substring(0, 4)), Integer), CType((reader.GetAttribute("DateAcc").Substring(5, 2)), Integer), CType((reader.GetAttribute("DateAcc").Substring(8, 2)), Integer))
                        inv = New WebRespInvoice((reader.GetAttribute("Id")), (reader.GetAttribute("Code")), (reader.GetAttribute("ValCur")), CStr(Datumicek))
                        invoicesFromWeb.Add(inv)
                        PocetFaktur = PocetFaktur + 1
                    End If

                Loop
            End Using

            ' Each kept invoice costs one ACIDocTrInv call by its Code, and its InvItem elements
            ' become WebRespInvoiceItem entries. Numeric attributes go through Database.cSysnum,
            ' and the Id must parse as an integer or the whole load ends in the catch below.
            For Each item In invoicesFromWeb

                MainForm.GetNew().RaiseProgress(100, 75, "Načítání detailu faktur: " & Format(datumOd, "dd.MM.yyyy") & " az " & Format(datumDo, "dd.MM.yyyy"))
                Dim d2 As XmlNode = AciWS.GetResultByCode("ACIDocTrInv", item.CisloFaktury)

                Dim reader2 As XmlReader = XmlReader.Create(New System.IO.StringReader((d2.OuterXml)))
                Dim document As XPathDocument = New XPathDocument(reader2)
                Dim navigator As XPathNavigator = document.CreateNavigator()
                Dim path As String
                path = "/Result/Invoice/InvItem"
                Dim iterator As XPathNodeIterator
                iterator = navigator.Select(path)
                While iterator.MoveNext
                    item.Items.Add(New WebRespInvoiceItem(CInt(iterator.Current.GetAttribute("Id", "")), (iterator.Current.GetAttribute("StiCode", "")), (iterator.Current.GetAttribute("StiName", "")), Database.cSysnum(iterator.Current.GetAttribute("Qty", "")), Database.cSysnum(iterator.Current.GetAttribute("TaxRate", "")), Database.cSysnum(iterator.Current.GetAttribute("PrcCur", "")), Database.cSysnum(iterator.Current.GetAttribute("PrcTaxCur", "")), (iterator.Current.GetAttribute("Currency", ""))))
                End While

            Next

            ' Marks invoices that already exist as received documents for this partner under the
            ' same number. The flag decides both the default checkbox and the grey, struck-out
            ' display.
            For Each item In invoicesFromWeb
                If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktury, iIDPartner, item.CisloFaktury) Then
                    item.Exist = True
                Else
                    item.Exist = False
                End If

            Next

            ' Builds a master table of invoices and a detail table of items joined by
            ' CisloFaktury, so the grid shows items as band 1 under each invoice. Table names must
            ' match the ones used in grd_InitializeLayout.
            Dim ds As New DataSet("data")
            ds.Tables.Add("Inovices")
            ds.Tables.Add("InovicesItems")

            ds.Tables("Inovices").Columns.Add("Selected", Type.GetType("System.Boolean"))
            ds.Tables("Inovices").Columns.Add("Exist", Type.GetType("System.Int32"))
            ds.Tables("Inovices").Columns.Add("CisloFaktury", Type.GetType("System.String"))
            ds.Tables("Inovices").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
            ds.Tables("Inovices").Columns.Add("Datum", Type.GetType("System.DateTime"))

            ds.Tables("InovicesItems").Columns.Add("CisloFaktury", Type.GetType("System.String"))
            ds.Tables("InovicesItems").Columns.Add("Kod", Type.GetType("System.String"))
            ds.Tables("InovicesItems").Columns.Add("Nazev", Type.GetType("System.String"))
            ds.Tables("InovicesItems").Columns.Add("PocetKusu", Type.GetType("System.String"))
            ds.Tables("InovicesItems").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
            ds.Tables("InovicesItems").Columns.Add("DPH", Type.GetType("System.String"))
            ds.Tables("InovicesItems").Columns.Add("SazbaDPH", Type.GetType("System.Decimal"))
            ds.Tables("InovicesItems").Columns.Add("Exist", Type.GetType("System.Boolean"))

            For Each item In invoicesFromWeb
                Dim row As DataRow = ds.Tables("Inovices").NewRow()
                ' New invoices start checked and existing ones unchecked. Exist is stored as 1 or
                ' 0 because grd_InitializeRow compares it with 1.
                row("Selected") = IIf(item.Exist = False, True, False)
                row("Exist") = IIf(item.Exist = True, 1, 0)
                row("CisloFaktury") = item.CisloFaktury
                row("CenaCelkem") = Database.cSysnum(item.CenaCelkem)
                row("Datum") = item.Datum
                ds.Tables("Inovices").Rows.Add(row)

                For Each itm As WebRespInvoiceItem In item.Items

                    Dim row2 As DataRow = ds.Tables("InovicesItems").NewRow()
                    row2("CisloFaktury") = item.CisloFaktury
                    row2("Kod") = itm.StiCode
                    row2("Nazev") = itm.StiName
                    row2("PocetKusu") = itm.Qty
                    row2("CenaCelkem") = Database.cSysnum(itm.Price)
                    row2("DPH") = Database.cSysnum(itm.PriceTax)
                    row2("SazbaDPH") = Database.cSysnum(itm.TaxRate)
                    row2("Exist") = False
                    ds.Tables("InovicesItems").Rows.Add(row2)

                Next
            Next

            ' Adding the relation also puts a unique constraint on the parent CisloFaktury column.
            ' Two invoices with the same number therefore throw here, and the user gets the
            ' failure message instead of a grid.
            ds.Relations.Add(ds.Tables("Inovices").Columns("CisloFaktury"), ds.Tables("InovicesItems").Columns("CisloFaktury"))

            grd.DataSource = ds
            MainForm.GetNew().RaiseProgress(100, 100, "Faktury načteny: " & Format(datumOd, "dd.MM.yyyy") & " az " & Format(datumDo, "dd.MM.yyyy"))

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo se načíst data.", MsgBoxStyle.Information, Nothing, "")
            MainForm.GetNew().RaiseProgress()
        End Try

    End Sub

    ''' <summary>
    ''' An empty or missing CstId always passes, because VB treats Nothing as equal to "". Any other
    ''' value must match one entry of DeliveryAddr exactly, with case and spaces counted. For
    ''' example, with entries A1 and B2, "B2" passes and "b2" fails.
    ''' </summary>
    Function TestDeliveryAdress(ByVal CstIdTest As String, ByVal DeliveryAddr As String()) As Boolean

        If CstIdTest = "" Then
            Return True
        End If

        For Each adrs In DeliveryAddr
            If adrs = CstIdTest Then
                Return True
            End If
        Next
        Return False

    End Function

    ''' <summary>
    ''' SelectedRecords is keyed by invoice number, so Contains tests the key. Invoices are handled
    ''' in the order they arrived from the service, and each one writes its outcome to txtResult.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Collection)

        iIDs.Clear()

        Dim iIDNewDoc As Integer = -1
        txtResult.Text = ""

        Dim inv As WebRespInvoice
        Dim DruhDokladu As Core.NETCore.Doklady.Vydane.Enums.Druhy

        For Each inv In Me.invoicesFromWeb

            If SelectedRecords.Contains(inv.CisloFaktury) Then

                DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktury

                ' A total above zero becomes an invoice, and zero or below becomes a credit note.
                ' The dot is swapped for a comma before CDbl, so "-120.50" becomes "-120,50" and
                ' gives a credit note.
                If CDbl(Replace(inv.CenaCelkem, ".", ",")) > 0 Then
                    DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktury
                Else
                    DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.DobropisVydanyDobropis
                End If

                txtResult.AppendText("Import dokladu : " & inv.CisloFaktury & vbNewLine)
                If iIDPartner > -1 Then

                    ' The existence check is repeated at import time, so an invoice checked by the
                    ' user is still skipped if a matching document now exists.
                    If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktury, iIDPartner, inv.CisloFaktury) = False Then

                        txtResult.AppendText("Nalezena vazba na dodavatele : " & Partner.Nazev(iIDPartner) & vbNewLine)

                        Dim CurrencyID As Integer = WorldRegions.Currency.Currency.ID
                        Dim IdCurr As Integer = CboMena1.SelectedItem.DataValue

                        ' The empty first entry added by FillList carries -1. In that case the
                        ' default currency's ID is used.
                        If IdCurr = -1 Then
                            IdCurr = CurrencyID
                        End If

                        ' PoKurzu is True for every partner whose country's region id is not 1. It
                        ' tells Create to use the exchange rates passed in nm_Kurz and nm_KurzDPH.
                        Dim PoKurzu As Boolean = IIf(WorldRegions.Region.Region(Partner.Country(iIDPartner).IDCountry).IDRegion <> 1, True, False)

                        iIDNewDoc = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo,
                                                                       DruhDokladu,
                                                                       iIDPartner,
                                                                       Partner.IDProstrednik(iIDPartner),
                                                                       CboStredisko.SelectedItem.DataValue,
                                                                       inv.CisloFaktury,
                                                                       inv.Datum,
                                                                       Now(),
                                                                       Now(),
                                                                       Now(),
                                                                       PoKurzu,
                                                                       ChkBezDPH.Checked,
                                                                       False,
                                                                       Now.Year,
                                                                       Now.Month,
                                                                       IdCurr,
                                                                       Me.nm_Kurz.Value,
                                                                       Me.nm_KurzDPH.Value
                                                                      )

                        ' Create signals failure with -1. Items are added and amounts recalculated
                        ' only for a created document, and only then is its id recorded in iIDs.
                        If iIDNewDoc > -1 Then

                            'Insert Polozek
                            Dim Iterator As Integer = 1
                            Dim zcQty As Double = 0
                            Dim zcCena As Double = 0
                            Dim CC As Double = 0

                            Dim PouzitPrefixResolution As Boolean = Dodavatel.Dodavatel.UsePrefixResolution(Me.iIDPartner)
                            Dim PouzitBrandResolution As Boolean = Dodavatel.Dodavatel.UseBrandResolution(Me.iIDPartner)

                            For Each itm As WebRespInvoiceItem In inv.Items

                                MainForm.GetNew().RaiseProgress(inv.Items.Count, Iterator, "Probíhá import položky dokladu ...")

                                Dim CisloSkupiny As Integer = -1

                                ' All three branches call FindItem with the same arguments, so the
                                ' prefix and brand settings do not change the lookup. A returned
                                ' IDSkupina of -1 means the code was not found, and the log line
                                ' notes it.
                                Dim Mapovani As Prevodniky.Minicross.MinicrossItem
                                If PouzitBrandResolution Then
                                    Mapovani = Prevodniky.Minicross.FindItem(itm.StiCode, Me.iIDPartner, "", "", False)
                                ElseIf PouzitPrefixResolution Then
                                    Mapovani = Prevodniky.Minicross.FindItem(itm.StiCode, Me.iIDPartner, "", "", False)
                                Else
                                    Mapovani = Prevodniky.Minicross.FindItem(itm.StiCode, Me.iIDPartner, "", "", False)
                                End If

                                CisloSkupiny = Mapovani.IDSkupina
                                zcQty = itm.Qty
                                zcCena = Val(itm.Price)
                                ' Without a markup, the line total is price times quantity. For
                                ' example, price 100 and quantity 3 give 300.
                                CC = Val(itm.Price * zcQty)

                                ' * vypocet EDI zisku

                                Dim EDIPR As Double = Dodavatel.Dodavatel.EDIPercentCharge(Me.iIDPartner)
                                ' A positive EDI percentage raises the unit price and recomputes
                                ' the total. For example, 10 percent turns price 100 into 110, and
                                ' with quantity 3 the total becomes 330. Zero or a negative value
                                ' leaves both unchanged.
                                If EDIPR > 0 Then
                                    zcCena = zcCena * (1 + (EDIPR / 100))
                                    CC = zcCena * zcQty
                                End If

                                txtResult.AppendText("Import položky : č. " & CStr(Iterator) & " " & itm.StiCode & IIf(CisloSkupiny = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine)
                                ' Quantity is multiplied and unit price divided by the mapping's
                                ' UnitPerPackage, so the line total stays the same. For example, 3
                                ' packages of 10 at 110 are entered as 30 units at 11, still 330.
                                Core.NETCore.Doklady.Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo,
                                                              iIDNewDoc,
                                                              Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Jednoduche,
                                                              ChkBezDPH.Checked,
                                                              Me.nm_Kurz.Value,
                                                              zcQty * Mapovani.UnitPerPackage,
                                                              CisloSkupiny,
                                                              itm.StiCode,
                                                              itm.StiName,
                                                              "",
                                                              zcCena / Mapovani.UnitPerPackage,
                                                              CC,
                                                              0,
                                                              0,
                                                              0,
                                                              "",
                                                              True
                                                              )
                                Iterator += 1
                            Next

                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)

                            ' prepocet castek
                            Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(iIDNewDoc)
                            ' PrepocetCastek runs after all items are in, so the document totals
                            ' include every line before its id is reported to the caller.
                            iIDs.Add(iIDNewDoc)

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

        MainForm.GetNew.RaiseProgress()
    End Sub

    ''' <summary>
    ''' Band 0 is the invoice table and band 1 the item table from FillInvoicesFromWebService. The
    ''' column keys here must match the DataSet columns, or the exception goes to ErrorHandler and
    ''' the rest of the layout is skipped. The second AutoFitStyle assignment replaces the first.
    ''' </summary>
    Private Sub grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout

        Try
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Synchronized
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            Me.grd.DisplayLayout.Bands(0).Columns("Selected").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
            Me.grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            Me.grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50
            Me.grd.DisplayLayout.Bands(0).Columns("Exist").Hidden = True

            Me.grd.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = ""
            Me.grd.DisplayLayout.Bands(0).Columns("CisloFaktury").Header.Caption = "Číslo dokladu"
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.Caption = " Celková cena dokladu"
            Me.grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum vystavení dokaldu"

            ' The visible order after the checkbox is invoice number, then date, then total.
            Me.grd.DisplayLayout.Bands(0).Columns("CisloFaktury").Header.VisiblePosition = 1
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.VisiblePosition = 3
            Me.grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 2

            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Format = "# ### ##0.00"
            Me.grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"

            Me.grd.DisplayLayout.Bands(1).Columns("Exist").Hidden = True
            Me.grd.DisplayLayout.Bands(1).Columns("CisloFaktury").Header.Caption = "Číslo dokladu"
            Me.grd.DisplayLayout.Bands(1).Columns("Kod").Header.Caption = "Objednací číslo"
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header.Caption = "Cena položky"
            Me.grd.DisplayLayout.Bands(1).Columns("Nazev").Header.Caption = "Název položky"
            Me.grd.DisplayLayout.Bands(1).Columns("PocetKusu").Header.Caption = "Počet kusů"
            Me.grd.DisplayLayout.Bands(1).Columns("DPH").Header.Caption = "DPH"
            Me.grd.DisplayLayout.Bands(1).Columns("SazbaDPH").Header.Caption = "Sazba DPH(%)"
            Me.grd.DisplayLayout.Bands(1).Columns("Nazev").Width = 150
            Me.grd.DisplayLayout.Bands(1).Columns("PocetKusu").Width = 25

            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Item rows also pass through here, but their Exist column is Boolean False and never equals
    ''' 1. Only invoice rows that already exist are greyed out, struck through and locked, with the
    ''' invoice number left readable without strikeout.
    ''' </summary>
    Private Sub grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow

        If e.Row.Cells("Exist").Value = 1 Then
            e.Row.Cells("CisloFaktury").Appearance.ForeColor = Color.DimGray
            e.Row.Cells("CisloFaktury").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            e.Row.CellAppearance.ForeColor = Color.DimGray
            e.Row.Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        End If

    End Sub

    ''' <summary>
    ''' CheckAll and UnCheckAll set every top-level invoice row, existing ones included. Import
    ''' still skips existing invoices by its own check. The Selected variants act only on selected
    ''' band 0 rows, because item rows have no Selected column.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key
            Case "CheckAll"

                For i As Integer = 0 To Me.grd.Rows.Count - 1
                    Me.grd.Rows(i).Cells("Selected").Value = True
                Next

            Case "UnCheckAll"

                For i As Integer = 0 To Me.grd.Rows.Count - 1
                    Me.grd.Rows(i).Cells("Selected").Value = False
                Next

            Case "CheckSelected"

                For i As Integer = 0 To Me.grd.Selected.Rows.Count - 1
                    If Me.grd.Selected.Rows(i).Band.Index = 0 Then Me.grd.Selected.Rows(i).Cells("Selected").Value = True
                Next

            Case "UnCheckSelected"

                For i As Integer = 0 To Me.grd.Selected.Rows.Count - 1
                    If Me.grd.Selected.Rows(i).Band.Index = 0 Then Me.grd.Selected.Rows(i).Cells("Selected").Value = False
                Next

        End Select

    End Sub

    ''' <summary>
    ''' When the configuration string is empty, the previous Login, Password and DeliveryAdress are
    ''' kept and the fetch is still attempted. XmlResolver is set to Nothing so that loading the
    ''' configuration does not resolve external resources.
    ''' </summary>
    Private Sub btnGetEdiOnline_Click(sender As Object, e As EventArgs) Handles btnGetEdiOnline.Click

        Try

            Dim xmlConfig As String = Dodavatel.Dodavatel.OnlineWSConfiguration(iIDPartner, CboStredisko.SelectedItem.DataValue)

            If xmlConfig.Length > 0 Then
                Dim xmlDocSetup As New XmlDocument
                xmlDocSetup.XmlResolver = Nothing
                xmlDocSetup.InnerXml = xmlConfig

                ' A missing login or password ends the load with the message below. A missing
                ' DeliveryAdress leaves none, so only documents without a customer id are listed.
                Login = xmlDocSetup.SelectSingleNode("Configuration").Attributes("AciLogin").Value
                Password = xmlDocSetup.SelectSingleNode("Configuration").Attributes("AciPassword").Value

                Try
                    DeliveryAdress = xmlDocSetup.SelectSingleNode("Configuration").Attributes("DeliveryAdress").Value.Split(";"c)
                Catch
                    DeliveryAdress = New String() {}
                End Try

            End If


            FillInvoicesFromWebService()

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo se načíst data. Služba je nedostupná nebo špatně nakonfigurovaná.", MsgBoxStyle.Information, Nothing, "")
        End Try

    End Sub

    ''' <summary>
    ''' Clicking a checkbox cell flips its value in code, so one click toggles it. The button state
    ''' is refreshed on every click, whether or not a checkbox was hit.
    ''' </summary>
    Private Sub grd_ClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles grd.ClickCell

        If e.Cell.StyleResolved = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox Then

            If e.Cell.Value = False Then
                e.Cell.Value = True
            ElseIf e.Cell.Value = True Then
                e.Cell.Value = False
            End If

        End If

        SetTlacitka()

    End Sub

    Private Sub btnKonfigurace_Click(sender As Object, e As EventArgs) Handles btnKonfigurace.Click
        Partner.GetNew.ShowSetting_Supplier(iIDPartner)
    End Sub

    ''' <summary>
    ''' Ignores the events raised while Nacist fills the list. After that, every currency change
    ''' reloads both rates.
    ''' </summary>
    Private Sub CboMena1_ValueChanged(sender As Object, e As EventArgs) Handles CboMena1.ValueChanged

        If Not Loaded Then Return
        GetKurzy()

    End Sub

    ''' <summary>
    ''' Rows hidden by a grid filter are not imported even when checked. A duplicate invoice number
    ''' would make Collection.Add throw, and the exception would go to ErrorHandler before Import
    ''' runs.
    ''' </summary>
    Private Sub btn_ImportStart_Click(sender As Object, e As EventArgs) Handles btn_ImportStart.Click

        Try

            Dim SelectedRecords As Collection
            SelectedRecords = New Collection

            Dim i As Integer = 0

            For i = 0 To Me.grd.Rows.Count - 1
                If Me.grd.Rows(i).Cells("Selected").Value = True And Me.grd.Rows(i).IsFilteredOut = False Then
                    SelectedRecords.Add(Me.grd.Rows(i).Cells("CisloFaktury").Value, Me.grd.Rows(i).Cells("CisloFaktury").Value, Nothing, Nothing)
                End If
            Next

            Me.Import(SelectedRecords)

            ' The import button is hidden after one run, so a second import needs the form to load
            ' again. The view then switches to the log tab.
            ImportDone = True
            Me.btn_ImportStart.Visible = False

            Me.Main.Tabs(1).Selected = True
            Me.txtResult.Focus()
            Me.txtResult.SelectionLength = 0

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)

        Finally
        End Try

    End Sub

    ''' <summary>
    ''' OK tells the caller that an import ran and that IDs holds its results. Closing without an
    ''' import gives Cancel.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click

        Select Case ImportDone

            Case False
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Case True
                Me.DialogResult = Windows.Forms.DialogResult.OK
        End Select

        Me.Close()

    End Sub

End Class
