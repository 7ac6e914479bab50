' Downloads one partner's documents from a web service, one day at a time over a chosen date
' range, and shows them in a two-band grid of documents and their items with tick boxes. It then
' creates received documents in the system for the ticked ones. The constructor runs Nacist to set
' up the cost centre list, currency, VAT option and exchange rates. btnGetEdiOnline reads the
' login from the partner's XML configuration and calls FillInvoicesFromWebService, which refills
' invoicesFromWeb and binds a new DataSet to grd. btn_ImportStart passes the ticked document
' numbers to Import, which finds them again in invoicesFromWeb, so an import always works on the
' last download. Created IDs collect in IDs, and closing returns OK only once an import has run.
Imports Core
Imports Core.NETCore
Imports Core.wsGallenex2
Imports Core.NETCore.Ciselniky
Imports Core.[Shared].WorldRegions
Imports Core.NETCore.Partneri.Dodavatel
Imports Infragistics.Win
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.Doklady.Vydane

Public Class ImportDokladyGALLENEX

    ''' <summary>
    ''' Partner whose documents are loaded; -1 means unset. Nacist sets up currency and VAT only
    ''' when it is above 0, while Import only needs it to be above -1.
    ''' </summary>
    Private iIDPartner As Integer = -1
    Private iIDImportType As ImportType = ImportType.UnKnown
    ''' <summary>
    ''' Kept False while CboMena1 is being refilled, so that CboMena1_ValueChanged does not fetch a
    ''' rate in the middle of a fill. Nacist's Finally sets it True even after an error.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' IDs of the documents created by the most recent Import run; Import clears it when it starts.
    ''' </summary>
    Private iIDs As New List(Of Integer)
    ''' <summary>
    ''' Documents from the last download. Import matches the grid's ticked numbers back to these by
    ''' CisloFaktury.
    ''' </summary>
    Public invoicesFromWeb As New List(Of WebRespInvoice)

    ''' <summary>
    ''' Range of the last download; FillInvoicesFromWebService overwrites both from the date pickers
    ''' before it uses them.
    ''' </summary>
    Private datumOd As Date = #10/3/2012#
    Private datumDo As Date = #10/9/2012#

    ''' <summary>
    ''' Decides the DialogResult in BtnClose_Click; it is set only after Import has returned.
    ''' </summary>
    Private ImportDone As Boolean = False

    Private GallenexWS As wsGallenex2.IxlezaDataEDI

    ''' <summary>
    ''' Set from the partner configuration in btnGetEdiOnline_Click. If that configuration is empty,
    ''' they keep their earlier values and are still sent to the web service.
    ''' </summary>
    Private Login As String
    Private Password As String

    Private DeliveryAdress() As String

    ''' <summary>
    ''' Incomming takes the value of Invoices (1), so the two names compare equal.
    ''' </summary>
    Public Enum ImportType
        Invoices = 1
        DeliveryNote = 2
        UnKnown = 0
        ' Jak ho jmenuji seznamy prijatych dokladu (009).
        Incomming = Invoices
    End Enum

    ''' <summary>
    ''' Holds one downloaded document in memory. IdFaktury stays empty, and CenaCelkem is a String
    ''' that FillInvoicesFromWebService fills with a Double total through implicit conversion.
    ''' </summary>
    Public Class WebRespInvoice
        Public Property IdFaktury As String
        Public Property CisloFaktury As String
        Public Property CenaCelkem As String
        Public Property Datum As Date
        Public Property Exist As Boolean
        Public Property Items As ArrayList

        ''' <summary>
        ''' Datum arrives as a String and is converted implicitly when it is assigned to the Date
        ''' property.
        ''' </summary>
        Public Sub New(ByVal IdFaktury As String, ByVal CisloFaktury As String, ByVal CenaCelkem As String, ByVal Datum As String)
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
    ''' One downloaded line. FillInvoicesFromWebService fills Id, TaxRate, PriceTax and Currency
    ''' with -1, Price holds the line total and PriceItem the unit price.
    ''' </summary>
    Public Class WebRespInvoiceItem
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
        Private iIDPartner As Integer = -1


        ''' <summary>
        ''' The parameters are not in property order: PriceTax follows Price, and TecDoc, Brand and
        ''' PriceItem come last. Callers depend on these positions.
        ''' </summary>
        Public Sub New(ByVal Id As Integer, ByVal StiCode As String, ByVal StiName As String, ByVal Qty As Double, _
                       ByVal TaxRate As Double, ByVal Price As Double, ByVal PriceTax As Double, ByVal Currency As String, _
                       ByVal DnNumber As String, ByVal TecDoc As String, ByVal Brand As String, ByVal PriceItem As Double)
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

    ''' <summary>
    ''' Returns the live list, which the next Import clears.
    ''' </summary>
    Public ReadOnly Property IDs() As List(Of Integer)
        Get
            Return iIDs
        End Get
    End Property

    ''' <summary>
    ''' InitializeComponent has to run first, because Nacist works with the form's controls.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)
        InitializeComponent()
        iIDPartner = IDPartner
        Me.IxlezaCaptionForm1.Description = Partneri.Partner.Nazev(IDPartner)
        Nacist()
    End Sub

    ''' <summary>
    ''' Resets the form for a new load: it preselects the session's cost centre, shows the import
    ''' button, sets the range to the last seven days and creates the web service proxy. For a
    ''' partner outside region 1, ChkBezDPH follows PlatceDPH and stays editable. In region 1 it is
    ''' unchecked and disabled. Both branches fill the currency list with the partner's currency
    ''' preselected, then call GetKurzy explicitly, because ValueChanged is muted during the fill.
    ''' </summary>
    Private Sub Nacist()
        Try
            Strediska.UI.FillListOfStrediska(Me.CboStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            btn_ImportStart.Visible = True
            ImportDone = False
            dtDateTo.Value = Now
            ' Opened at 10:00 on the 14th, the range runs from 10:00 on the 7th to 10:00 on the
            ' 14th.
            dtDateFrom.Value = Now.AddDays(-7)
            GallenexWS = New wsGallenex2.IxlezaDataEDI
            If iIDPartner > 0 Then
                Dim IDMena As Integer = Partneri.Partner.IDCurrency(iIDPartner)
                If Partneri.Partner.Region(iIDPartner).IDRegion <> 1 Then
                    Loaded = False
                    Ciselnik.FillList(19, CboMena1, 2, IDMena, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    Loaded = True
                    If Partneri.Partner.PlatceDPH(iIDPartner) Then
                        ChkBezDPH.Checked = True
                        ChkBezDPH.Enabled = True
                    Else
                        ChkBezDPH.Checked = False
                        ChkBezDPH.Enabled = True
                    End If
                    GetKurzy()
                Else
                    Loaded = False
                    Ciselnik.FillList(19, CboMena1, 2, IDMena, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    Loaded = True
                    ChkBezDPH.Enabled = False
                    ChkBezDPH.Checked = False
                    GetKurzy()
                End If
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Loaded = True
        End Try
    End Sub

    ''' <summary>
    ''' Copies the issued buy rate of the selected currency into both rate fields; Doklad.Create and
    ''' CreateItem later receive these values. If the lookup fails, the error is reported and the
    ''' fields keep their earlier values.
    ''' </summary>
    Private Sub GetKurzy()
        Try
            nm_Kurz.Value = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.Issued, CboMena1.SelectedItem.DataValue, -1).exRateBuy
            nm_KurzDPH.Value = nm_Kurz.Value
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub


