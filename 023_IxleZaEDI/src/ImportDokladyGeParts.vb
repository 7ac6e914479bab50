' Fetches a supplier's invoices day by day from a SOAP web service, shows them with their items in
' a two-band grid, and turns the ticked ones into received documents. The constructor stores the
' partner and calls Nacist, which fills the cost-center list, the currency, the VAT checkbox and
' the rates. btnGetEdiOnline reads an XML configuration into fiks, nr_kontrahenta_motonet and
' webServiceAdress, then FillInvoicesFromWebService fills invoicesFromWeb and binds a DataSet to
' grd. Ticking rows enables btn_ImportStart through SetTlacitka. Its click passes the ticked
' invoice numbers to Import, which creates the documents, collects their IDs in IDs and logs to
' txtResult, while ImportDone decides the DialogResult on close.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports System.Xml
Imports Core
Imports Core.NETCore
Imports Infragistics.Win.UltraWinGrid

Public Class ImportDokladyGeParts

    ''' <summary>
    ''' Incomming is an alias with the same value as Invoices, so the two compare equal and cannot
    ''' be told apart once stored.
    ''' </summary>
    Public Enum ImportType
        UnKnown = 0
        Invoices = 1
        DeliveryNote = 2
        ' Jak ho jmenuji seznamy prijatych dokladu (009).
        Incomming = Invoices
    End Enum

    ''' <summary>
    ''' A value of -1 means no partner. Nacist sets up currency and VAT only when the ID is above
    ''' zero, while Import accepts any ID above -1.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    Dim iIDImportType As ImportType = ImportType.UnKnown


    ''' <summary>
    ''' InitializeComponent must run before any control is touched, and Nacist runs last because it
    ''' fills and reads those controls.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer, ByVal ImportType As ImportType)

        ' This call is required by the designer.
        InitializeComponent()

        Me.iIDPartner = IDPartner
        Me.iIDImportType = ImportType
        ' The caption description shows the partner's name, looked up once at construction.
        Me.IxlezaCaptionForm1.Description = NETCore.Partneri.Partner.Nazev(IDPartner)

        Nacist()
    End Sub

    ''' <summary>
    ''' While False, CboMena1_ValueChanged returns at once, so filling the currency list does not
    ''' call GetKurzy for each intermediate value.
    ''' </summary>
    Dim Loaded As Boolean = False
    Private iIDs As New List(Of Integer)
    ''' <summary>
    ''' Returns the live list, not a copy. Import clears it and then adds each document ID it
    ''' creates, so callers should read it after the import finishes.
    ''' </summary>
    Public ReadOnly Property IDs() As List(Of Integer)
        Get
            Return iIDs
        End Get
    End Property

    ''' <summary>
    ''' Resets the form to its initial state: the import button is shown, ImportDone is False, and
    ''' the date range and currency settings are set. Any exception goes to HandleErr, and the
    ''' Finally block still sets Loaded.
    ''' </summary>
    Private Sub Nacist()
        Try
            ' The session's IDStredisko is passed along with the combo. The selected cost center
            ' is later used both for the web service configuration and for each created document.
            NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            btn_ImportStart.Visible = True
            ImportDone = False

            dtDateTo.Value = Now
            ' The default range covers the last seven days up to now. With From = Now-7 and To =
            ' Now, FillInvoicesFromWebService computes 7 days and queries 8 calendar days.
            dtDateFrom.Value = Now.AddDays(-7)

            If Me.iIDPartner > 0 Then

                ' Get the currency from the partner
                Dim IDMena As Int32 = NETCore.Partneri.Partner.IDCurrency(Me.iIDPartner)

                ' Outside the CZ region, the VAT checkbox stays enabled and starts ticked when the
                ' partner is a VAT payer. In the CZ branch, it is unticked and disabled.
                If NETCore.Partneri.Partner.Region(Me.iIDPartner).IDRegion <> NETCore.WorldRegions.Region.Regions.CZ Then

                    Loaded = False
                    ' Loaded is cleared around the fill so the combo's change event does not fetch
                    ' rates. GetKurzy is then called once explicitly for the final selection.
                    NETCore.Ciselniky.Ciselnik.FillList(19, CboMena1, Infragistics.Win.HAlign.Center, IDMena, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    Loaded = True

                    If NETCore.Partneri.Partner.PlatceDPH(Me.iIDPartner) Then
                        ChkBezDPH.Checked = True
                        ChkBezDPH.Enabled = True
                    Else
                        ChkBezDPH.Checked = False
                        ChkBezDPH.Enabled = True
                    End If

                    ' Both branches end by loading the exchange rate for the currency now selected
                    ' in CboMena1.
                    Call GetKurzy()

                Else

                    Loaded = False
                    NETCore.Ciselniky.Ciselnik.FillList(19, CboMena1, Infragistics.Win.HAlign.Center, IDMena, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                    Loaded = True

                    ChkBezDPH.Enabled = False
                    ChkBezDPH.Checked = False

                    Call GetKurzy()

                End If

            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Loaded is set back to True even when the fill throws, so later currency changes
            ' still refresh the rates.
            Loaded = True
        End Try
    End Sub

    ''' <summary>
    ''' Loads the buy rate of the selected currency, using the Riziko rate type, into nm_Kurz and
    ''' copies it into nm_KurzDPH, so both rates start equal. If no currency is selected, the
    ''' resulting exception goes to HandleErr and the old values stay.
    ''' </summary>
    Private Sub GetKurzy()
        Try
            nm_Kurz.Value = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.Riziko, CboMena1.SelectedItem.DataValue, -1).exRateBuy
            nm_KurzDPH.Value = nm_Kurz.Value
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' These connection settings are filled from the partner's XML configuration and kept between
    ''' loads on the same form.
    ''' </summary>
    Dim fiks As String
    Dim nr_kontrahenta_motonet As String
    Dim webServiceAdress As String
    Dim endpoint As System.ServiceModel.EndpointAddress

    Private Sub btnGetEdiOnline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGetEdiOnline.Click
        Try
            ' The configuration is looked up by partner and by the selected cost center, so
            ' different cost centers can point to different service settings.
            Dim strXml As String = NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSConfiguration(Me.iIDPartner, Me.CboStredisko.SelectedItem.DataValue)
            If strXml.Length > 0 Then
                Dim xmlDoc As New XmlDocument
                ' With the resolver set to Nothing, parsing the configuration does not fetch any
                ' external DTDs or entities.
                xmlDoc.XmlResolver = Nothing
                xmlDoc.InnerXml = strXml
                ' A missing attribute throws, and the load ends with the message below. When the
                ' configuration string is empty, the fields keep the values from an earlier load.
                fiks = xmlDoc.SelectSingleNode("Configuration").Attributes("fiks").Value
                nr_kontrahenta_motonet = xmlDoc.SelectSingleNode("Configuration").Attributes("nr_kontrahenta_motonet").Value
                webServiceAdress = xmlDoc.SelectSingleNode("Configuration").Attributes("webServiceAdress").Value
            End If
            ' The load runs even when the configuration string is empty. On a first load with no
            ' configuration, webServiceAdress is Nothing and the Length check throws, which ends
            ' in the message below.
            FillInvoicesFromWebService()
        Catch ex As Exception
            ' Every failure here, whether in parsing, in a service call or in splitting a response
            ' line, shows this one translated message. The exception itself is not passed on.
            Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo se načíst data. Služba je nedostupná nebo špatně nakonfigurovaná.", MsgBoxStyle.Information, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' The import button is enabled only while at least one top-level row has its Selected cell
    ''' ticked.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If SelectedImportsCount() > 0 Then
                btn_ImportStart.Enabled = True
            Else
                btn_ImportStart.Enabled = False
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Filled by FillInvoicesFromWebService and read by Import, which matches the ticked invoice
    ''' numbers against this list.
    ''' </summary>
    Public invoicesFromWeb As New List(Of WebRespInvoice)

    Private Sub FillInvoicesFromWebService()

        ' The ServicePointManager callback is process-wide, so it also applies to other HTTPS
        ' connections in the application after this form closes.
        System.Net.ServicePointManager.ServerCertificateValidationCallback = New System.Net.Security.RemoteCertificateValidationCallback(AddressOf AcceptAllCertifications)

        Dim faktury(100) As String
        Dim pozice(1000) As String

        invoicesFromWeb.Clear()

        ' When the address is empty, the endpoint from an earlier load on this form is reused.
        If webServiceAdress.Length > 0 Then
            endpoint = New System.ServiceModel.EndpointAddress(webServiceAdress)
        End If

        ' A new client is created on every load, using the binding from getBindig and the current
        ' endpoint.
        GePartsWS = New Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoapClient(getBindig, endpoint)
        ' The date pickers overwrite the initial values of datumOd and datumDo before they are
        ' used.
        datumOd = dtDateFrom.Value
        datumDo = dtDateTo.Value

        ' Only whole days of the difference count. For example, Monday 10:00 to the next Monday
        ' 09:00 gives 6, so the loop queries days 0 to 6. When From is later than To, the count is
        ' negative, the loop does not run, and the grid shows empty tables.
        Dim pocetDnu = (datumDo - datumOd).Days
        For i = 0 To pocetDnu
            Dim den = datumOd.AddDays(i)

            Try
                ' A failed call for one day is treated as a day with no invoices, so the remaining
                ' days are still queried. The item call below has no such guard, and its failure
                ' ends the whole load.
                faktury = GePartsWS.ZwrocNumeryFaktur(fiks, nr_kontrahenta_motonet, den)
            Catch ex As Exception
                faktury = New String() {}
            End Try

            If faktury.Length = 0 Then Continue For

            For Each faktura As String In faktury
                ' Progress advances per day: every invoice of the same day reports the same step
                ' out of pocetDnu + 1.
                NETCore.UserInterface.MainForm.GetNew.RaiseProgress(pocetDnu + 1, i + 1, "GeParts ze dne: " & Format(den, "dd.MM.yyyy"))


                ' Each invoice line is split on '|', with field 0 as the number and field 1 as the
                ' total. A line with fewer than two fields throws. The invoice date is the queried
                ' day, not a value from the line.
                Dim invoice As New WebRespInvoice(faktura.Split("|")(0), faktura.Split("|")(1), den)
                pozice = GePartsWS.ZwrocPozycjeFaktury(fiks, nr_kontrahenta_motonet, invoice.CisloFaktury)

                If pozice.Length <> 0 Then
                    For Each item As String In pozice
                        ' Item fields 0 to 5 map to Prefix, Index, MotoneNumber, Pocet, Cena and
                        ' Nazev, all kept as strings. For example, "P|I|M|3|10.5|N" gives Pocet
                        ' "3" and Cena "10.5".
                        invoice.Items.Add(New WebRespInvoiceItem(item.Split("|")(0), item.Split("|")(1), item.Split("|")(2), item.Split("|")(3), item.Split("|")(4), item.Split("|")(5), Me.iIDPartner))
                    Next
                End If
                invoicesFromWeb.Add(invoice)
            Next
        Next

        ' The arguments are compared in swapped order (y before x), which sorts the list newest
        ' first. Import later processes invoices in this same order.
        invoicesFromWeb.Sort(Function(x, y) Date.Compare(y.Datum, x.Datum))


        For Each invoice As WebRespInvoice In invoicesFromWeb
            ' Invoices that already exist as a DodaciList for this partner with the same number
            ' are flagged, so the grid can show them struck out and unticked.
            If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList, iIDPartner, invoice.CisloFaktury) Then
                invoice.Exist = True
            Else
                invoice.Exist = False
            End If
        Next

        ' The parent table holds the invoices and the child table holds their items. The grid
        ' shows them as bands 0 and 1, and grd_InitializeLayout relies on these exact column
        ' names.
        Dim tables As New DataSet("data")
        tables.Tables.Add("Inovices")
        tables.Tables.Add("InovicesItems")

        tables.Tables.Item("Inovices").Columns.Add("Selected", Type.GetType("System.Boolean"))
        tables.Tables.Item("Inovices").Columns.Add("Exist", Type.GetType("System.Int32"))
        tables.Tables.Item("Inovices").Columns.Add("CisloFaktury", Type.GetType("System.String"))
        tables.Tables.Item("Inovices").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        tables.Tables.Item("Inovices").Columns.Add("Datum", Type.GetType("System.DateTime"))
        tables.Tables.Item("InovicesItems").Columns.Add("CisloFaktury", Type.GetType("System.String"))
        tables.Tables.Item("InovicesItems").Columns.Add("Prefix", Type.GetType("System.String"))
        tables.Tables.Item("InovicesItems").Columns.Add("Index", Type.GetType("System.String"))
        tables.Tables.Item("InovicesItems").Columns.Add("Motonet", Type.GetType("System.String"))
        tables.Tables.Item("InovicesItems").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        tables.Tables.Item("InovicesItems").Columns.Add("Nazev", Type.GetType("System.String"))
        tables.Tables.Item("InovicesItems").Columns.Add("Exist", Type.GetType("System.Boolean"))

        For Each invocie As WebRespInvoice In invoicesFromWeb
            Dim row As DataRow = tables.Tables.Item("Inovices").NewRow()
            ' New invoices start ticked and existing ones unticked. Exist is stored as 1 or 0
            ' because grd_InitializeRow compares it with 1.
            row.Item("Selected") = IIf(invocie.Exist, False, True)
            row.Item("Exist") = IIf(invocie.Exist, 1, 0)
            row.Item("CisloFaktury") = invocie.CisloFaktury
            row.Item("CenaCelkem") = Core.NETCore.Database.cSysnum((invocie.CenaCelkem))
            row.Item("Datum") = invocie.Datum
            tables.Tables.Item("Inovices").Rows.Add(row)

            For Each item As WebRespInvoiceItem In invocie.Items
                Dim row1 As DataRow = tables.Tables("InovicesItems").NewRow()
                row1.Item("CisloFaktury") = invocie.CisloFaktury
                row1.Item("Prefix") = item.Prefix
                row1.Item("Index") = item.Index
                row1.Item("Motonet") = item.MotoneNumber
                row1.Item("CenaCelkem") = Core.NETCore.Database.cSysnum((item.Cena))
                row1.Item("Nazev") = item.Nazev
                ' Child rows always get Exist = False. Band 1 has no Selected column, which is why
                ' the toolbar and import code only touch band 0 rows.
                row1.Item("Exist") = False
                tables.Tables.Item("InovicesItems").Rows.Add(row1)
            Next
        Next


        ' Adding the relation creates a unique constraint on the parent column by default. If the
        ' service returns the same invoice number twice, this line throws and the load ends with
        ' the error message.
        tables.Relations.Add(tables.Tables("Inovices").Columns("CisloFaktury"), tables.Tables("InovicesItems").Columns("CisloFaktury"))

        ' Binding the data raises InitializeLayout and then InitializeRow for each row, which sets
        ' up the columns and the styling of existing invoices.
        Me.grd.DataSource = tables


        NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    ''' <summary>
    ''' The binding is typed as Object, so the property assignments below are late bound. It uses
    ''' plain HTTP with security mode None, a buffered text transfer capped at 65536 bytes per
    ''' message, and a 10-minute receive timeout. Larger responses fail and end in the load error
    ''' message.
    ''' </summary>
    Private Function getBindig() As System.ServiceModel.BasicHttpBinding
        Dim bind As Object = New System.ServiceModel.BasicHttpBinding

        bind.CloseTimeout = TimeSpan.FromMinutes(1)
        bind.OpenTimeout = TimeSpan.FromMinutes(1)
        bind.ReceiveTimeout = TimeSpan.FromMinutes(10)
        bind.SendTimeout = TimeSpan.FromMinutes(1)
        bind.AllowCookies = False
        bind.BypassProxyOnLocal = False
        bind.HostNameComparisonMode = System.ServiceModel.HostNameComparisonMode.StrongWildcard
        bind.MaxBufferSize = 65536
        bind.MaxBufferPoolSize = 524288
        bind.MessageEncoding = System.ServiceModel.WSMessageEncoding.Text
        bind.TextEncoding = System.Text.Encoding.UTF8
        bind.TransferMode = System.ServiceModel.TransferMode.Buffered
        bind.UseDefaultWebProxy = True
        bind.ReaderQuotas.MaxDepth = 32
        bind.ReaderQuotas.MaxStringContentLength = 8192
        bind.ReaderQuotas.MaxArrayLength = 16384
        bind.ReaderQuotas.MaxBytesPerRead = 4096
        bind.ReaderQuotas.MaxNameTableCharCount = 16384
        bind.Security.Mode = System.ServiceModel.BasicHttpSecurityMode.None
        bind.Security.Transport.ClientCredentialType = System.ServiceModel.HttpClientCredentialType.None
        bind.Security.Transport.ProxyCredentialType = System.ServiceModel.HttpProxyCredentialType.None
        bind.Security.Transport.Realm = ""
        bind.Security.Message.ClientCredentialType = System.ServiceModel.BasicHttpMessageCredentialType.UserName
        bind.Security.Message.AlgorithmSuite = System.ServiceModel.Security.SecurityAlgorithmSuite.Default
        Return bind
    End Function

#Region "Import objednavek, a prijmu"
    ''' <summary>
    ''' Checkbox cells are toggled manually on a single click. After any click, including on other
    ''' cells, the import button state is recomputed.
    ''' </summary>
    Private Sub grd_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles grd.ClickCell

        If e.Cell.StyleResolved = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox Then
            If e.Cell.Value = False Then
                e.Cell.Value = True
            ElseIf e.Cell.Value = True Then
                e.Cell.Value = False
            End If
        End If


        Call SetTlacitka()


    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try

            ' Extended row selection lets the user mark several rows, which the CheckSelected and
            ' UnCheckSelected toolbar tools then act on.
            e.Layout.Override.SelectTypeRow = SelectType.Extended

            e.Layout.AutoFitStyle = AutoFitStyle.ExtendLastColumn

            e.Layout.Bands(0).ColHeaderLines = 2


            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

            grd.DisplayLayout.Bands(0).Columns("Selected").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
            grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Activation.AllowEdit
            grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50

            grd.DisplayLayout.Bands(0).Columns("Exist").Hidden = True

            grd.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = ""
            grd.DisplayLayout.Bands(0).Columns("CisloFaktury").Header.Caption = "Číslo dokladu"
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.Caption = " Celková cena dokladu"
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum vystavení dokaldu"

            ' Visible positions put the invoice number first after the checkbox, then the date,
            ' then the total.
            grd.DisplayLayout.Bands(0).Columns("CisloFaktury").Header.VisiblePosition = 1
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.VisiblePosition = 3
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 2

            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' The format groups thousands with spaces and shows two decimals, so 1234567.5 is
            ' displayed as 1 234 567.50.
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Format = "# ### ##0.00"
            grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"

            ' ITEMS
            grd.DisplayLayout.Bands(1).Columns("Exist").Hidden = True
            grd.DisplayLayout.Bands(1).Columns("CisloFaktury").Header.Caption = "Číslo dokladu"
            grd.DisplayLayout.Bands(1).Columns("Prefix").Header.Caption = "Prefix"
            grd.DisplayLayout.Bands(1).Columns("Index").Header.Caption = "TecDoc cislo"
            grd.DisplayLayout.Bands(1).Columns("Motonet").Header.Caption = "Objednací číslo"
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header.Caption = "Cena položky"
            grd.DisplayLayout.Bands(1).Columns("Nazev").Header.Caption = "Název položky"

            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub


    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow

        ' Only invoice rows can hold the value 1. Child rows hold Boolean False, which compares as
        ' 0, so they are never styled here.
        If e.Row.Cells("Exist").Value = 1 Then
            e.Row.Cells("CisloFaktury").Appearance.ForeColor = Color.DimGray
            ' The whole row is struck out, but the invoice-number cell overrides this so the
            ' number stays readable.
            e.Row.Cells("CisloFaktury").Appearance.FontData.Strikeout = DefaultableBoolean.False

            e.Row.CellAppearance.FontData.Strikeout = DefaultableBoolean.True
            e.Row.CellAppearance.ForeColor = Color.DimGray
            ' Disabled rows cannot be ticked by clicking, but CheckAll still sets their value.
            ' Import then checks existence again and only logs these invoices.
            e.Row.Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        End If

    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key
            Case "CheckAll"
                ' grd.Rows holds only top-level rows, so only invoice rows are ticked or unticked,
                ' never items.
                For i As Integer = 0 To grd.Rows.Count - 1
                    grd.Rows(i).Cells("Selected").Value = True
                Next

            Case "UnCheckAll"
                For i As Integer = 0 To grd.Rows.Count - 1
                    grd.Rows(i).Cells("Selected").Value = False
                Next

            Case "CheckSelected"
                For i As Integer = 0 To grd.Selected.Rows.Count - 1
                    ' The band check skips selected item rows, because they have no Selected cell.
                    If grd.Selected.Rows(i).Band.Index = 0 Then grd.Selected.Rows(i).Cells("Selected").Value = True
                Next

            Case "UnCheckSelected"
                For i As Integer = 0 To grd.Selected.Rows.Count - 1
                    If grd.Selected.Rows(i).Band.Index = 0 Then grd.Selected.Rows(i).Cells("Selected").Value = False
                Next

        End Select

        Call SetTlacitka()

    End Sub

    ''' <summary>
    ''' Collects the invoice numbers of ticked rows that are visible under the current filter, then
    ''' runs Import. Rows hidden by a filter are not imported, even though SelectedImportsCount
    ''' counts them.
    ''' </summary>
    Private Sub btn_ImportStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportStart.Click
        Try

            Dim SelectedRecords As New Collection

            Dim i As Int32 = 0
            For i = 0 To grd.Rows.Count - 1
                If grd.Rows(i).Cells("Selected").Value = True And grd.Rows(i).IsFilteredOut = False Then
                    ' The invoice number is used as both the item and the key, so Contains can
                    ' find it by key in Import. A repeated number would throw here.
                    SelectedRecords.Add(grd.Rows(i).Cells("CisloFaktury").Value, grd.Rows(i).Cells("CisloFaktury").Value)
                End If
            Next

            Call Import(SelectedRecords)

            ' The import button is shown again only by Nacist, which runs from the constructor, so
            ' each form instance imports once.
            ImportDone = True

            btn_ImportStart.Visible = False

            'Set focus to he report forms
            Main.Tabs(1).Selected = True

            txtResult.Focus()
            txtResult.SelectionLength = 0
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
        End Try
    End Sub


    ''' <summary>
    ''' Walks invoicesFromWeb in its newest-first order, not the order of the selection. For each
    ''' selected invoice, it checks existence again, creates the document, adds every item,
    ''' recalculates the totals and records the new ID. Each outcome is written to txtResult.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Collection)
        iIDs.Clear()
        Dim iIDDodaciList As Integer = -1
        txtResult.Text = ""

        For Each Invoice As WebRespInvoice In invoicesFromWeb
            If SelectedRecords.Contains(Invoice.CisloFaktury) Then

                txtResult.AppendText("Import dokladu : " & Invoice.CisloFaktury & vbNewLine)


                ' The existence check is repeated here because the grid state may be stale, or a
                ' row may have been ticked with CheckAll.
                If iIDPartner > -1 Then

                    If Not Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList, iIDPartner, Invoice.CisloFaktury) Then

                        txtResult.AppendText("Nalezena vazba na dodavatele : " & NETCore.Partneri.Partner.Nazev(iIDPartner) & vbNewLine)

                        ' Geting the System currency and the Importing currency
                        Dim SystemIDMena As Integer = Core.NETCore.WorldRegions.Currency.Currency.ID
                        Dim IDMena As Integer = CboMena1.SelectedItem.DataValue
                        ' A DataValue of -1 makes the import fall back to the system currency ID.
                        If IDMena = -1 Then
                            IDMena = SystemIDMena
                        End If

                        ' Determining in the partner is from the Czech republic ( It does not use the WR )
                        Dim IsCz As Boolean = IIf(Not NETCore.WorldRegions.Region.Region(NETCore.Partneri.Partner.Country(iIDPartner).IDCountry).IDRegion = NETCore.WorldRegions.Region.Regions.CZ, True, False)

                        iIDDodaciList = NETCore.Doklady.Prijate.Doklad.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, _
                                                                              Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList, _
                                                                              iIDPartner, _
                                                                              NETCore.Partneri.Partner.IDProstrednik(iIDPartner), _
                                                                              CboStredisko.SelectedItem.DataValue, _
                                                                              Invoice.CisloFaktury, _
                                                                              Invoice.Datum, _
                                                                              Now, _
                                                                              Now, _
                                                                              Now, _
                                                                              IsCz, _
                                                                              ChkBezDPH.Checked, _
                                                                              False, _
                                                                              Now.Year, _
                                                                              Now.Month, _
                                                                              IDMena, _
                                                                              nm_Kurz.Value, _
                                                                              nm_KurzDPH.Value)

                        ' A result of -1 or lower is handled as a failed creation, which is
                        ' logged, and no items are written.
                        If iIDDodaciList > -1 Then
                            Dim i As Int32 = 1
                            Dim Mnozstvi As Double = 0
                            Dim CenaZaMJ As Double = 0
                            Dim CenaCelkem As Double = 0

                            ' Both supplier settings are read once per invoice. Brand resolution
                            ' takes priority, so when both are on, the prefix is passed only in
                            ' the brand argument of FindItem.
                            Dim UsePrefix As Boolean = NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(iIDPartner)
                            Dim UseBrand As Boolean = NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(iIDPartner)

                            For Each Item As WebRespInvoiceItem In Invoice.Items
                                UserInterface.MainForm.GetNew.RaiseProgress(Invoice.Items.Count, i, "Probíhá import položky dokladu ...")
                                Mnozstvi = Item.Pocet
                                ' Cislo skupiny
                                Dim CisloSkupina As Integer = -1
                                Dim MinicrossItem As NETCore.Prevodniky.Minicross.MinicrossItem

                                If UseBrand Then
                                    MinicrossItem = NETCore.Prevodniky.Minicross.FindItem(Item.Index, Me.iIDPartner, Item.Prefix, "", False)
                                ElseIf UsePrefix Then
                                    MinicrossItem = NETCore.Prevodniky.Minicross.FindItem(Item.Index, Me.iIDPartner, "", Item.Prefix, False)
                                Else
                                    MinicrossItem = NETCore.Prevodniky.Minicross.FindItem(Item.Index, Me.iIDPartner, "", "", False)
                                End If

                                ' An IDSkupina of -1 is kept as the group and produces the "not
                                ' found in MiniCROSS" note in the log line.
                                CisloSkupina = MinicrossItem.IDSkupina

                                ' Val reads only the leading number and always treats '.' as the
                                ' decimal separator. For example, Cena "10.5" with Pocet "3" gives
                                ' a unit price of 10.5 and a total of 31.5.
                                CenaZaMJ = Val(Item.Cena)
                                CenaCelkem = Val(Item.Cena) * Val(Item.Pocet)

                                ' The surcharge is read for each item. With 10 percent, the unit
                                ' price 10.5 becomes 11.55 and the total becomes 11.55 × 3 =
                                ' 34.65, recomputed from the marked-up unit price.
                                Dim EDIPercentCharge As Double = NETCore.Partneri.Dodavatel.Dodavatel.EDIPercentCharge(Me.iIDPartner)
                                If EDIPercentCharge > 0 Then
                                    CenaZaMJ = CenaZaMJ * (1.0 + (EDIPercentCharge / 100.0))
                                    CenaCelkem = CenaZaMJ * Mnozstvi
                                End If

                                ' A negative quantity forces both prices to be negative. For
                                ' example, a quantity of -2 at 11.55 gives a unit price of -11.55
                                ' and a total of -23.1, whatever the signs in the source data.
                                If Mnozstvi < 0 Then
                                    CenaZaMJ = Math.Abs(CenaZaMJ) * -1
                                    CenaCelkem = Math.Abs(CenaCelkem) * -1
                                End If

                                txtResult.AppendText("Import položky : č. " & i & " " & Item.MotoneNumber & IIf(CisloSkupina = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine)

                                ' The quantity is multiplied and the unit price divided by
                                ' UnitPerPackage, so the line total stays the same. For example, 3
                                ' packages of 4 at 11.55 become 12 units at 2.8875 each.
                                NETCore.Doklady.Prijate.Doklad.CreateItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, _
                                                                               iIDDodaciList, _
                                                                               NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Zbozi, _
                                                                               ChkBezDPH.Checked, _
                                                                               nm_Kurz.Value, _
                                                                               Mnozstvi * MinicrossItem.UnitPerPackage, _
                                                                               CisloSkupina, _
                                                                               Item.Index, _
                                                                               Item.Nazev, _
                                                                               Item.Prefix, _
                                                                               CenaZaMJ / MinicrossItem.UnitPerPackage, _
                                                                               CenaCelkem, _
                                                                               0, _
                                                                               0, _
                                                                               0, _
                                                                               "", _
                                                                               True)
                                i += 1
                            Next

                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                            '-----PREPOCET DOKLAD------
                            NETCore.Doklady.Prijate.Doklad.PrepocetCastek(iIDDodaciList)

                            ' Only documents that were created successfully are recorded. Existing
                            ' or failed invoices add nothing to IDs.
                            iIDs.Add(iIDDodaciList)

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

        NETCore.UserInterface.MainForm.GetNew.RaiseProgress()

    End Sub

