' Fetches one partner's delivery notes from I6WebService over a chosen date range, shows them with
' their items in a two-band grid, and creates received delivery-note documents with items for the
' rows the user ticks. The constructor stores the partner id and runs Nacist, which fills the
' CboStredisko and CboMena1 lists and loads the exchange rate. btnGetEdiOnline_Click then reads
' the login, password and allowed CstId values from the supplier configuration and calls
' FillInvoicesFromWebService. That method rebuilds DeliveryNotesFromWeb from one header call plus
' one item call per note, marks notes that already exist, and binds a DataSet to grd.
' btn_ImportStart_Click collects the ticked note numbers and passes them to Import, which walks
' DeliveryNotesFromWeb, so an import uses the last fetch and the current currency, rate, VAT and
' Stredisko controls. Ids of created documents collect in iIDs, exposed by IDs, and BtnClose_Click
' returns OK only after an import has run.
Imports Core.NETCore
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.Database
Imports Core.NETCore.Partneri
Imports Core.NETCore.Doklady
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Mail
Imports Core.NETCore.UI.ErrorHandler
Imports Core.CurrentConnection
Imports Ixleza.Controls
Imports Ixleza.Controls.UI

Imports System.Web
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Net
Imports System.Xml
Imports System.Xml.XPath
Imports System.IO

Imports Core.AciWS