#Region "SetMnozstvi"
    ''' <summary>
    ''' Enables the import button only while at least one document row is ticked; grd_ClickCell
    ''' calls this after every click.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If SelectedImportsCount() > 0 Then
                btn_ImportStart.Enabled = True
            Else
                btn_ImportStart.Enabled = False
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
#End Region

#Region "Selected"
    ''' <summary>
    ''' Counts only top-level (document) rows, and includes rows that are filtered out.
    ''' btn_ImportStart_Click skips filtered-out rows.
    ''' </summary>
    Private Function SelectedImportsCount() As Integer
        Dim li As Integer = 0
        Dim Count As Integer = 0
        For li = 0 To Me.grd.Rows.Count - 1
            If Me.grd.Rows(li).Cells("Selected").Value = True Then
                Count += 1
            End If
        Next li
        Return Count
    End Function
#End Region

#Region "GetData"
    ''' <summary>
    ''' For each day in the range, fetches two lists of documents and converts them into
    ''' WebRespInvoice objects. Documents from GetDobropisy are stored with negated quantities and
    ''' prices. Everything is then bound to the grid as a parent/child DataSet.
    ''' </summary>
    Private Sub FillInvoicesFromWebService()
        datumOd = dtDateFrom.Value
        datumDo = dtDateTo.Value
        ' Only day and month are compared. When both pickers show the same day, the end moves one
        ' day later, so the loop queries two days: 5th and 5th becomes 5th and 6th, and maxQuery
        ' is 1.
        If datumOd.Day = datumDo.Day And datumOd.Month = datumDo.Month Then
            datumDo = datumDo.AddDays(1)
            dtDateTo.Value = datumDo
        End If
        invoicesFromWeb.Clear()

        Dim dayIndex As Integer
        Dim i As Integer = 0
        ' Counts whole days, so the time of day matters. From 10:00 on the 7th to 09:00 on the
        ' 14th gives 6, and the loop queries the 7th to the 13th.
        Dim maxQuery As Integer = (datumDo - datumOd).Days
        Dim Faktury() As wsGallenex2.doklad2
        Dim Dodaci() As wsGallenex2.doklad2

        Try
            For dayIndex = 0 To maxQuery
                Dim CurrentDate As Date = datumOd.AddDays(dayIndex)
                ' Progress is reported as day dayIndex+1 out of maxQuery+1.
                NETCore.UserInterface.MainForm.GetNew().RaiseProgress(maxQuery + 1, dayIndex + 1, "Stahuji data pro : " & Format(CurrentDate, "dd.MM.yyyy"))
                Dodaci = GallenexWS.GetFaktury(Login, Password, CurrentDate)
                Faktury = GallenexWS.GetDobropisy(Login, Password, CurrentDate)
                ' Documents from GetFaktury keep positive signs. Lines with zero quantity are
                ' skipped, which also keeps the unit-price division off zero. For example, cena
                ' 300 and pocetKs 3 give Price 300 and PriceItem 100.
                For Each itemFA As wsGallenex2.doklad2 In Dodaci
                    Dim invoice As New WebRespInvoice("", itemFA.cislo, "", itemFA.datum)

                    For Each itemPol As wsGallenex2.dokladPolozky2 In itemFA.polozky
                        If itemPol.pocetKs = 0 Then Continue For
                        Dim Brand As String = itemPol.TecomDod
                        invoice.Items.Add(New WebRespInvoiceItem( _
                                          -1, itemPol.APMid, itemPol.nazev, itemPol.pocetKs, -1, Database.cSysnum(itemPol.cena) _
                                          , -1, -1, itemPol.dodList, itemPol.TecomId, Catalogs.Tecdoc.UI.GetBrandName(Brand), Database.cSysnum(itemPol.cena) / Database.cSysnum(itemPol.pocetKs)))
                    Next
                    ' GetPriceInvoice sums every line, including the zero-quantity lines skipped
                    ' above.
                    invoice.CenaCelkem = GetPriceInvoice(itemFA)
                    ' Decides whether the row starts ticked and whether grd_InitializeRow greys it
                    ' out.
                    invoice.Exist = GetExist(itemFA)
                    invoicesFromWeb.Add(invoice)
                    i += 1
                Next


                ' Documents from GetDobropisy are negated. Cena 300 and pocetKs 3 become Qty -3,
                ' Price -300 and PriceItem -100, and the negative total makes Import create them
                ' as DOB.
                For Each itemFA As wsGallenex2.doklad2 In Faktury
                    Dim invoice As New WebRespInvoice("", itemFA.cislo, "", itemFA.datum)

                    For Each itemPol As wsGallenex2.dokladPolozky2 In itemFA.polozky
                        If itemPol.pocetKs = 0 Then Continue For
                        Dim Brand As String = itemPol.TecomDod
                        invoice.Items.Add(New WebRespInvoiceItem( _
                                          -1, itemPol.APMid, itemPol.nazev, itemPol.pocetKs * -1, -1, Database.cSysnum(itemPol.cena) * -1 _
                                          , -1, -1, itemPol.dodList, itemPol.TecomId, Catalogs.Tecdoc.UI.GetBrandName(Brand), Database.cSysnum(itemPol.cena) / Database.cSysnum(itemPol.pocetKs) * -1))
                    Next
                    invoice.CenaCelkem = GetPriceInvoice(itemFA) * -1
                    invoice.Exist = GetExist(itemFA)
                    invoicesFromWeb.Add(invoice)
                    i += 1
                Next
            Next

            ' Parent table of documents and child table of lines. grd shows them as band 0 and
            ' band 1, and grd_InitializeLayout addresses columns by these exact names.
            Dim dsNew As DataSet = New DataSet("data")
            dsNew.Tables.Add("Inovices")
            dsNew.Tables.Add("InovicesItems")

            dsNew.Tables("Inovices").Columns.Add("Selected", Type.GetType("System.Boolean"))
            dsNew.Tables("Inovices").Columns.Add("Exist", Type.GetType("System.Int32"))
            dsNew.Tables("Inovices").Columns.Add("CisloFaktury", Type.GetType("System.String"))
            dsNew.Tables("Inovices").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
            dsNew.Tables("Inovices").Columns.Add("Datum", Type.GetType("System.DateTime"))

            dsNew.Tables("InovicesItems").Columns.Add("CisloFaktury", Type.GetType("System.String"))
            dsNew.Tables("InovicesItems").Columns.Add("CisloDL", Type.GetType("System.String"))
            dsNew.Tables("InovicesItems").Columns.Add("Kod", Type.GetType("System.String"))
            dsNew.Tables("InovicesItems").Columns.Add("TecDoc", Type.GetType("System.String"))
            dsNew.Tables("InovicesItems").Columns.Add("TecDocID", Type.GetType("System.String"))
            dsNew.Tables("InovicesItems").Columns.Add("Nazev", Type.GetType("System.String"))
            dsNew.Tables("InovicesItems").Columns.Add("PocetKusu", Type.GetType("System.String"))
            dsNew.Tables("InovicesItems").Columns.Add("CenaPolozka", Type.GetType("System.Decimal"))
            dsNew.Tables("InovicesItems").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
            dsNew.Tables("InovicesItems").Columns.Add("Exist", Type.GetType("System.Boolean"))

            For Each itemInvoice As WebRespInvoice In invoicesFromWeb
                Dim row3 As DataRow = dsNew.Tables("Inovices").NewRow()

                ' Documents not yet in the system start ticked, and existing ones start unticked.
                ' Exist is stored as 1 or 0 for grd_InitializeRow.
                row3("Selected") = IIf(itemInvoice.Exist = False, True, False)
                row3("Exist") = IIf(itemInvoice.Exist = True, 1, 0)
                row3("CisloFaktury") = itemInvoice.CisloFaktury
                row3("CenaCelkem") = Database.cSysnum(itemInvoice.CenaCelkem)
                row3("Datum") = itemInvoice.Datum

                dsNew.Tables("Inovices").Rows.Add(row3)

                For Each itemItem As WebRespInvoiceItem In itemInvoice.Items
                    Dim row1 As DataRow = dsNew.Tables("InovicesItems").NewRow()
                    row1("CisloFaktury") = itemInvoice.CisloFaktury
                    row1("CisloDL") = itemItem.DnNumber
                    row1("Kod") = itemItem.StiCode
                    row1("TecDoc") = itemItem.TecDoc
                    row1("TecDocID") = itemItem.Brand
                    row1("Nazev") = itemItem.StiName
                    row1("PocetKusu") = itemItem.Qty
                    row1("CenaPolozka") = itemItem.PriceItem
                    row1("CenaCelkem") = itemItem.Price
                    row1("Exist") = False
                    dsNew.Tables("InovicesItems").Rows.Add(row1)
                Next
            Next
            ' By default, DataRelation puts a unique constraint on the parent column. Two
            ' downloaded documents with the same number make this line throw, and the Catch below
            ' handles it.
            dsNew.Relations.Add(dsNew.Tables("Inovices").Columns("CisloFaktury"), _
                dsNew.Tables("InovicesItems").Columns("CisloFaktury"))
            Me.grd.DataSource = dsNew
            NETCore.UserInterface.MainForm.GetNew().RaiseProgress(100, 100, "Faktury načteny: " & Format(datumOd, "dd.MM.yyyy") & " az " & Format(datumDo, "dd.MM.yyyy"))
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo se načíst data.", MsgBoxStyle.Information, Nothing, "")
            NETCore.UserInterface.MainForm.GetNew().RaiseProgress()
        End Try
    End Sub

    ''' <summary>
    ''' Adds the cena of every line through Database.cSysnum; a document with no lines gives 0.
    ''' </summary>
    Private Function GetPriceInvoice(ByVal invoice As wsGallenex2.doklad2) As Double
        Dim Price As Double

        For Each item As dokladPolozky2 In invoice.polozky
            Price += Database.cSysnum(item.cena)
        Next

        Return Price
    End Function


    ''' <summary>
    ''' True when the partner already has a received document with this number as either FAV or DOB.
    ''' Or evaluates both lookups.
    ''' </summary>
    Private Function GetExist(ByVal invoice As wsGallenex2.doklad2) As Boolean
        If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.FAV, iIDPartner, invoice.cislo) Or Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.DOB, iIDPartner, invoice.cislo) Then
            Return True
        End If
        Return False
    End Function

#End Region

#Region "Import"
    ''' <summary>
    ''' Walks invoicesFromWeb in download order and handles only the numbers in SelectedRecords. For
    ''' each one it picks the type from the sign of the total, checks again that no such document
    ''' exists, creates the header and then the lines, recalculates amounts and records the new ID.
    ''' Every outcome is written to txtResult.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Collection)
        iIDs.Clear()
        Dim IDVystavene As Integer = -1
        txtResult.Text = ""
        For Each item As WebRespInvoice In invoicesFromWeb
            ' SelectedRecords is keyed by the document number as a string, as
            ' btn_ImportStart_Click builds it.
            If Not SelectedRecords.Contains(item.CisloFaktury) Then Continue For
            Dim Typ As Core.NETCore.Doklady.Vydane.Enums.Druhy = Core.NETCore.Doklady.Vydane.Enums.Druhy.FAV
            ' CenaCelkem is a String compared with a number through late conversion; a total of
            ' exactly 0 gives DOB.
            If item.CenaCelkem > 0 Then
                Typ = Core.NETCore.Doklady.Vydane.Enums.Druhy.FAV
            Else
                Typ = Core.NETCore.Doklady.Vydane.Enums.Druhy.DOB
            End If
            txtResult.AppendText("Import dokladu : " & item.CisloFaktury & vbNewLine)
            If iIDPartner > -1 Then
                If Not Core.NETCore.Doklady.Prijate.Doklad.Exist(Typ, iIDPartner, item.CisloFaktury) Then
                    txtResult.AppendText("Nalezena vazba na dodavatele : " & Core.NETCore.Partneri.Partner.Nazev(iIDPartner) & vbNewLine)
                    Dim IDDomaciMena, IDMena As Integer
                    IDDomaciMena = Core.NETCore.WorldRegions.Currency.Currency.ID
                    IDMena = CInt(CboMena1.SelectedItem.DataValue)
                    ' A currency value of -1 falls back to the domestic currency ID.
                    If IDMena = -1 Then IDMena = IDDomaciMena
                    ' Same region test as Nacist, but reached through the partner's country rather
                    ' than Partner.Region.
                    Dim VAT As Boolean = IIf(Core.NETCore.WorldRegions.Region.Region(Partneri.Partner.Country(iIDPartner).IDCountry).IDRegion <> 1, True, False)
                    ' The document date comes from the download, the other dates are now, and the
                    ' period is the current year and month. A result of -1 or lower is treated as
                    ' failure.
                    IDVystavene = Core.NETCore.Doklady.Prijate.Doklad.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Typ, iIDPartner, Partneri.Partner.IDProstrednik(iIDPartner), CboStredisko.SelectedItem.DataValue, item.CisloFaktury, item.Datum, Now, Now, Now, VAT, ChkBezDPH.Checked, False, Now.Year, Now.Month, IDMena, CDbl(nm_Kurz.Value), CDbl(nm_KurzDPH.Value))
                    If IDVystavene > -1 Then
                        Dim li As Integer = 1
                        Dim ZValue, FValue, BValue As Double
                        ZValue = 0
                        FValue = 0
                        BValue = 0
                        Dim customPart As Boolean
                        Dim customRementV As Boolean

                        customPart = Dodavatel.UsePrefixResolution(iIDPartner)
                        customRementV = Dodavatel.UseBrandResolution(iIDPartner)
                        For Each poz As WebRespInvoiceItem In item.Items
                            Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress(item.Items.Count, li, "Probíhá import položky dokladu ...")
                            Dim Skupina As Integer = -1
                            Dim itemMinicross As Prevodniky.Minicross.MinicrossItem

                            If customRementV Then
                                itemMinicross = Prevodniky.Minicross.FindItem(poz.StiCode, iIDPartner, "", "", False)
                            ElseIf customPart Then
                                itemMinicross = Prevodniky.Minicross.FindItem(poz.StiCode, iIDPartner, "", "", False)
                            Else
                                itemMinicross = Prevodniky.Minicross.FindItem(poz.StiCode, iIDPartner, "", "", False)
                            End If

                            ' A Skupina of -1 marks the code as not found in the log line below.
                            ' itemMinicross also supplies UnitPerPackage for CreateItem.
                            Skupina = itemMinicross.IDSkupina
                            FValue = poz.Qty
                            ZValue = Val(poz.PriceItem)
                            BValue = Val(poz.Price)

                            ' The surcharge raises the unit price and recomputes the line total
                            ' from it. For 3 pieces at 100 with 10%, this gives 110 and 330.
                            ' Without a surcharge, BValue stays at the downloaded line total.
                            Dim EDIPercentCharge As Double
                            EDIPercentCharge = Dodavatel.EDIPercentCharge(iIDPartner)
                            If EDIPercentCharge > 0 Then
                                ZValue = ZValue * (1 + EDIPercentCharge / 100)
                                BValue = ZValue * FValue
                            End If

                            ' Keeps price signs in line with a negative quantity. A credit line at
                            ' -100 for -3 pieces with 10% becomes -110, and -110 times -3 gives
                            ' +330, which this turns back into -330.
                            If FValue < 0 Then
                                ZValue = Math.Abs(ZValue) * (-1)
                                BValue = Math.Abs(BValue) * (-1)
                            End If

                            txtResult.AppendText("Import položky : č. " & CStr(li) & " " & poz.StiCode & IIf(Skupina = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine)
                            ' Quantity is multiplied and the unit price divided by UnitPerPackage, so
                            ' the line total is unchanged. Example: 2 packs at 50 with 10 per pack
                            ' become 20 units at 5.
                            Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDVystavene, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.jen_x, ChkBezDPH.Checked, CDbl(nm_Kurz.Value), FValue * itemMinicross.UnitPerPackage, Skupina, poz.StiCode, poz.StiName, "", ZValue / itemMinicross.UnitPerPackage, BValue, 0, 0, 0, "", True)
                            li += 1
                        Next
                        txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                        ' Runs once after all lines are added; only documents that were created
                        ' successfully reach iIDs.
                        Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(IDVystavene)
                        iIDs.Add(IDVystavene)
                    Else
                        txtResult.AppendText("Nepodařilo se vytvořit nový doklad v systému!" & vbNewLine)
                        txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                    End If
                Else
                    txtResult.AppendText("Doklad již v systému existuje" & vbNewLine)
                    txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                End If
            Else
                ' Reached only while iIDPartner is -1 or lower; nothing is created for that
                ' document.
                txtResult.AppendText("Nenalezena vazba na dodavatele ( Dle IČO se nepodařilo najít adresní kartu ) Doklad nebude importován" & vbNewLine)
                txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
            End If
        Next
        ' Clears the progress bar once every document has been handled.
        NETCore.UserInterface.MainForm.GetNew().RaiseProgress()
    End Sub