#End Region

    ''' <summary>
    ''' The dialog returns OK only after an import has run, so a caller can use that result to
    ''' decide whether to read IDs.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Select Case ImportDone
            Case True
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Case Else
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

        End Select

        Me.Close()
    End Sub

    ''' <summary>
    ''' Counts ticked top-level rows, including rows hidden by a filter, so the button can be
    ''' enabled while the import click finds nothing visible.
    ''' </summary>
    Private Function SelectedImportsCount() As Int32
        Dim i As Int32 = 0
        Dim iCount As Int32 = 0
        For i = 0 To grd.Rows.Count - 1
            If grd.Rows(i).Cells("Selected").Value = True Then
                iCount += 1
            End If
        Next
        Return iCount
    End Function

    Public Function AcceptAllCertifications(ByVal sender As Object, ByVal certification As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
        ' Returns True only when the SSL checks found no policy errors, so only certificates that
        ' pass standard validation are accepted.
        Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
    End Function

    Dim datumOd As Date = #10/3/2012#
    Dim datumDo As Date = #10/9/2012#
    Dim ImportDone As Boolean = False
    Dim GePartsWS As Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoapClient
    ''' <summary>
    ''' Holds one invoice as received from the service. The total stays a string and the date is
    ''' converted with CDate. Items is created in the constructor, so it is never Nothing.
    ''' </summary>
    Public Class WebRespInvoice
        Public Property CisloFaktury() As String
        Public Property CenaCelkem() As String
        Public Property Datum() As Date
        Public Property Exist() As Boolean
        Public Property Items() As List(Of WebRespInvoiceItem)

        Public Sub New(CisloFaktury As String, CenaCelkem As String, Datum As String)
            Me.CisloFaktury = CisloFaktury
            Me.CenaCelkem = CenaCelkem
            Me.Datum = CDate(Datum)

            Me.Items = New List(Of WebRespInvoiceItem)()
        End Sub

        Private Sub AddItem(item As WebRespInvoiceItem)
            Items.Add(item)
        End Sub

        Private Function GetItemsCount(item As WebRespInvoiceItem) As Integer
            Return Items.Count
        End Function

        ''' <summary>
        ''' Returns the first item whose Index matches, or Nothing when no item matches.
        ''' </summary>
        Private Function GetItem(Index As String) As WebRespInvoiceItem
            For Each item As WebRespInvoiceItem In Items
                If item.Index = Index Then
                    Return item
                End If
            Next
            Return Nothing
        End Function

    End Class

    ''' <summary>
    ''' Holds one item line with every value kept as a raw string. Import parses Pocet and Cena with
    ''' Val when it writes the document item.
    ''' </summary>
    Public Class WebRespInvoiceItem
        Public Property Prefix() As String
        Public Property Index() As String
        Public Property MotoneNumber() As String
        Public Property Pocet() As String
        Public Property Cena() As String
        Public Property Nazev() As String
        Private iIDPartner As Integer = -1


        Public Sub New(Prefix As String, Index As String, MotoneNumber As String, Pocet As String, Cena As String, Nazev As String, IDPartner As Integer)
            Me.Prefix = Prefix
            Me.Index = Index
            Me.MotoneNumber = MotoneNumber
            Me.Pocet = Pocet
            Me.Cena = Cena
            Me.Nazev = Nazev
            Me.iIDPartner = IDPartner
        End Sub
    End Class

    Private Sub btnKonfigurace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKonfigurace.Click
        ' Opens the supplier settings. Any changed service configuration is read on the next
        ' btnGetEdiOnline click.
        NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(iIDPartner)
    End Sub


    ''' <summary>
    ''' Changes made while Loaded is False, as during the fill in Nacist, do not reload the exchange
    ''' rate.
    ''' </summary>
    Private Sub CboMena1_ValueChanged(sender As Object, e As EventArgs) Handles CboMena1.ValueChanged
        If Not Loaded Then Exit Sub
        GetKurzy()
    End Sub

End Class