''' <summary>
''' State shared between the fetch and the import lives in fields of this form, so the two steps
''' must run in that order on the same instance.
''' </summary>
Public Class ImportPrijDodListyACI


    'Promenne
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Set False while CboMena1 is being filled so that CboMena1_ValueChanged does not call
    ''' GetKurzy on every intermediate value; Nacist sets it back to True afterwards.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' One header from the ACIInvList result. PriceSum stays text until the grid row converts it
    ''' with cSysnum. Exist is filled later by the existence check. Items is filled directly by
    ''' FillInvoicesFromWebService.
    ''' </summary>
    Public Class WebRespDeliveryNote
        Public Sub New(ByVal IdFaktury As String, ByVal CisloFaktury As String, ByVal CenaCelkem As String, ByVal Datum As String)
            Me.IdFaktury = IdFaktury
            Me.DeliveryNoteNumber = CisloFaktury
            Me.PriceSum = CenaCelkem
            ' The Datum argument is typed String, so the Date the caller passes goes through text
            ' and is converted back when assigned to the DateTime property.
            Me.Datum = Datum
            Me.Items = New System.Collections.ArrayList
        End Sub

        Public Property IdFaktury As String
        Public Property DeliveryNoteNumber As String
        Public Property PriceSum As String
        Public Property Datum As DateTime
        Public Property Exist As Boolean
        Public Property Items As ArrayList
        Private Sub AddItem(ByVal item As WebRespDeliveryNoteItem)
            Items.Add(item)
        End Sub
        Private Function GetItemsCount(ByVal item As WebRespDeliveryNoteItem) As Integer
            Return Items.Count
        End Function
    End Class
    ''' <summary>
    ''' One StoOper line from the ACIDocTrDel result, with Qty and Price already parsed to numbers
    ''' by cSysnum.
    ''' </summary>
    Public Class WebRespDeliveryNoteItem
        Public Sub New(ByVal Id As Integer, ByVal StiCode As String, ByVal StiName As String, ByVal Qty As Double, ByVal Price As Double)
            Me.Id = Id
            Me.StiCode = StiCode
            Me.StiName = StiName
            Me.Qty = Qty
            Me.Price = Price
        End Sub
        Public Property Id As Integer
        Public Property StiCode As String
        Public Property StiName As String
        Public Property Qty As Double
        Public Property Price As Double
        Private iIDPartner As Integer = -1

    End Class
    ''' <summary>
    ''' Overwritten from dtDateFrom and dtDateTo at the start of every fetch, so these initial
    ''' values are never sent to the service.
    ''' </summary>
    Private datumOd As Date = #10/3/2012#
    Private datumDo As Date = #10/9/2012#
    ''' <summary>
    ''' Ids of the documents created by the last Import call. It is cleared at the start of Import
    ''' and read by the caller through IDs.
    ''' </summary>
    Private iIDs As New List(Of Integer)
    ''' <summary>
    ''' Cleared and rebuilt by each fetch. Import picks records from it by note number, so the grid
    ''' and this list must come from the same fetch.
    ''' </summary>
    Public DeliveryNotesFromWeb As New List(Of WebRespDeliveryNote)
    ''' <summary>
    ''' Becomes True after the import button runs Import, whatever the outcome, and decides the
    ''' DialogResult in BtnClose_Click.
    ''' </summary>
    Private ImportDone As Boolean = False

    ''' <summary>
    ''' Created in Nacist. Its credentials are set again from Login and Password before every fetch.
    ''' </summary>
    Private AciWS As I6WebService
    Private Login As String
    Private Password As String
    ''' <summary>
    ''' CstId values split from the configuration's DeliveryAdress attribute at ';'. It stays
    ''' Nothing until a non-empty configuration has been read.
    ''' </summary>
    Private DeliveryAdress() As String

    Sub New(ByVal IDPartner As Integer)
        ' Toto volání je vyžadováno vytvořeným Návrhářem.
        InitializeComponent()
        ' Must be set before Nacist, which reads the partner's currency, region and VAT status
        ' through it.
        Me.iIDPartner = IDPartner
        IxlezaCaptionForm1.Description = Core.NETCore.Partneri.Partner.Nazev(IDPartner)
        ' Přidat libovolný kód inicializace po volání InitializeComponent().
        Nacist()

    End Sub
    ''' <summary>
    ''' Prepares the form before any fetch. It fills the Stredisko list, sets the default dates,
    ''' creates the service and, for a real partner, fills the currency list and loads rates. Errors
    ''' go to HandleErr and leave the form partly initialised.
    ''' </summary>
    Private Sub Nacist()
        Try
            ' Zobrazeni naposledy vybraneho strediska
            Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            btn_ImportStart.Visible = True
            ImportDone = False

            ' Default range is the seven days up to now.
            dtDateTo.Value = Now
            dtDateFrom.Value = Now.AddDays(-7)

            AciWS = New I6WebService

            ' With a partner id of 0 or less, CboMena1 is not filled and nm_Kurz keeps its
            ' designer value.
            If (Me.iIDPartner > 0) Then

                ' The partner's own currency is passed to FillList so that it is the preselected
                ' entry.
                Dim iMena As Integer = Partner.IDCurrency(Me.iIDPartner)

                ' Outside our own country the VAT checkbox can be changed, and it starts checked when the
                ' partner is a VAT payer. At home it is always unchecked and locked.
                If Partner.Region(Me.iIDPartner).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.Evropa Then
                    Me.Loaded = False
                    ' Nacteni PMENA1
                    Ciselniky.Ciselnik.FillList(19, CboMena1, 2, iMena, True, " ", Core.CoreOld.enums_CntrSortType.NoneType, Core.CoreOld.enums_CntrSortOrder.Asc)
                    Me.Loaded = True
                    If Partner.PlatceDPH(Me.iIDPartner) Then
                        ChkBezDPH.Checked = True
                        ChkBezDPH.Enabled = True
                    Else
                        ChkBezDPH.Checked = False
                        ChkBezDPH.Enabled = True
                    End If
                    ' ValueChanged was suppressed while Loaded was False, so the rate for the
                    ' preselected currency has to be loaded explicitly here.
                    GetKurzy()
                Else
                    Me.Loaded = False
                    Ciselniky.Ciselnik.FillList(19, CboMena1, 2, iMena, True, " ", Core.CoreOld.enums_CntrSortType.NoneType, Core.CoreOld.enums_CntrSortOrder.Asc)
                    Me.Loaded = True
                    ChkBezDPH.Enabled = False
                    ChkBezDPH.Checked = False
                    GetKurzy()
                End If
            End If

        Catch ex As Exception
            HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)

        Finally
            ' Runs even after an error, so later currency changes still refresh the rate.
            Loaded = True
        End Try
    End Sub
    ' Nacitani kurzu 
    Private Sub GetKurzy()
        Try
            ' Takes the buy rate for invoices of the currency chosen in CboMena1.
            nm_Kurz.Value = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.Invoices, CInt(CboMena1.SelectedItem.DataValue), -1).exRateBuy
            ' The VAT rate starts equal to the plain rate. Both values are passed to
            ' Doklad.Create, and nm_Kurz is also passed to each CreateItem.
            nm_KurzDPH.Value = nm_Kurz.Value
        Catch ex As Exception
            HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    'nastaveni tlacitka importu
    Private Sub SetTlacitka()
        Try
            ' Called from grd_ClickCell after the toggle, so the button follows the number of
            ' ticked rows.
            If Me.SelectedImportsCount > 0 Then
                btn_ImportStart.Enabled = True
            Else
                btn_ImportStart.Enabled = False
            End If
        Catch ex As Exception
            HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    'vybiram pocet ktere jsou vybrane a vyhladane
    Private Function SelectedImportsCount() As Integer
        Dim x As Integer = 0
        Dim i As Integer = 0

        ' Counts top-level rows only; the item band has no Selected column. Filtered-out rows are
        ' counted too, although btn_ImportStart_Click skips them.
        For x = 0 To grd.Rows.Count - 1
            If grd.Rows(x).Cells("Selected").Value = True Then
                i += 1
            End If
        Next
        Return i
    End Function
    ' Volani Web Service a naplneni. Pomoci XPath
    Private Sub FillInvoicesFromWebService()
        'nastavuju pristup
        AciWS.Credentials = New NetworkCredential(Login, Password)
        ' Values come from the pickers and replace the fields on every call.
        Me.datumOd = CDate(dtDateFrom.Value)
        Me.datumDo = CDate(dtDateTo.Value)
        ' A range that starts and ends on the same calendar day is widened by one day, and the
        ' picker is updated to show it. Only day and month are compared, so equal day and month in
        ' different years also add a day.
        If Me.datumOd.Day = Me.datumDo.Day And Me.datumOd.Month = Me.datumDo.Month Then
            Me.datumDo = Me.datumDo.AddDays(1)
            dtDateTo.Value = Me.datumDo
        End If

        ' Cleared first, so a repeated fetch replaces the earlier notes instead of appending to
        ' them.
        DeliveryNotesFromWeb.Clear()
        Dim i As Integer = 0

        ' The progress bar shows 25 of 100 while headers load, 75 while items load and 100 when
        ' the grid is bound.
        MainForm.GetNew.RaiseProgress(100, 25, "Načítání hlaviček dodacích listů: " & Format(datumOd, "dd.MM.yyyy") & " az " & Format(datumDo, "dd.MM.yyyy"))
        ' This call sits outside the Try below, so a service failure here reaches the handler in
        ' btnGetEdiOnline_Click and shows its "unavailable or misconfigured" message.
        Dim node As XmlNode = AciWS.GetResultByFromTo("ACIInvList", Me.datumOd, Me.datumDo)
        Try
            Dim datum As Date

            Dim WebRespDeliveryNote As WebRespDeliveryNote
            Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(New System.IO.StringReader(node.OuterXml))
                ' ReadToFollowing visits every Delivery element in document order, at any depth of
                ' the result.
                While reader.ReadToFollowing("Delivery")
                    ' Only deliveries whose CstId passes TestDeliveryAdress become notes; the
                    ' others are skipped silently.
                    If Me.TestDeliveryAdress(reader.GetAttribute("CstId"), Me.DeliveryAdress) Then
                        ' DateAcc is cut by position: characters 0-3 give the year, 5-6 the month
                        ' and 8-9 the day. Any separators work, and anything after the tenth
                        ' character, such as a time, is ignored.
                        datum = New Date(CInt(reader.GetAttribute("DateAcc").Substring(0, 4)), CInt(reader.GetAttribute("DateAcc").Substring(5, 2)), CInt(reader.GetAttribute("DateAcc").Substring(8, 2)))

                        ' Id, Code and ValCur become the id, the note number and the price sum.
                        WebRespDeliveryNote = New WebRespDeliveryNote(reader.GetAttribute("Id"), reader.GetAttribute("Code"), reader.GetAttribute("ValCur"), datum)
                        DeliveryNotesFromWeb.Add(WebRespDeliveryNote)
                        i += 1
                    End If
                End While
            End Using

            ' Vytvoreni polozek k dokladum
            Dim reader2 As System.Xml.XmlReader
            Dim nodeItems As XmlNode
            ' One extra service call per accepted note, looked up by its note number (Code).
            For Each item As WebRespDeliveryNote In DeliveryNotesFromWeb

                ' The value stays at 75 for every note, so the bar does not advance during this
                ' loop.
                MainForm.GetNew.RaiseProgress(100, 75, "Načítání detailu dodacích listů: " & Format(datumOd, "dd.MM.yyyy") & " az " & Format(datumDo, "dd.MM.yyyy"))


                nodeItems = AciWS.GetResultByCode("ACIDocTrDel", item.DeliveryNoteNumber)
                reader2 = System.Xml.XmlReader.Create(New System.IO.StringReader(nodeItems.OuterXml))
                ' Vytvoreni objektu pro XPath
                Dim xp As New XPathDocument(reader2)
                Dim nav As XPathNavigator
                Dim iter As XPathNodeIterator

                ' Lze vyhledat hodnoty primo na urovni xp - ale funguje plne-takze vytvorim navigator
                Dim q As String = "/Result/Delivery/StoOper"

                ' Rozhodl jsem se vytvaret polozky pomoci navigace, jelikoz nejake udaje zde chybeji
                nav = xp.CreateNavigator()
                ' Only StoOper elements directly under /Result/Delivery become items; a result of
                ' any other shape gives a note with no items.
                iter = nav.Select(q)
                While (iter.MoveNext)
                    ' XPathNavigator.GetAttribute returns an empty string for a missing attribute,
                    ' so a missing Id makes CInt throw. The Catch below then ends the whole load.
                    item.Items.Add(New WebRespDeliveryNoteItem(CInt(iter.Current.GetAttribute("Id", "")), iter.Current.GetAttribute("StiCode", ""), iter.Current.GetAttribute("StiName", ""), Core.NETCore.Database.cSysnum(iter.Current.GetAttribute("Qty", "")), Core.NETCore.Database.cSysnum(iter.Current.GetAttribute("PrcCur", ""))))
                End While
            Next

            ' kontrola: jestli faktura existuje v systemu
            For Each item As WebRespDeliveryNote In DeliveryNotesFromWeb
                ' The note number is checked against received delivery notes of this partner, and
                ' the result drives both the preselection and the grey display.
                If Prijate.Doklad.Exist(Vydane.Enums.Druhy.Dodaci_list, Me.iIDPartner, item.DeliveryNoteNumber) Then
                    ' existuje v prijatych dokladech
                    item.Exist = True
                Else
                    item.Exist = False
                End If
            Next

            ' Two tables linked by CisloFaktury let grd show each note as a parent row with its
            ' items as child rows; grd_InitializeLayout relies on these column names.
            Dim ds As New DataSet("data")
            ds.Tables.Add("DeliveryNotes")
            ds.Tables.Add("DeliveryNotesItems")
            ds.Tables("DeliveryNotes").Columns.Add("Selected", Type.GetType("System.Boolean"))
            ' Header Exist is an Int32 of 1 or 0, which grd_InitializeRow compares with 1; the
            ' item table's Exist is Boolean.
            ds.Tables("DeliveryNotes").Columns.Add("Exist", Type.GetType("System.Int32"))

            ds.Tables("DeliveryNotes").Columns.Add("CisloFaktury", Type.GetType("System.String"))
            ds.Tables("DeliveryNotes").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
            ds.Tables("DeliveryNotes").Columns.Add("Datum", Type.GetType("System.DateTime"))
            ds.Tables("DeliveryNotesItems").Columns.Add("CisloFaktury", Type.GetType("System.String"))
            ds.Tables("DeliveryNotesItems").Columns.Add("Kod", Type.GetType("System.String"))
            ds.Tables("DeliveryNotesItems").Columns.Add("Nazev", Type.GetType("System.String"))
            ds.Tables("DeliveryNotesItems").Columns.Add("PocetKusu", Type.GetType("System.String"))
            ds.Tables("DeliveryNotesItems").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
            ds.Tables("DeliveryNotesItems").Columns.Add("Exist", Type.GetType("System.Boolean"))

            Dim rowItem As WebRespDeliveryNote
            Dim rowItems As DataRow
            For Each rowItem In DeliveryNotesFromWeb

                rowItems = ds.Tables("DeliveryNotes").NewRow
                ' New notes start ticked and notes that already exist start unticked.
                rowItems.Item("Selected") = IIf(rowItem.Exist = False, True, False)
                rowItems.Item("Exist") = IIf(rowItem.Exist = True, 1, 0)
                rowItems.Item("CisloFaktury") = rowItem.DeliveryNoteNumber
                ' PriceSum is still the raw ValCur text here and is parsed only now.
                rowItems.Item("CenaCelkem") = cSysnum(rowItem.PriceSum)
                rowItems.Item("Datum") = rowItem.Datum
                ds.Tables("DeliveryNotes").Rows.Add(rowItems)

                For Each rowItem2 As WebRespDeliveryNoteItem In rowItem.Items
                    rowItems = ds.Tables("DeliveryNotesItems").NewRow
                    rowItems.Item("CisloFaktury") = rowItem.DeliveryNoteNumber
                    rowItems.Item("Kod") = rowItem2.StiCode
                    rowItems.Item("Nazev") = rowItem2.StiName
                    rowItems.Item("PocetKusu") = rowItem2.Qty
                    rowItems.Item("CenaCelkem") = cSysnum(CStr(rowItem2.Price))
                    ' Items are never marked as existing; only headers carry the flag that
                    ' matters.
                    rowItems.Item("Exist") = False
                    ds.Tables("DeliveryNotesItems").Rows.Add(rowItems)
                Next

            Next

            ' By default ADO.NET adds a unique constraint on the parent column, so two notes with
            ' the same number in one fetch throw here and end up in the Catch below.
            ds.Relations.Add(ds.Tables("DeliveryNotes").Columns("CisloFaktury"), ds.Tables("DeliveryNotesItems").Columns("CisloFaktury"))

            ' Binding raises grd_InitializeLayout and grd_InitializeRow for the new rows.
            grd.DataSource = ds
            MainForm.GetNew.RaiseProgress(100, 100, "Faktury načteny: " & Format(datumOd, "dd.MM.yyyy") & " az " & Format(datumDo, "dd.MM.yyyy"))
        Catch ex As Exception

            ' Any failure after the header call lands here. DeliveryNotesFromWeb may then be
            ' partly filled while grd still shows the previous data source.
            MsgboxTranslated("Nepodařilo se načíst data.", MsgBoxStyle.Information, Nothing, "")
            MainForm.GetNew.RaiseProgress()
        End Try

    End Sub

    ''' <summary>
    ''' An empty CstId always passes. A missing CstId also passes, since XmlReader returns Nothing
    ''' and Nothing equals "" in VB. Otherwise the match is exact and case-sensitive: with
    ''' {"A1","B2"}, "B2" passes and "b2" fails. If DeliveryAddr is Nothing, For Each throws for any
    ''' non-empty id.
    ''' </summary>
    Public Function TestDeliveryAdress(ByVal CstIdTest As String, ByVal DeliveryAddr() As String) As Boolean
        If CstIdTest = "" Then
            Return True
        End If

        For Each Adress As String In DeliveryAddr
            If Adress = CstIdTest Then
                Return True
            End If
        Next

        Return False
    End Function

    ' Import jednotlivych dokladu
    Private Sub Import(ByVal SelectedRecords As Collection)

        ' Cleared so that IDs reports only the documents created by this run.
        iIDs.Clear()
        Dim i As Integer = -1
        ' The log is rebuilt on every import and shown to the user afterwards.
        txtResult.Text = ""

        ' Notes are processed in fetch order, not grid order; a Collection key lookup in VB
        ' ignores case when matching the selected numbers.
        For Each record As WebRespDeliveryNote In DeliveryNotesFromWeb

            If SelectedRecords.Contains(record.DeliveryNoteNumber) Then

                txtResult.AppendText("Import dokladu : " & record.DeliveryNoteNumber & vbCrLf)


                If Me.iIDPartner > -1 Then
                    ' Existence is checked again at import time, so notes that were ticked by a
                    ' toolbar action, or created since the fetch, are skipped with a message.
                    If Not Prijate.Doklad.Exist(Vydane.Enums.Druhy.Dodaci_list, Me.iIDPartner, record.DeliveryNoteNumber) Then

                        Dim i1, i2 As Integer
                        Dim iExternal As Boolean
                        ' kontrola-je zde navázání na partnera ?
                        txtResult.AppendText("Nalezena vazba na dodavatele : " & Partner.Nazev(Me.iIDPartner) & vbCrLf)
                        '   Objednavky nazev dodavatele je v objednavane firme
                        '   Zde podle vybraneho ciselniku FIRMY:

                        i1 = Currency.Currency.ID
                        ' A selected value of -1 falls back to the ID from Currency.Currency.
                        i2 = CInt(CboMena1.SelectedItem.DataValue)
                        If i2 = -1 Then i2 = i1
                        ' The document is flagged external when the partner's country is not our
                        ' own.
                        iExternal = IIf(Core.NETCore.WorldRegions.Region.Region(Partner.Country(Me.iIDPartner).IDCountry).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.Evropa, True, False)

                        ' The header gets the note's own date as its first date and Now for the
                        ' other three, with the current year and month as the period. A return
                        ' value above -1 is treated as success.
                        i = Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, _
                                             Vydane.Enums.Druhy.Dodaci_list, _
                                             Me.iIDPartner, _
                                             Partner.IDProstrednik(Me.iIDPartner), _
                                             CInt(CboStredisko.SelectedItem.DataValue), _
                                             record.DeliveryNoteNumber, _
                                             record.Datum, Now, Now, Now, _
                                             iExternal, _
                                             ChkBezDPH.Checked, _
                                             False, Now.Year, _
                                             Now.Month, _
                                             i2, _
                                             CDbl(nm_Kurz.Value), _
                                             CDbl(nm_KurzDPH.Value))

                        ' Import has no Try of its own, so an exception in this block ends the
                        ' whole run in btn_ImportStart_Click's handler, after any documents
                        ' already created.
                        If i > -1 Then
                            Dim Cislovani As Integer = 1
                            Dim xSumary As Double = 0
                            Dim xCenaBezDPH As Double = 0
                            Dim xCenaZahSDPH As Double = 0
                            Dim useprefix As Boolean = Dodavatel.Dodavatel.UsePrefixResolution(Me.iIDPartner)
                            Dim usebrand As Boolean = Dodavatel.Dodavatel.UseBrandResolution(Me.iIDPartner)
                            Dim item2 As Prevodniky.Minicross.MinicrossItem
                            For Each ItemW As WebRespDeliveryNoteItem In record.Items

                                ' Progress is reported per item of the current note, counted from
                                ' 1.
                                MainForm.GetNew.RaiseProgress(record.Items.Count, Cislovani, "Probíhá import položky dokladu ...")

                                Dim iSkupina As Integer = -1

                                If usebrand Then
                                    item2 = Prevodniky.Minicross.FindItem(ItemW.StiCode, Me.iIDPartner, "", "", False)
                                ElseIf useprefix Then
                                    item2 = Prevodniky.Minicross.FindItem(ItemW.StiCode, Me.iIDPartner, "", "", False)
                                Else
                                    item2 = Prevodniky.Minicross.FindItem(ItemW.StiCode, Me.iIDPartner, "", "", False)
                                End If

                                ' The log message below treats an IDSkupina of -1 as an item not
                                ' found in MiniCROSS; the item is still created with that group.
                                iSkupina = item2.IDSkupina

                                ' The unit price comes from PrcCur, and the line total is unit
                                ' price times quantity, e.g. 4 at 13.75 gives 55.
                                xSumary = ItemW.Qty
                                xCenaBezDPH = Val(ItemW.Price)
                                xCenaZahSDPH = Val(ItemW.Price * xSumary)

                                Dim xPriplatek As Double = Dodavatel.Dodavatel.EDIPercentCharge(Me.iIDPartner)
                                ' The supplier surcharge raises the unit price and recomputes the
                                ' total, e.g. 10 % on 13.75 gives 15.125 and, for 4 pieces, 60.5.
                                If xPriplatek > 0 Then
                                    xCenaBezDPH *= (1 + (xPriplatek / 100))
                                    xCenaZahSDPH = xCenaBezDPH * xSumary
                                End If

                                ' With a negative quantity both prices are forced negative
                                ' whatever the sign of Price, e.g. qty -2 at 5 gives -5 and -10,
                                ' and qty -2 at -5 also gives -5 and -10.
                                If xSumary < 0 Then
                                    xCenaBezDPH = Math.Abs(xCenaBezDPH) * -1
                                    xCenaZahSDPH = Math.Abs(xCenaZahSDPH) * -1
                                End If

                                ' Cislovani numbers the items from 1 within each note.
                                txtResult.AppendText("Import položky : č. " & Cislovani & " " & ItemW.StiCode & IIf(iSkupina = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbCrLf)

                                ' Quantity is multiplied by UnitPerPackage and the unit price is
                                ' divided by it, so the line total stays. For example, 4 packages
                                ' of 6 at 13.75 give 24 units at about 2.2917. A UnitPerPackage of
                                ' 0 makes the unit price infinite instead of raising an error.
                                Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, i, Prijate.Enums.TypZobrazeniPolozek.Cena_s_DPH, ChkBezDPH.Checked, _
                                CDbl(nm_Kurz.Value), xSumary * item2.UnitPerPackage, iSkupina, ItemW.StiCode, ItemW.StiName, "", xCenaBezDPH / item2.UnitPerPackage, xCenaZahSDPH, 0, 0, 0, "", True)

                                Cislovani += 1
                            Next
                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbCrLf)

                            ' Totals are recalculated once, after all items exist; only documents
                            ' that reached this point are recorded in iIDs.
                            Prijate.Doklad.PrepocetCastek(i)
                            iIDs.Add(i)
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
        ' Called without arguments to clear the progress display after the run.
        MainForm.GetNew.RaiseProgress()
    End Sub



    ''' <summary>
    ''' Band 0 is the DeliveryNotes table and band 1 the DeliveryNotesItems table. The column keys
    ''' must match the names created in FillInvoicesFromWebService, or this throws into HandleErr.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
            ' This second assignment replaces the ExtendLastColumn style set above.
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            grd.DisplayLayout.Bands(0).Columns("Selected").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
            grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50
            ' Hidden but still read by grd_InitializeRow.
            grd.DisplayLayout.Bands(0).Columns("Exist").Hidden = True
            grd.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = ""
            grd.DisplayLayout.Bands(0).Columns("CisloFaktury").Header.Caption = "Číslo dokladu"
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.Caption = " Celková cena dokladu"
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum vystavení dokaldu"
            grd.DisplayLayout.Bands(0).Columns("CisloFaktury").Header.VisiblePosition = 1
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.VisiblePosition = 3
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 2
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' Custom format groups thousands with spaces and shows two decimals.
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Format = "# ### ##0.00"
            grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            grd.DisplayLayout.Bands(1).Columns("Exist").Hidden = True
            grd.DisplayLayout.Bands(1).Columns("CisloFaktury").Header.Caption = "Číslo dokladu"
            grd.DisplayLayout.Bands(1).Columns("Kod").Header.Caption = "Objednací číslo"
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header.Caption = "Cena položky"
            grd.DisplayLayout.Bands(1).Columns("Nazev").Header.Caption = "Název položky"
            grd.DisplayLayout.Bands(1).Columns("PocetKusu").Header.Caption = "Počet kusů"

            grd.DisplayLayout.Bands(1).Columns("Nazev").Width = 150
            grd.DisplayLayout.Bands(1).Columns("PocetKusu").Width = 25
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"

        Catch ex As Exception
            HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow

        ' Also runs for item rows, whose Boolean False never equals 1, so only existing headers
        ' are styled.
        If e.Row.Cells("Exist").Value = 1 Then
            e.Row.Cells("CisloFaktury").Appearance.ForeColor = Color.DimGray
            e.Row.Cells("CisloFaktury").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            e.Row.CellAppearance.ForeColor = Color.DimGray
            ' Disabled rows cannot be ticked by clicking, but the toolbar actions can still set
            ' their Selected value; Import then skips them through its own existence check.
            e.Row.Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        End If

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim griI As Integer
        Select Case e.Tool.Key
            ' All four actions write cell values directly and do not call SetTlacitka.
            Case "CheckAll"
                For griI = 0 To grd.Rows.Count - 1
                    grd.Rows(griI).Cells("Selected").Value = True
                Next
            Case "UnCheckAll"
                For griI = 0 To grd.Rows.Count - 1
                    grd.Rows(griI).Cells("Selected").Value = False
                Next
            Case "CheckSelected"
                ' The band check matters because an extended selection can include item rows,
                ' which have no Selected column.
                For griI = 0 To grd.Selected.Rows.Count - 1
                    If grd.Selected.Rows(griI).Band.Index = 0 Then grd.Selected.Rows(griI).Cells("Selected").Value = True
                Next
            Case "UnCheckSelected"
                For griI = 0 To grd.Selected.Rows.Count - 1
                    If grd.Selected.Rows(griI).Band.Index = 0 Then grd.Selected.Rows(griI).Cells("Selected").Value = False
                Next
        End Select
    End Sub


    ''' <summary>
    ''' The configuration is read again on every click, so changes made through btnKonfigurace take
    ''' effect on the next fetch.
    ''' </summary>
    Private Sub btnGetEdiOnline_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGetEdiOnline.Click
        Dim vWSConf As String
        Dim CurWsConfig As XmlDocument


        Try
            ' Configuration is looked up per partner and per the Stredisko chosen in the combo.
            vWSConf = Dodavatel.Dodavatel.OnlineWSConfiguration(Me.iIDPartner, CInt(CboStredisko.SelectedItem.DataValue))
            ' An empty configuration leaves Login, Password and DeliveryAdress as they were
            ' before. A missing login or password ends the load with the message below; a
            ' missing DeliveryAdress leaves none, so only notes without a customer id are listed.
            If vWSConf.Length > 0 Then
                CurWsConfig = New Xml.XmlDocument
                ' With no resolver, external resources referenced by the XML are not loaded.
                CurWsConfig.XmlResolver = Nothing
                CurWsConfig.InnerXml = vWSConf
                Login = CurWsConfig.SelectSingleNode("Configuration").Attributes("AciLogin").Value
                Password = CurWsConfig.SelectSingleNode("Configuration").Attributes("AciPassword").Value
                Try
                    ' For example "A;B" gives {"A","B"}, and a trailing ";" adds an empty entry.
                    Me.DeliveryAdress = CurWsConfig.SelectSingleNode("Configuration").Attributes("DeliveryAdress").Value.Split(";"c)
                Catch
                    Me.DeliveryAdress = New String() {}
                End Try
            End If

            Me.FillInvoicesFromWebService()

        Catch ex As Exception
            ' Catches errors from reading the configuration and from the header call in
            ' FillInvoicesFromWebService; errors after that call are reported inside that method.
            MsgboxTranslated("Nepodařilo se načíst data. Služba je nedostupná nebo špatně nakonfigurovaná.", MsgBoxStyle.Information, Nothing, "")
        End Try

    End Sub


    Private Sub grd_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles grd.ClickCell
        ' The click flips the checkbox value in code, so one click is enough to change it; a cell
        ' value that is neither True nor False is left as it is.
        If e.Cell.StyleResolved = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox Then
            If e.Cell.Value = False Then
                e.Cell.Value = True
            ElseIf e.Cell.Value = True Then
                e.Cell.Value = False
            End If
        End If

        ' Runs after every cell click, not only after checkbox clicks.
        SetTlacitka()
    End Sub


    Private Sub btnKonfigurace_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnKonfigurace.Click
        ' The supplier settings edited here supply the online configuration read by
        ' btnGetEdiOnline_Click.
        Partner.GetNew.ShowSetting_Supplier(Me.iIDPartner)
    End Sub

    Private Sub CboMena1_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboMena1.ValueChanged
        ' Skips the rate reload while Nacist is filling the list.
        If Me.Loaded = False Then Exit Sub
        GetKurzy()
    End Sub

    Private Sub btn_ImportStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ImportStart.Click
        Try
            Dim sel As New Collection
            Dim x As Integer = 0

            ' Only ticked rows that are not hidden by a grid filter are passed to Import.
            For x = 0 To grd.Rows.Count - 1

                If grd.Rows(x).Cells("Selected").Value = True And Not grd.Rows(x).IsFilteredOut Then
                    ' The note number is both value and key; a duplicate number makes Add throw,
                    ' and HandleErr then runs before any import.
                    sel.Add(grd.Rows(x).Cells("CisloFaktury").Value, CStr(grd.Rows(x).Cells("CisloFaktury").Value))
                End If

            Next

            Me.Import(sel)
            ' Set even if no document was created, and the hidden button means one import per form
            ' instance.
            Me.ImportDone = True
            btn_ImportStart.Visible = False
            ' Switches to the tab at index 1 and focuses the log.
            Main.Tabs.Item(1).Selected = True
            txtResult.Focus()
            txtResult.SelectionLength = 0

        Catch ex As Exception
            HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally

        End Try
    End Sub

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click

        ' OK tells the caller that an import ran and that IDs can be read.
        If Me.ImportDone = False Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ElseIf Me.ImportDone = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the field itself, not a copy, filled by the last Import.
    ''' </summary>
    Public ReadOnly Property IDs() As List(Of Integer)
        Get
            Return Me.iIDs
        End Get
    End Property

End Class
