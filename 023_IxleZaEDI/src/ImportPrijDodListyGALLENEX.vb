' Dialog that downloads a supplier's delivery notes from a web service for a chosen date range,
' shows them in a two-level grid and imports the checked ones as documents for one partner. The
' constructor calls Nacist to set defaults for the cost centre, date range, currency, rate and VAT
' checkbox. The fetch button reads login and password from the partner's XML configuration and
' calls FillDeliveryNotesFromWebService, which fills DeliveryNotesFromWeb and binds a DataSet
' built from it to the grid. The import button gathers the checked note numbers and passes them to
' Import, which rereads DeliveryNotesFromWeb, creates a document with items for each note and
' collects the new IDs in iIDs. The caller reads IDs after the dialog closes with OK, which
' BtnClose returns only after an import run.
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Strediska.UI
Imports Core.NETCore.Partneri
Imports Core.NETCore.Prevodniky
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Core.NETCore.WorldRegions
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore.Doklady.Prijate

''' <summary>
''' Form bound to one partner: iIDPartner is fixed by the constructor, and the lookups, existence
''' checks and created documents in this form use it.
''' </summary>
Public Class ImportPrijDodListyGALLENEX
    ''' <summary>
    ''' -1 means no partner; Nacist skips partner setup unless the value is above 0, while Import
    ''' accepts any value above -1.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Set to False while the currency list is filled and back to True afterwards, and forced to
    ''' True in Nacist's Finally even after an error.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' IDs of documents created by the last Import run; cleared at the start of each run and
    ''' exposed through IDs.
    ''' </summary>
    Private iIDs As New List(Of Integer)
    ''' <summary>
    ''' Becomes True only after btn_ImportStart_Click gets through Import without an exception; it
    ''' decides the dialog result on close.
    ''' </summary>
    Private ImportDone As Boolean = False
    ''' <summary>
    ''' These initial values are replaced from the date pickers at the start of each fetch, before
    ''' they are used.
    ''' </summary>
    Private datumOd As New Date(2012, 10, 3)
    Private datumDo As New Date(2012, 10, 9)
    ''' <summary>
    ''' Filled by each fetch and read by Import, which matches checked note numbers against it; the
    ''' grid shows DataRows copied from it, so edits in the grid do not change this list.
    ''' </summary>
    Public DeliveryNotesFromWeb As New List(Of WebRespDeliveryNote)
    ''' <summary>
    ''' Web service client created in Nacist; each fetch calls its GetDodaciListy once per day in
    ''' the range.
    ''' </summary>
    Private GallenexWS As Core.wsGallenex2.IxlezaDataEDI
    ''' <summary>
    ''' Login and Password come from the partner's XML configuration in btnGetEdiOnline_Click and
    ''' keep their previous values when that configuration is empty.
    ''' </summary>
    Private Login As String
    Private Password As String
    Public ReadOnly Property IDs() As List(Of Integer)
        Get
            Return iIDs
        End Get
    End Property