#End Region

#Region "Grid"

    ''' <summary>
    ''' Band 0 holds documents and band 1 their lines, using the DataSet column names. AutoFitStyle
    ''' is set twice and the later ResizeAllColumns takes effect. Visible order is tick box, number,
    ''' date, total.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)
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
            Me.grd.DisplayLayout.Bands(0).Columns("CisloFaktury").Header.VisiblePosition = 1
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.VisiblePosition = 3
            Me.grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 2
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Format = "# ### ##0.00"
            Me.grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"

            Me.grd.DisplayLayout.Bands(1).Columns("Exist").Hidden = True
            Me.grd.DisplayLayout.Bands(1).Columns("CisloFaktury").Header.Caption = "Číslo dokladu"
            Me.grd.DisplayLayout.Bands(1).Columns("CisloDL").Header.Caption = "Číslo dodacího listu"
            Me.grd.DisplayLayout.Bands(1).Columns("Kod").Header.Caption = "Objednací číslo"
            Me.grd.DisplayLayout.Bands(1).Columns("TecDoc").Header.Caption = "TecDoc číslo"
            Me.grd.DisplayLayout.Bands(1).Columns("TecDocID").Header.Caption = "TecDoc výrobce"
            Me.grd.DisplayLayout.Bands(1).Columns("CenaPolozka").Header.Caption = "Cena položky"
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header.Caption = "Cena celkem"
            Me.grd.DisplayLayout.Bands(1).Columns("Nazev").Header.Caption = "Název položky"
            Me.grd.DisplayLayout.Bands(1).Columns("PocetKusu").Header.Caption = "Počet kusů"

            Me.grd.DisplayLayout.Bands(1).Columns("Nazev").Width = 150
            Me.grd.DisplayLayout.Bands(1).Columns("PocetKusu").Width = 25

            Me.grd.DisplayLayout.Bands(1).Columns("CenaPolozka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.grd.DisplayLayout.Bands(1).Columns("CenaPolozka").Format = "# ### ##0.00"
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Documents already in the system are greyed and struck through, except their number, and made
    ''' non-editable so a click cannot tick them. Line rows store Exist as False, so they never
    ''' match 1.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
        If e.Row.Cells("Exist").Value = 1 Then
            e.Row.Cells("CisloFaktury").Appearance.ForeColor = Drawing.Color.DimGray
            e.Row.Cells("CisloFaktury").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            e.Row.CellAppearance.ForeColor = Drawing.Color.DimGray
            e.Row.Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        End If

    End Sub

    ''' <summary>
    ''' CheckAll and UnCheckAll cover every document row, including non-editable existing ones;
    ''' Import still skips those as existing. The Selected variants act only on highlighted band 0
    ''' rows, because line rows have no Selected column.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "CheckAll"
                For li = 0 To Me.grd.Rows.Count - 1
                    grd.Rows(li).Cells("Selected").Value = True
                Next
            Case "UnCheckAll"
                For li = 0 To Me.grd.Rows.Count - 1
                    grd.Rows(li).Cells("Selected").Value = False
                Next
            Case "CheckSelected"
                For li = 0 To Me.grd.Selected.Rows.Count - 1
                    If grd.Selected.Rows(li).Band.Index = 0 Then grd.Selected.Rows(li).Cells("Selected").Value = True
                Next
            Case "UnCheckSelected"
                For li = 0 To Me.grd.Selected.Rows.Count - 1
                    If grd.Selected.Rows(li).Band.Index = 0 Then grd.Selected.Rows(li).Cells("Selected").Value = False
                Next
        End Select
    End Sub
#End Region

    ''' <summary>
    ''' Reads the partner's configuration for the chosen cost centre, takes the login and password
    ''' from attributes of the Configuration element, then downloads. Any exception, including one
    ''' from the download setup, shows the service message.
    ''' </summary>
    Private Sub btnGetEdiOnline_Click(sender As System.Object, e As System.EventArgs) Handles btnGetEdiOnline.Click
        Try
            Dim Configuration As String = Dodavatel.OnlineWSConfiguration(iIDPartner, Me.CboStredisko.SelectedItem.DataValue)
            If Configuration.Length > 0 Then
                Dim XmlConfig As New Xml.XmlDocument
                ' With no resolver, parsing fetches no external DTDs or entities.
                XmlConfig.XmlResolver = Nothing
                XmlConfig.InnerXml = Configuration
                Dim XmlNode As Xml.XmlNode
                ' A missing credential ends the load with the message below.
                XmlNode = XmlConfig.SelectSingleNode("Configuration")
                Login = XmlNode.Attributes("GallenexLogin").Value
                Password = XmlNode.Attributes("GallenexPassword").Value
            End If

            FillInvoicesFromWebService()

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo se načíst data. Služba je nedostupná nebo špatně nakonfigurovaná.", MsgBoxStyle.Information, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Flips tick-box cells on click, then refreshes the import button.
    ''' </summary>
    Private Sub grd_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs)
        If e.Cell.StyleResolved = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox Then
            If e.Cell.Value = False Then
                e.Cell.Value = True
            ElseIf e.Cell.Value = True Then
                e.Cell.Value = False
            End If
        End If
        SetTlacitka()
    End Sub

    Private Sub btnKonfigurace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKonfigurace.Click
        NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(iIDPartner)
    End Sub

    ''' <summary>
    ''' Ignored while Nacist is filling the list; after that, each change refetches the rates.
    ''' </summary>
    Private Sub CboMena1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMena1.ValueChanged
        If Not Loaded Then Exit Sub
        GetKurzy()
    End Sub

    ''' <summary>
    ''' Collects the ticked, visible document rows, keyed by number. A duplicate key makes
    ''' Collection.Add throw, and the error is reported before anything is imported. Afterwards the
    ''' button is hidden, so each open form imports only once, and the results tab is shown.
    ''' </summary>
    Private Sub btn_ImportStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportStart.Click
        Try
            Dim li As Integer = 0
            Dim col As New Collection
            li = 0
            For li = 0 To Me.grd.Rows.Count - 1
                If grd.Rows(li).Cells("Selected").Value = True And Not grd.Rows(li).IsFilteredOut() Then
                    col.Add(grd.Rows(li).Cells("CisloFaktury").Value, CStr(grd.Rows(li).Cells("CisloFaktury").Value))
                End If
            Next
            Me.Import(col)
            ImportDone = True
            btn_ImportStart.Visible = False
            Me.Main.Tabs(1).Selected = True
            Me.txtResult.Focus()
            Me.txtResult.SelectionLength = 0
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Returns OK once an import has run, even if it created no documents; otherwise Cancel.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Select Case ImportDone
            Case True
                DialogResult = Windows.Forms.DialogResult.OK
            Case False
                DialogResult = Windows.Forms.DialogResult.Cancel
        End Select
        Close()
    End Sub
End Class