#Region "Events"

    ''' <summary>
    ''' The partner is stored before Nacist runs, because Nacist reads iIDPartner to choose the
    ''' currency and VAT defaults.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDPartner = IDPartner
        Nacist()


    End Sub

    Private Sub Nacist()


        Try
            ' Preselects the cost centre of the current session.
            FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            btn_ImportStart.Visible = True
            ImportDone = False

            ' The default range is the last seven days up to now; times are included, and the
            ' fetch counts whole days between the two values.
            dtDateTo.Value = Now()
            dtDateFrom.Value = Now.AddDays(-7)
            GallenexWS = New Core.wsGallenex2.IxlezaDataEDI

            ' Currency, VAT and rate setup runs only for a real partner; otherwise the currency
            ' combo stays unfilled and GetKurzy is not called.
            If (iIDPartner > 0) Then

                Dim IDMena As Integer = Core.NETCore.Partneri.Partner.IDCurrency(iIDPartner)

                ' Partners outside the CZK region get an editable VAT checkbox, checked when
                ' Partner.PlatceDPH is True; partners in that region get it unchecked and
                ' disabled.
                If Core.NETCore.Partneri.Partner.Region(iIDPartner).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.CZK Then
                    Loaded = False
                    ' Fills the currency combo with the partner's currency preselected; Loaded is
                    ' False only while the fill runs.
                    Core.NETCore.Ciselniky.Ciselnik.FillList(19, CboMena1, 2, IDMena, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    Loaded = True
                    If Core.NETCore.Partneri.Partner.PlatceDPH(iIDPartner) = True Then
                        ChkBezDPH.Checked = True
                        ChkBezDPH.Enabled = True
                    Else
                        ChkBezDPH.Checked = False
                        ChkBezDPH.Enabled = True
                    End If
                    ' The rate is read after the combo is filled, because GetKurzy reads the
                    ' selected currency.
                    GetKurzy()

                Else
                    Loaded = False
                    Core.NETCore.Ciselniky.Ciselnik.FillList(19, CboMena1, 2, IDMena, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    Loaded = True
                    ChkBezDPH.Enabled = False
                    ChkBezDPH.Checked = False
                    GetKurzy()
                End If


            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Loaded ends True even when setup fails part way.
            Loaded = True
        End Try
    End Sub

    ''' <summary>
    ''' Loads the customer buy rate for the currency selected in CboMena1 into nm_Kurz and copies it
    ''' into nm_KurzDPH, so both start equal; Import passes both to Doklad.Create. With nothing
    ''' selected the first line raises an error, which is handled here and leaves both fields
    ''' unchanged.
    ''' </summary>
    Private Sub GetKurzy()

        Try
            nm_Kurz.Value = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.Customer, CboMena1.SelectedItem.DataValue, -1).exRateBuy

            nm_KurzDPH.Value = nm_Kurz.Value
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Enables the import button only when at least one top-level grid row is checked; called after
    ''' every cell click.
    ''' </summary>
    Private Sub SetTlacitka()

        Try
            If SelectedImportsCount() > 0 Then
                btn_ImportStart.Enabled = True
            Else
                btn_ImportStart.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region "NEW EDI Platform GALLENEX"

    ''' <summary>
    ''' Downloads the notes day by day, turns them into WebRespDeliveryNote objects in
    ''' DeliveryNotesFromWeb, then builds a note table and an item table linked by note number and
    ''' binds them to the grid.
    ''' </summary>
    Private Sub FillDeliveryNotesFromWebService()

        datumOd = CDate(dtDateFrom.Value)
        datumDo = CDate(dtDateTo.Value)
        ' Only day and month are compared; when they match, the end moves one day forward and the
        ' picker shows it, so e.g. 5.3. to 5.3. becomes 5.3. to 6.3. and two days are fetched.
        If datumOd.Day = datumDo.Day And datumOd.Month = datumDo.Month Then
            datumDo = datumDo.AddDays(1)
            dtDateTo.Value = datumDo
        End If

        ' Each fetch replaces the previous list rather than adding to it.
        DeliveryNotesFromWeb.Clear()


        ' Days drops partial days, and the loop below runs TotalDays + 1 times; e.g. 1.3. 10:00 to
        ' 8.3. 10:00 gives 7, so there are eight web calls.
        Dim TotalDays As Integer = (datumDo - datumOd).Days
        Dim TotalCount As Integer = 0
        Dim delLists As Core.wsGallenex2.doklad()


        Try
            For i As Integer = 0 To TotalDays
                Dim DatumM As Date = datumOd.AddDays(i)
                ' Progress is reported as step i + 1 of TotalDays + 1, before each web call.
                MainForm.GetNew.RaiseProgress(TotalDays + 1, i + 1, "Stahuji data pro : " & Format(DatumM, "dd.MM.yyyy"))
                delLists = GallenexWS.GetDodaciListy(Login, Password, DatumM)
                For Each invoice As Core.wsGallenex2.doklad In delLists
                    ' Id and total start empty; the total is set below from the item prices.
                    Dim item As New WebRespDeliveryNote("", invoice.cislo, "", invoice.datum)
                    For Each itemIn As Core.wsGallenex2.dokladPolozky In invoice.polozky
                        ' The web cena is treated as the line total and becomes Price; the unit
                        ' price PriceItem is cena divided by pocetKs, e.g. 300 for 3 pieces gives
                        ' 100, and a zero quantity gives 0 instead of dividing. The brand name is
                        ' looked up from TecomDod.
                        item.Items.Add(New WebRespDeliveryNoteItem(-1, itemIn.APMid, itemIn.nazev, itemIn.pocetKs, -1, cSysnum(itemIn.cena), -1, -1, "", itemIn.TecomId, Catalogs.Tecdoc.UI.GetBrandName(itemIn.TecomDod), If(cSysnum(itemIn.pocetKs) = 0, 0.0, cSysnum(itemIn.cena) / cSysnum(itemIn.pocetKs))))
                    Next
                    ' GetPriceDeliveryNote returns a Double that is stored in the String property
                    ' CenaCelkem; cSysnum turns it back into a number when the grid row is built.
                    item.CenaCelkem = GetPriceDeliveryNote(invoice)
                    item.Exist = GetExist(invoice)

                    DeliveryNotesFromWeb.Add(item)
                    TotalCount += 1
                Next

            Next

            ' A parent table of notes and a child table of items, so the grid shows the items as a
            ' second band under each note.
            Dim source As New System.Data.DataSet("data")
            source.Tables.Add("DeliveryNotes")
            source.Tables.Add("DeliveryNotesItems")
            source.Tables("DeliveryNotes").Columns.Add("Selected", Type.GetType("System.Boolean"))
            source.Tables("DeliveryNotes").Columns.Add("Exist", Type.GetType("System.Int32"))
            source.Tables("DeliveryNotes").Columns.Add("CisloDodacihoListu", Type.GetType("System.String"))
            source.Tables("DeliveryNotes").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
            source.Tables("DeliveryNotes").Columns.Add("Datum", Type.GetType("System.DateTime"))
            source.Tables("DeliveryNotesItems").Columns.Add("CisloDodacihoListu", Type.GetType("System.String"))
            source.Tables("DeliveryNotesItems").Columns.Add("Kod", Type.GetType("System.String"))
            source.Tables("DeliveryNotesItems").Columns.Add("Nazev", Type.GetType("System.String"))
            source.Tables("DeliveryNotesItems").Columns.Add("Cena", Type.GetType("System.Decimal"))
            source.Tables("DeliveryNotesItems").Columns.Add("Mnozstvi", Type.GetType("System.Decimal"))
            source.Tables("DeliveryNotesItems").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
            source.Tables("DeliveryNotesItems").Columns.Add("Exist", Type.GetType("System.Boolean"))
            For Each faktura As WebRespDeliveryNote In DeliveryNotesFromWeb
                Dim radekItem As System.Data.DataRow = source.Tables("DeliveryNotes").NewRow
                ' Existence is checked again for each note. Notes already in the system start
                ' checked with Exist 1, which grd_InitializeRow uses to grey them out and lock
                ' them, and Import skips them after its own check.
                If Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.EDI2015GALLENEX, iIDPartner, faktura.CisloFaktury) = True Then
                    radekItem.Item("Selected") = True
                    radekItem.Item("Exist") = 1
                Else
                    radekItem.Item("Selected") = False
                    radekItem.Item("Exist") = 0
                End If

                radekItem.Item("CisloDodacihoListu") = faktura.CisloFaktury
                radekItem.Item("CenaCelkem") = cSysnum(faktura.CenaCelkem)
                radekItem.Item("Datum") = faktura.Datum
                source.Tables("DeliveryNotes").Rows.Add(radekItem)
                For Each fakturapolozka As WebRespDeliveryNoteItem In faktura.Items
                    Dim radekItemFaktura As System.Data.DataRow = source.Tables("DeliveryNotesItems").NewRow
                    radekItemFaktura.Item("CisloDodacihoListu") = faktura.CisloFaktury
                    radekItemFaktura.Item("Kod") = fakturapolozka.StiCode
                    radekItemFaktura.Item("Nazev") = fakturapolozka.StiName
                    radekItemFaktura.Item("Cena") = cSysnum(fakturapolozka.PriceItem)
                    radekItemFaktura.Item("Mnozstvi") = cSysnum(fakturapolozka.Qty)
                    radekItemFaktura.Item("CenaCelkem") = cSysnum(fakturapolozka.Price)
                    ' Item rows always get Exist False, so grd_InitializeRow never greys an item
                    ' row.
                    radekItemFaktura.Item("Exist") = False

                    source.Tables("DeliveryNotesItems").Rows.Add(radekItemFaktura)
                Next
            Next
            ' The relation links items to their note by number and puts a unique constraint on the
            ' parent column; two notes with the same number make this call fail, and the Catch
            ' shows the load error instead of binding.
            source.Relations.Add(source.Tables("DeliveryNotes").Columns("CisloDodacihoListu"), source.Tables("DeliveryNotesItems").Columns("CisloDodacihoListu"))
            grd.DataSource = source
            ' The final progress text shows the range actually fetched, including an end date
            ' moved forward above.
            MainForm.GetNew.RaiseProgress(100, 100, "Dodací listy načteny: " & Format(datumOd, "dd.MM.yyyy") & " az " & Format(datumDo, "dd.MM.yyyy"))
        Catch ex As Exception
            ' Any failure, from a web call or from the DataSet, ends the fetch with a message and
            ' resets progress; notes added to DeliveryNotesFromWeb before the failure stay in the
            ' list.
            Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo se načíst data.", MsgBoxStyle.Information, Nothing, "")
            MainForm.GetNew.RaiseProgress()
        End Try
    End Sub

    ''' <summary>
    ''' Sums cena over all items of a note; since cena is the line total, this gives the note total,
    ''' e.g. 300 + 50 = 350, and 0 for a note without items.
    ''' </summary>
    Private Function GetPriceDeliveryNote(deliveryNote As Core.wsGallenex2.doklad) As Double

        Dim value As Double = 0
        For Each item As Core.wsGallenex2.dokladPolozky In deliveryNote.polozky
            value = value + cSysnum(item.cena)
        Next
        Return value

    End Function

    ''' <summary>
    ''' True when a document of the same kind, partner and number already exists.
    ''' </summary>
    Private Function GetExist(invoice As Core.wsGallenex2.doklad) As Boolean

        If Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.EDI2015GALLENEX, iIDPartner, invoice.cislo) = True Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Creates one document per checked note, in the order of DeliveryNotesFromWeb, and writes a
    ''' log to txtResult. Exceptions are not caught here; they reach btn_ImportStart_Click, so
    ''' documents created before the error stay, their IDs remain in iIDs and ImportDone stays
    ''' False.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Collection)

        iIDs.Clear()
        Dim IDDoklad As Integer = -1
        txtResult.Text = ""


        For Each record As WebRespDeliveryNote In DeliveryNotesFromWeb

            ' Collection.Contains tests the keys, which are the note numbers added by
            ' btn_ImportStart_Click.
            If SelectedRecords.Contains(record.CisloFaktury) Then
                txtResult.AppendText("Import dokladu : " & record.CisloFaktury & vbNewLine)

                If iIDPartner > -1 Then

                    ' Rechecked just before creating, so a note imported since the fetch is
                    ' reported as existing and not created again.
                    If Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.EDI2015GALLENEX, iIDPartner, record.CisloFaktury) = False Then

                        txtResult.AppendText("Nalezena vazba na dodavatele : " & Core.NETCore.Partneri.Partner.Nazev(iIDPartner) & vbNewLine)
                        Dim IDMena As Integer = Core.NETCore.WorldRegions.Currency.Currency.ID
                        ' A combo value of -1 falls back to the ID from Currency.Currency.
                        Dim tempID As Integer = CboMena1.SelectedItem.DataValue
                        If tempID = -1 Then tempID = IDMena
                        ' The VAT flag passed to Doklad.Create is True when the region of the
                        ' partner's country is not CZK.
                        Dim pom_DPH = CBool(IIf(Not Core.NETCore.WorldRegions.Region.Region(Core.NETCore.Partneri.Partner.Country(iIDPartner).IDCountry).IDRegion = Core.NETCore.WorldRegions.Region.Regions.CZK, True, False))

                        ' The header takes the note number and date from the web, the current time
                        ' for the other dates, the current year and month, and the rates from the
                        ' form; a return of -1 or less counts as failure.
                        IDDoklad = Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo,
                                        Core.NETCore.Doklady.Vydane.Enums.Druhy.EDI2015GALLENEX, iIDPartner,
                                        Core.NETCore.Partneri.Partner.IDProstrednik(iIDPartner), CboStredisko.SelectedItem.DataValue,
                                        record.CisloFaktury, record.Datum,
                                        Now, Now,
                                        Now,
                                        pom_DPH,
                                        ChkBezDPH.Checked, False,
                                        Now.Year, Now.Month, tempID,
                                        nm_Kurz.Value, nm_KurzDPH.Value)

                        If IDDoklad > -1 Then
                            Dim pocitadlo As Integer = 1
                            Dim itemCena As Double = 0
                            Dim itemPrice As Double = 0
                            Dim itemPriceCurr As Double = 0
                            ' Both supplier settings are read once per document; in the lookup
                            ' below UseBrand wins over RoundDPH.
                            Dim RoundDPH As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(iIDPartner)
                            Dim UseBrand As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(iIDPartner)
                            For Each Polozka As WebRespDeliveryNoteItem In record.Items
                                MainForm.GetNew.RaiseProgress(record.Items.Count, pocitadlo, "Probíhá import položky dokladu ...")
                                Dim find2 As Core.NETCore.Prevodniky.Minicross.MinicrossItem
                                Dim IDSkupina As Integer = -1
                                ' The brand goes into the third FindItem argument when UseBrand is
                                ' set, into the fourth when only RoundDPH is set, and is left out
                                ' otherwise.
                                If UseBrand = True Then
                                    find2 = Minicross.FindItem(Polozka.StiCode, iIDPartner, Polozka.Brand, "", False)
                                ElseIf RoundDPH = True Then
                                    find2 = Minicross.FindItem(Polozka.StiCode, iIDPartner, "", Polozka.Brand, False)
                                Else
                                    find2 = Minicross.FindItem(Polozka.StiCode, iIDPartner, "", "", False)
                                End If

                                ' IDSkupina -1 is logged as an item not found in the converter,
                                ' but the item is still created.
                                IDSkupina = find2.IDSkupina


                                ' itemCena holds the quantity, not a price.
                                itemCena = Polozka.Qty
                                itemPriceCurr = Polozka.PriceItem
                                itemPrice = Polozka.Price

                                ' A positive percentage raises the unit price and rebuilds the
                                ' line total from it, e.g. unit 100 with 10 % gives 110, and 3
                                ' pieces give 330; without a charge the web line total is kept.
                                Dim PriceCharge As Double = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIPercentCharge(iIDPartner)
                                If PriceCharge > 0 Then
                                    itemPriceCurr = itemPriceCurr * (1 + (PriceCharge / 100))
                                    itemPrice = itemPriceCurr * itemCena
                                End If

                                ' For negative quantities both prices are forced negative, so e.g.
                                ' -2 pieces at 110 gives a unit price of -110 and a total of -220,
                                ' whatever signs the web sent.
                                If itemCena < 0 Then
                                    itemPriceCurr = Math.Abs(itemPriceCurr) * (-1)
                                    itemPrice = Math.Abs(itemPrice) * (-1)
                                End If

                                txtResult.AppendText("Import položky : č. " & pocitadlo & " " & Polozka.StiCode & IIf(IDSkupina = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine)
                                ' Each item is created with the purchase display type, the form's
                                ' VAT checkbox and rate, the adjusted prices and zeros for the
                                ' remaining numeric arguments.
                                Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo,
                                        IDDoklad, Enums.TypZobrazeniPolozek.Nakup,
                                        ChkBezDPH.Checked, nm_Kurz.Value,
                                        itemCena, IDSkupina, Polozka.StiCode, "", "",
                                        itemPriceCurr, itemPrice,
                                        0, 0, 0,
                                        "", True)
                                pocitadlo += 1
                            Next
                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                            ' Amounts are recalculated once after all items are in, then the ID is
                            ' recorded for the caller.
                            Doklad.PrepocetCastek(IDDoklad)
                            iIDs.Add(IDDoklad)
                        Else
                            txtResult.AppendText("Nepodařilo se vytvořit nový doklad v systému!" & vbNewLine)
                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)

                        End If
                    Else
                        txtResult.AppendText("Doklad již v systému existuje" & vbNewLine)
                        txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)

                    End If
                Else
                    ' Reached only when iIDPartner is -1 or less; every checked note then gets
                    ' this message.
                    txtResult.AppendText("Nenalezena vazba na dodavatele ( Dle IČO se nepodařilo najít adresní kartu ) Doklad nebude importován" & vbNewLine)
                    txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                End If
            End If
        Next
        ' Progress is reset once, after all notes.
        MainForm.GetNew.RaiseProgress()

    End Sub

#End Region

    ''' <summary>
    ''' CheckAll and UnCheckAll set every top-level row; the selected-rows variants skip child rows,
    ''' which have no Selected column. The import button state is set only by SetTlacitka, which
    ''' grd_ClickCell calls.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim i As Integer
        Select Case e.Tool.Key
            Case "CheckAll"
                For i = 0 To grd.Rows.Count - 1
                    grd.Rows(i).Cells("Selected").Value = True
                Next
            Case "UnCheckAll"
                For i = 0 To grd.Rows.Count - 1
                    grd.Rows(i).Cells("Selected").Value = False
                Next
            Case "CheckSelected"
                For i = 0 To grd.Selected.Rows.Count - 1
                    If grd.Selected.Rows(i).Band.Index = 0 Then grd.Selected.Rows(i).Cells("Selected").Value = True
                Next
            Case "UnCheckSelected"
                For i = 0 To grd.Selected.Rows.Count - 1
                    If grd.Selected.Rows(i).Band.Index = 0 Then grd.Selected.Rows(i).Cells("Selected").Value = False
                Next
        End Select
    End Sub

    ''' <summary>
    ''' Exist is 1 only on the note rows of notes already in the system. The whole row is struck
    ''' through and greyed except the number, which stays grey but not struck through, and the row
    ''' becomes read-only. Item rows carry a Boolean False and never match.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
        If e.Row.Cells("Exist").Value = 1 Then
            e.Row.Cells("CisloDodacihoListu").Appearance.ForeColor = Color.DimGray
            e.Row.Cells("CisloDodacihoListu").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True

            e.Row.CellAppearance.ForeColor = Color.DimGray
            e.Row.Activation = Activation.NoEdit
        End If
    End Sub

    ''' <summary>
    ''' Counts checked top-level rows, including filtered-out ones, unlike btn_ImportStart_Click.
    ''' </summary>
    Private Function SelectedImportsCount() As Integer
        Dim i As Integer = 0
        Dim count As Integer = 0
        For i = 0 To grd.Rows.Count - 1
            If grd.Rows(i).Cells("Selected").Value = True Then
                count += 1
            End If
        Next

        Return count
    End Function

    ''' <summary>
    ''' Runs when the DataSet is bound. Band 0 is the note table and band 1 the item table created
    ''' through the relation in FillDeliveryNotesFromWebService, so the column names here must match
    ''' those tables.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            e.Layout.Override.SelectTypeRow = SelectType.Extended
            e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Override.AllowColSizing = AllowColSizing.Synchronized
            ' This second AutoFitStyle replaces the one set two lines above.
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns


            grd.DisplayLayout.Bands(0).Columns("Selected").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
            grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Activation.AllowEdit
            grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50
            grd.DisplayLayout.Bands(0).Columns("Exist").Hidden = True
            grd.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = ""
            grd.DisplayLayout.Bands(0).Columns("CisloDodacihoListu").Header.Caption = "Číslo dod. listu"
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.Caption = " Celková cena dod. listu"
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum vystavení dokaldu"

            ' Visible order: checkbox, number, date, total.
            grd.DisplayLayout.Bands(0).Columns("CisloDodacihoListu").Header.VisiblePosition = 1
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.VisiblePosition = 3
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 2

            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").CellAppearance.TextHAlign = HAlign.Right
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Format = "# ### ##0.00"
            grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"


            grd.DisplayLayout.Bands(1).Columns("Exist").Hidden = True
            grd.DisplayLayout.Bands(1).Columns("CisloDodacihoListu").Header.Caption = "Číslo dod. listu"
            grd.DisplayLayout.Bands(1).Columns("Kod").Header.Caption = "Objednací číslo"
            grd.DisplayLayout.Bands(1).Columns("Nazev").Header.Caption = "Název položky"
            grd.DisplayLayout.Bands(1).Columns("Cena").Header.Caption = "Cena položky"
            grd.DisplayLayout.Bands(1).Columns("Mnozstvi").Header.Caption = "Ks"
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header.Caption = "Cena celkem"
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = HAlign.Right
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"
            grd.DisplayLayout.Bands(1).Columns("Cena").CellAppearance.TextHAlign = HAlign.Right
            grd.DisplayLayout.Bands(1).Columns("Cena").Format = "# ### ##0.00"
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the partner's web service configuration for the selected cost centre, then fetches.
    ''' </summary>
    Private Sub btnGetEdiOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetEdiOnline.Click

        Try
            Dim config As String = Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSConfiguration(iIDPartner, CboStredisko.SelectedItem.DataValue)

            If config.Length > 0 Then
                Dim doc As New Xml.XmlDocument
                ' With no resolver, the configuration XML cannot pull in external resources while
                ' it is parsed.
                doc.XmlResolver = Nothing
                doc.InnerXml = config
                ' If the GallenexLogin or GallenexPassword attribute is missing, the error is passed
                ' on to the Catch below and no fetch runs. An empty configuration still runs the
                ' fetch with the previous values, which are Nothing on the first fetch.
                Login = doc.SelectSingleNode("Configuration").Attributes("GallenexLogin").Value
                Password = doc.SelectSingleNode("Configuration").Attributes("GallenexPassword").Value

            End If

            ' FillDeliveryNotesFromWebService handles its own errors, so the Catch below sees
            ' configuration errors only.
            FillDeliveryNotesFromWebService()



        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo se načíst data. Služba je nedostupná nebo špatně nakonfigurovaná.", MsgBoxStyle.Information, Nothing, "")
        End Try


    End Sub

    ''' <summary>
    ''' Collects the checked, visible note numbers and imports them; on success it shows the result
    ''' tab and hides the button, so the import cannot run twice in the same dialog.
    ''' </summary>
    Private Sub btn_ImportStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportStart.Click

        Try
            Dim i As Integer = 0
            Dim Invoices As New Microsoft.VisualBasic.Collection
            For i = 0 To grd.Rows.Count - 1
                If grd.Rows(i).Cells("Selected").Value = True And Not grd.Rows(i).IsFilteredOut Then
                    ' The number is both the item and the key, so Import can look it up by key; a
                    ' repeated number raises an error here, handled below, and nothing is
                    ' imported.
                    Invoices.Add(grd.Rows(i).Cells("CisloDodacihoListu").Value, grd.Rows(i).Cells("CisloDodacihoListu").Value)
                End If
            Next
            Import(Invoices)

            ' These lines run only when Import returns without an exception.
            ImportDone = True
            btn_ImportStart.Visible = False
            Main.Tabs(1).Selected = True
            txtResult.Focus()
            txtResult.SelectionLength = 0
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Flips checkbox cells on a single click, then updates the import button from the new count.
    ''' </summary>
    Private Sub grd_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles grd.ClickCell

        If e.Cell.StyleResolved = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox Then
            If e.Cell.Value = False Then
                e.Cell.Value = True 'princip prehozenehodnoty
            ElseIf e.Cell.Value = True Then
                e.Cell.Value = False 'princip prehozenehodnoty
            End If
        End If

        SetTlacitka()

    End Sub

    ''' <summary>
    ''' OK tells the caller that IDs holds the result of an import run; otherwise the result is
    ''' Cancel.
    ''' </summary>
    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose1.Click
        Select Case ImportDone
            Case True
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Case False
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' The form does not reload after the settings close; btnGetEdiOnline_Click and Import read the
    ''' supplier settings at the time they run, so changes take effect at the next fetch or import.
    ''' </summary>
    Private Sub btnKonfigurace_Click(sender As Object, e As EventArgs) Handles btnKonfigurace.Click
        Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(iIDPartner)
    End Sub

    ''' <summary>
    ''' One downloaded note: number, date, total as text and its items in an untyped ArrayList of
    ''' WebRespDeliveryNoteItem; the fetch in this form always leaves IdFaktury empty.
    ''' </summary>
    Public Class WebRespDeliveryNote

        Public Property IdFaktury As String

        Public Property CisloFaktury As String

        Public Property CenaCelkem As String

        Public Property Datum As Date

        Public Property Exist As Boolean

        Public Property Items As ArrayList


        ''' <summary>
        ''' Datum is parsed with CDate, which follows the current culture's date format.
        ''' </summary>
        Public Sub New(ByVal IdFaktury As String, ByVal CisloFaktury As String, ByVal CenaCelkem As String, ByVal Datum As String)

            Me.IdFaktury = IdFaktury
            Me.CisloFaktury = CisloFaktury
            Me.CenaCelkem = CenaCelkem
            Me.Datum = CDate(Datum)

            Items = New ArrayList
        End Sub

        Private Sub AddItem(ByVal item As WebRespDeliveryNoteItem)

            Items.Add(item)
        End Sub

        Private Function GetItemsCount(ByVal item As WebRespDeliveryNoteItem) As Integer

            Return Items.Count
        End Function
    End Class

    ''' <summary>
    ''' One item line. The fetch fills code, name, quantity, line total Price, unit price PriceItem,
    ''' TecDoc ID and brand name, sets Id, TaxRate and PriceTax to -1, Currency to the text -1 and
    ''' leaves DnNumber empty.
    ''' </summary>
    Public Class WebRespDeliveryNoteItem
        Private iIDPartner As Integer = -1
        Public Property Id As Integer

        Public Property StiCode As String

        Public Property TecDoc As String

        Public Property Brand As String

        Public Property StiName As String

        Public Property Qty As Double

        Public Property TaxRate As Double

        Public Property Price As Double
        Public Property PriceItem As Double
        Public Property PriceTax As Double

        Public Property Currency As String

        Public Property DnNumber As String

        ''' <summary>
        ''' PriceItem is the last argument, after TecDoc and Brand, not next to Price.
        ''' </summary>
        Public Sub New(ByVal Id As Integer, ByVal StiCode As String, ByVal StiName As String, ByVal Qty As Double, ByVal TaxRate As Double, ByVal Price As Double, ByVal PriceTax As Double, ByVal Currency As String, ByVal DnNumber As String, ByVal TecDoc As String, ByVal Brand As String, ByVal PriceItem As Double)

            Me.Id = Id
            Me.StiCode = StiCode
            Me.StiName = StiName
            Me.Qty = Qty
            Me.TaxRate = TaxRate
            Me.Price = Price
            Me.PriceItem = PriceItem
            Me.PriceTax = PriceTax
            Me.Currency = Currency
            Me.DnNumber = DnNumber
            Me.TecDoc = TecDoc
            Me.Brand = Brand
        End Sub
    End Class

End Class
