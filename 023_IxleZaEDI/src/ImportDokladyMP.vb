' Lets the user pull a supplier's received invoices and credit notes from a SOAP web service for a
' date range, review them in a two-level grid and create purchase documents for the checked ones.
' Construction runs Nacist, which fills CboStredisko and CboMena1, sets the exchange rates and the
' ChkBezDPH flag from the partner's region, and creates the SOAP client. btnGetEdiOnline_Click
' reads the partner's service settings into fiks and nr_kontrahenta_motonet, then
' FillInvoicesFromWebService fills invoicesFromWeb and binds it to grd as a DataSet.
' btn_ImportStart_Click passes the checked document numbers to Import, which walks
' invoicesFromWeb, creates each new document with its items, logs to txtResult and records the new
' IDs. Closing returns OK only after an import has run.
Imports System.Xml
Imports System.Net
Imports System.Net.Security
Imports System.Security.Cryptography.X509Certificates
Imports Core.OnlineWSSupplier.Motoprofil
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Partneri
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.Prevodniky
Public Class ImportDokladyMP
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Partner ID from the constructor. Nacist sets up the currency and VAT controls only when it
    ''' is above 0, while Import accepts any value above -1.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    Dim iIDImportType As ImportType = ImportType.UnKnown
    ''' <summary>
    ''' Kept False while CboMena1 is being filled, so CboMena1_ValueChanged does not look up rates
    ''' in the middle of the fill.
    ''' </summary>
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' IDs of the documents created by the last Import run; cleared when that run starts and
    ''' exposed through IDs.
    ''' </summary>
    Dim iIDs As New List(Of Integer)
    ''' <summary>
    ''' Both values come from the Configuration element of the partner's online settings in
    ''' btnGetEdiOnline_Click and are passed to every web-service call. When the settings string is
    ''' empty they keep their earlier values.
    ''' </summary>
    Dim fiks As String
    Dim nr_kontrahenta_motonet As String
    ''' <summary>
    ''' Filled by FillInvoicesFromWebService and read by Import, which works from this list rather
    ''' than from the grid rows. The grid only supplies which document numbers are checked.
    ''' </summary>
    Public invoicesFromWeb As New List(Of WebRespInvoice)
    ''' <summary>
    ''' Overwritten from dtDateFrom and dtDateTo at the start of each fetch.
    ''' </summary>
    Dim datumOd As Date = #10/3/2012#
    Dim datumDo As Date = #10/9/2012#
    ''' <summary>
    ''' Set after an import run; BtnClose_Click turns it into DialogResult OK instead of Cancel.
    ''' </summary>
    Dim ImportDone As Boolean = False
    ''' <summary>
    ''' Created in Nacist from the endpoint configuration named WSMotoKlientSoap, so Nacist must run
    ''' before any fetch.
    ''' </summary>
    Dim MotoprofilWS As WSMotoKlientSoapClient


    Public Sub New(ByVal IDPartner As Integer, ByVal ImportType As ImportType)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        iIDPartner = IDPartner
        iIDImportType = ImportType
        Me.IxlezaCaptionForm1.Description = Partner.Nazev(IDPartner)
        ' Runs last, after iIDPartner is stored, because it reads iIDPartner to set up the
        ' currency and VAT controls.
        Nacist()
    End Sub

    Public ReadOnly Property IDs() As List(Of Integer)
        Get
            ' Returns the iIDs list itself, so a caller holding it sees it cleared when another
            ' import starts.
            IDs = iIDs
        End Get
    End Property

    Private Sub Nacist()
        Try
            ' Preselects the current session's IDStredisko. The value chosen here later picks the
            ' online settings and is passed to every created document.
            Strediska.UI.FillListOfStrediska(Me.CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            Me.btn_ImportStart.Visible = True
            ImportDone = False

            ' The default range ends now and starts seven days earlier. The time of day carries
            ' into the fetch, where only whole days of difference count.
            Me.dtDateTo.Value = Now
            Me.dtDateFrom.Value = Now.AddDays(-7)

            MotoprofilWS = New WSMotoKlientSoapClient("WSMotoKlientSoap")

            ' With no partner, the currency list, rates and ChkBezDPH stay as the designer set
            ' them, but the SOAP client is still created.
            If iIDPartner > 0 Then
                Dim iIDMena As Integer = Partner.IDCurrency(iIDPartner)
                ' Outside region SR the user may toggle ChkBezDPH; inside SR it is forced off and
                ' locked. Both branches fill the currency list the same way.
                If Partner.Region(iIDPartner).IDRegion <> WorldRegions.Region.Regions.SR Then

                    Me.Loaded = False
                    Ciselniky.Ciselnik.FillList(19, CboMena1, 2, iIDMena, True, " ", -1, Core.CoreOld.enums_CntrSortOrder.AToZ)
                    Me.Loaded = True

                    ' Only outside our own country can the user change the "without VAT" flag; VAT
                    ' payers start with it checked.
                    If Partner.PlatceDPH(iIDPartner) Then
                        Me.ChkBezDPH.Checked = True
                        Me.ChkBezDPH.Enabled = True
                    Else
                        Me.ChkBezDPH.Checked = False
                        Me.ChkBezDPH.Enabled = True
                    End If
                    ' Called directly because Loaded was False while the list was filled, so the
                    ' ValueChanged handler skipped the lookup.
                    GetKurzy()
                Else
                    Me.Loaded = False
                    Ciselniky.Ciselnik.FillList(19, CboMena1, 2, iIDMena, True, " ", -1, Core.CoreOld.enums_CntrSortOrder.AToZ)
                    Me.Loaded = True

                    Me.ChkBezDPH.Enabled = False
                    Me.ChkBezDPH.Checked = False
                    GetKurzy()
                End If

            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Also set here so that a failed load still lets later currency changes refresh the
            ' rates.
            Loaded = True
        End Try
    End Sub

    Private Sub GetKurzy()
        Try
            ' Takes the buy rate for the selected currency, and nm_KurzDPH always starts equal to
            ' it. With nothing selected, the SelectedItem access throws and the error handler
            ' reports it.
            Me.nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Purchases_IssuedDocs, CInt(Me.CboMena1.SelectedItem.DataValue), -1).exRateBuy
            Me.nm_KurzDPH.Value = Me.nm_Kurz.Value
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub btnGetEdiOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetEdiOnline.Click
        Try
            ' Settings are looked up per partner and per the centre chosen in CboStredisko, so
            ' changing the centre can change the fiks and nr_kontrahenta_motonet used.
            Dim tmpXML As String = Dodavatel.Dodavatel.OnlineWSConfiguration(iIDPartner, CInt(Me.CboStredisko.SelectedItem.DataValue))
            If tmpXML.Length > 0 Then
                Dim doc = New XmlDocument
                doc.InnerXml = tmpXML
                ' A missing attribute ends the load with the message below.
                fiks = doc.SelectSingleNode("Configuration").Attributes("fiks").Value
                nr_kontrahenta_motonet = doc.SelectSingleNode("Configuration").Attributes("nr_kontrahenta_motonet").Value
            End If
            ' Runs even when no settings were found, using whatever fiks and
            ' nr_kontrahenta_motonet already hold.
            FillInvoicesFromWebService()
        Catch ex As Exception
            ' Errors from the fetch and from building the grid also land here. Any such failure
            ' shows this same message, and grd is not rebound.
            Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo se načíst data. Služba je nedostupná nebo špatně nakonfigurovaná.", MsgBoxStyle.Information, Nothing, "")
        End Try
    End Sub


    ''' <summary>
    ''' Enables the import button only when at least one row is checked. It is called from
    ''' grd_ClickCell.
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

    Private Sub FillInvoicesFromWebService()
        ' The callback is process-wide, so it applies to every later HTTPS request in the
        ' application, not just this client.
        ServicePointManager.ServerCertificateValidationCallback = AddressOf AcceptAllCertifications
        Dim ds As DataSet


        Dim tmpInvoices(100) As String
        Dim tmpInvoiceItems(1000) As String
        invoicesFromWeb.Clear()
        datumOd = dtDateFrom.Value
        datumDo = dtDateTo.Value

        ' Queries each day, counting both ends. From 10:00 on one day to 10:00 seven days later
        ' gives Days = 7, so there are eight calls. Ending at 09:00 instead gives Days = 6, so the
        ' last day is not queried. If From is after To, Days is negative and nothing is fetched.
        For i = 0 To datumDo.Subtract(datumOd).Days
            Dim tmpDate As Date = datumOd.AddDays(i)
            tmpInvoices = MotoprofilWS.ZwrocNumeryFaktur(fiks, nr_kontrahenta_motonet, tmpDate)
            If tmpInvoices.Length <> 0 Then
                For Each tmpInvoice In tmpInvoices
                    ' Progress is counted in days, so every invoice of the same day reports the
                    ' same step.
                    Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(datumDo.Subtract(datumOd).Days + 1, i + 1, "Motoprofil ze dne: " & Format(tmpDate, "dd.MM.yyyy"))
                    ' The entry holds the invoice number in field 0 and the total in field 1. An
                    ' entry without a pipe throws IndexOutOfRangeException, which ends the whole
                    ' fetch.
                    Dim newInvoice As New WebRespInvoice(tmpInvoice.Split("|"c)(0), tmpInvoice.Split("|"c)(1), tmpDate)
                    tmpInvoiceItems = MotoprofilWS.ZwrocPozycjeFaktury(fiks, nr_kontrahenta_motonet, newInvoice.CisloFaktury)
                    If tmpInvoiceItems.Length <> 0 Then
                        For Each tmpInvoiceItem In tmpInvoiceItems
                            ' Item fields 0 to 5 map in order to Prefix, Index, MotoneNumber,
                            ' Pocet, Cena and Nazev, all kept as strings.
                            newInvoice.Items.Add(New WebRespInvoiceItem(tmpInvoiceItem.Split("|"c)(0), tmpInvoiceItem.Split("|"c)(1), tmpInvoiceItem.Split("|"c)(2), tmpInvoiceItem.Split("|"c)(3), tmpInvoiceItem.Split("|"c)(4), tmpInvoiceItem.Split("|"c)(5), iIDPartner))
                        Next
                    End If
                    ' Invoices are added without a duplicate check, unlike the credit notes below.
                    invoicesFromWeb.Add(newInvoice)
                Next
            End If
        Next

        ' A second pass over the same days collects credit notes through ZwrocNumeryFKZ.
        For i = 0 To datumDo.Subtract(datumOd).Days
            Dim tmpDate As Date = datumOd.AddDays(i)
            tmpInvoices = MotoprofilWS.ZwrocNumeryFKZ(fiks, nr_kontrahenta_motonet, tmpDate)
            If tmpInvoices.Length <> 0 Then
                For Each tmpInvoice In tmpInvoices
                    Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(datumDo.Subtract(datumOd).Days + 1, i + 1, "Motoprofil ze dne: " & Format(tmpDate, "dd.MM.yyyy"))
                    ' Credit-note entries use field 1 as the number, field 4 as the total and
                    ' field 0 as the numeric key passed to ZwrocPozycjeFKZ.
                    Dim newInvoice As New WebRespInvoice(tmpInvoice.Split("|"c)(1), tmpInvoice.Split("|"c)(4), tmpDate)
                    tmpInvoiceItems = MotoprofilWS.ZwrocPozycjeFKZ(fiks, nr_kontrahenta_motonet, CInt(tmpInvoice.Split("|"c)(0)))
                    If tmpInvoiceItems.Length <> 0 Then
                        For Each tmpInvoiceItem In tmpInvoiceItems
                            ' Field 2 is compared as a number, so lines with a quantity of zero
                            ' are dropped. A non-numeric field throws.
                            If tmpInvoiceItem.Split("|"c)(2) <> 0 Then
                                ' Credit-note items get no MotoneNumber and no name, and both
                                ' quantity and price are negated: fields 2 and 150 become -2 and
                                ' -150. Import relies on the negative quantity to sign the
                                ' amounts.
                                newInvoice.Items.Add(New WebRespInvoiceItem(tmpInvoiceItem.Split("|"c)(0), tmpInvoiceItem.Split("|"c)(1), "", Core.NETCore.Database.cSysnum(tmpInvoiceItem.Split("|"c)(2)) * -1, Core.NETCore.Database.cSysnum(tmpInvoiceItem.Split("|"c)(3)) * -1, "", iIDPartner))
                            End If
                        Next
                    End If
                    ' Skips a credit note whose number is already in invoicesFromWeb, whether it
                    ' came from an invoice or from an earlier day's credit note.
                    If Not CheckExistDoklad(newInvoice.CisloFaktury) Then
                        invoicesFromWeb.Add(newInvoice)
                    End If
                Next
            End If
            ' The next service call reassigns both arrays, so erasing them only drops the previous
            ' day's data.
            Erase tmpInvoices
            Erase tmpInvoiceItems
        Next

        ' Checks existence against the kind the total implies. A total above zero is checked as a
        ' received invoice; zero or below is checked as a received credit note.
        For Each isnvoice As WebRespInvoice In invoicesFromWeb

            If Core.NETCore.Database.cSysnum(isnvoice.CenaCelkem) > 0 Then
                If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura_prijata, iIDPartner, isnvoice.CisloFaktury) = True Then
                    isnvoice.Exist = True

                Else
                    isnvoice.Exist = False
                End If
            Else
                If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Prijata_dobropisovaci_faktura, iIDPartner, isnvoice.CisloFaktury) = True Then
                    isnvoice.Exist = True

                Else
                    isnvoice.Exist = False
                End If
            End If
        Next


        ' grd_InitializeLayout reads these tables back as bands 0 and 1 by their column names, so
        ' table and column names must stay in step with it.
        ds = New DataSet("data")

        ds.Tables.Add("Inovices")
        ds.Tables.Add("InovicesItems")

        ds.Tables("Inovices").Columns.Add("Selected", System.Type.GetType("System.Boolean"))
        ' Exist is Int32 here because grd_InitializeRow compares it with 1. The child table's
        ' Exist is Boolean and always False.
        ds.Tables("Inovices").Columns.Add("Exist", System.Type.GetType("System.Int32"))
        ds.Tables("Inovices").Columns.Add("CisloFaktury", System.Type.GetType("System.String"))
        ds.Tables("Inovices").Columns.Add("CenaCelkem", System.Type.GetType("System.Decimal"))
        ds.Tables("Inovices").Columns.Add("Datum", System.Type.GetType("System.DateTime"))

        ds.Tables("InovicesItems").Columns.Add("CisloFaktury", System.Type.GetType("System.String"))
        ds.Tables("InovicesItems").Columns.Add("Prefix", System.Type.GetType("System.String"))
        ds.Tables("InovicesItems").Columns.Add("Index", System.Type.GetType("System.String"))
        ds.Tables("InovicesItems").Columns.Add("Motonet", System.Type.GetType("System.String"))
        ds.Tables("InovicesItems").Columns.Add("CenaCelkem", System.Type.GetType("System.Decimal"))
        ds.Tables("InovicesItems").Columns.Add("Nazev", System.Type.GetType("System.String"))
        ds.Tables("InovicesItems").Columns.Add("Exist", System.Type.GetType("System.Boolean"))

        Dim newRow As DataRow
        For Each isnvoice As WebRespInvoice In invoicesFromWeb
            newRow = ds.Tables("Inovices").NewRow

            ' Documents not yet in the system start checked; existing ones start unchecked.
            newRow.Item("Selected") = IIf(isnvoice.Exist = False, True, False)
            newRow.Item("Exist") = IIf(isnvoice.Exist = True, 1, 0)
            newRow.Item("CisloFaktury") = isnvoice.CisloFaktury
            newRow.Item("CenaCelkem") = Core.NETCore.Database.cSysnum(isnvoice.CenaCelkem)
            newRow.Item("Datum") = isnvoice.Datum
            ds.Tables("Inovices").Rows.Add(newRow)

            For Each item As WebRespInvoiceItem In isnvoice.Items
                newRow = ds.Tables("InovicesItems").NewRow
                newRow.Item("CisloFaktury") = isnvoice.CisloFaktury
                newRow.Item("Prefix") = item.Prefix
                newRow.Item("Index") = item.Index
                newRow.Item("Motonet") = item.MotoneNumber
                newRow.Item("CenaCelkem") = Core.NETCore.Database.cSysnum(item.Cena)
                newRow.Item("Nazev") = item.Nazev
                newRow.Item("Exist") = False
                ds.Tables("InovicesItems").Rows.Add(newRow)
            Next
        Next
        ' Adding the relation also adds a unique constraint on the parent CisloFaktury column by
        ' default. Two invoices with the same number make this throw, and the grid is not rebound.
        ds.Relations.Add(ds.Tables("Inovices").Columns("CisloFaktury"), ds.Tables("InovicesItems").Columns("CisloFaktury"))

        Me.grd.DataSource = ds
        ' Called with no arguments once the fetch is done, as at the end of Import.
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()

    End Sub

    ''' <summary>
    ''' Scans invoicesFromWeb for an exact number match. It is used only for credit notes during the
    ''' fetch.
    ''' </summary>
    Private Function CheckExistDoklad(ByVal cislo As String)
        For Each TempSharft As WebRespInvoice In Me.invoicesFromWeb
            If TempSharft.CisloFaktury = cislo Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub grd_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles grd.ClickCell
        ' The Selected column gets checkbox style in grd_InitializeLayout, so a single click on it
        ' flips the value in code. SetTlacitka runs after every cell click.
        If e.Cell.StyleResolved = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox Then
            If e.Cell.Value = False Then
                e.Cell.Value = True
            ElseIf e.Cell.Value = True Then
                e.Cell.Value = False
            End If
        End If
        SetTlacitka()
    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.SingleAutoDrag
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Synchronized
            ' This second assignment replaces ExtendLastColumn set above, so all columns are
            ' resized to fit.
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Band 0 is the Inovices table; band 1 is its InovicesItems children, linked through
            ' the DataSet relation.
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
            Me.grd.DisplayLayout.Bands(1).Columns("Prefix").Header.Caption = "Prefix"
            Me.grd.DisplayLayout.Bands(1).Columns("Index").Header.Caption = "TecDoc cislo"
            Me.grd.DisplayLayout.Bands(1).Columns("Motonet").Header.Caption = "Objednací číslo"
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header.Caption = "Cena položky"
            Me.grd.DisplayLayout.Bands(1).Columns("Nazev").Header.Caption = "Název položky"

            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
        ' Only document rows carry Exist = 1; item rows hold False and are left unchanged.
        ' Existing documents are greyed and struck through, except their number, and made
        ' read-only.
        If e.Row.Cells("Exist").Value = 1 Then
            e.Row.Cells("CisloFaktury").Appearance.ForeColor = System.Drawing.Color.DimGray
            e.Row.Cells("CisloFaktury").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            e.Row.CellAppearance.ForeColor = System.Drawing.Color.DimGray
            ' NoEdit does not stop the toolbar's CheckAll from checking these rows. Import checks
            ' existence again and logs such documents instead of creating them twice.
            e.Row.Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

        End If
    End Sub

    ''' <summary>
    ''' Keys must match the tool keys set in the designer. Rows covers only top-level document rows,
    ''' and selected item rows, which have no Selected cell, are passed over.
    ''' These buttons do not update the import button's enabled state.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "CheckAll"
                For i As Integer = 0 To Me.grd.Rows.Count - 1
                    Me.grd.Rows.Item(i).Cells("Selected").Value = True
                Next
            Case "UnCheckAll"
                For i As Integer = 0 To Me.grd.Rows.Count - 1
                    Me.grd.Rows.Item(i).Cells("Selected").Value = False
                Next
            Case "CheckSelected"
                For i As Integer = 0 To Me.grd.Selected.Rows.Count - 1
                    If Me.grd.Selected.Rows.Item(i).Band.Index = 0 Then Me.grd.Selected.Rows.Item(i).Cells("Selected").Value = True
                Next
            Case "UnCheckSelected"
                For i As Integer = 0 To Me.grd.Selected.Rows.Count - 1
                    If Me.grd.Selected.Rows.Item(i).Band.Index = 0 Then Me.grd.Selected.Rows.Item(i).Cells("Selected").Value = False
                Next
        End Select
    End Sub

    Private Sub btn_ImportStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportStart.Click

        Try
            ' A VB Collection keyed by document number. Its keys are case-insensitive, and a
            ' repeated key throws on Add, so the import does not run.
            Dim [imports] As New Collection

            Dim i As Integer = 0
            For i = 0 To Me.grd.Rows.Count - 1
                ' Rows hidden by a grid filter are left out even when they are checked.
                If Me.grd.Rows(i).Cells("Selected").Value = True And Me.grd.Rows(i).IsFilteredOut = False Then
                    [imports].Add(Me.grd.Rows(i).Cells("CisloFaktury").Value, CStr(Me.grd.Rows(i).Cells("CisloFaktury").Value))
                End If
            Next
            Me.Import([imports])

            ' Set once Import returns, however many documents were created, so closing now returns
            ' OK.
            ImportDone = True
            Me.btn_ImportStart.Visible = False
            ' Tab 1 holds txtResult with the log written by Import.
            Me.Main.Tabs(1).Selected = True
            Me.txtResult.Focus()
            Me.txtResult.SelectionLength = 0

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Creates documents in invoicesFromWeb order: invoices day by day, then credit notes. Each
    ''' document and item is logged to txtResult.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Microsoft.VisualBasic.Collection)

        iIDs.Clear()
        Dim newIDDoklad As Integer = -1

        Me.txtResult.Text = ""

        Dim tmpIDDoklad As Core.NETCore.Doklady.Vydane.Enums.Druhy
        For Each Record As WebRespInvoice In invoicesFromWeb

            ' Matches against the keys added in btn_ImportStart_Click.
            If SelectedRecords.Contains(Record.CisloFaktury) Then


                ' A total above zero gives a received invoice; zero or below gives a received
                ' credit note, the same split as the Exist check in FillInvoicesFromWebService.
                If Core.NETCore.Database.cSysnum(Record.CenaCelkem) > 0 Then
                    tmpIDDoklad = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura_prijata
                Else
                    tmpIDDoklad = Core.NETCore.Doklady.Vydane.Enums.Druhy.Prijata_dobropisovaci_faktura
                End If

                Me.txtResult.AppendText("Import dokladu : " & Record.CisloFaktury & Chr(13) & Chr(10))
                If iIDPartner > -1 Then
                    ' Existence is checked again because rows can be checked after the grid was
                    ' filled. A total of exactly zero fits neither side, so such a document is
                    ' logged as already existing and nothing is created.
                    If (Core.NETCore.Database.cSysnum(Record.CenaCelkem) > 0 And Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura_prijata, iIDPartner, Record.CisloFaktury) = False _
                    Or Core.NETCore.Database.cSysnum(Record.CenaCelkem) < 0 And Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Prijata_dobropisovaci_faktura, iIDPartner, Record.CisloFaktury) = False) Then
                        Me.txtResult.AppendText("Nalezena vazba na dodavatele : " & Partner.Nazev(iIDPartner) & Chr(13) & Chr(10))
                        ' A combo value of -1 keeps the Currency.ID default.
                        Dim iIDMena As Integer = Core.NETCore.WorldRegions.Currency.Currency.ID
                        If CInt(Me.CboMena1.SelectedItem.DataValue) <> -1 Then iIDMena = CInt(Me.CboMena1.SelectedItem.DataValue)
                        ' Any region other than our own is created as a foreign-currency document.
                        Dim JeMena As Boolean = CBool(IIf(WorldRegions.Region.Region(Partner.Country(iIDPartner).IDCountry).IDRegion = WorldRegions.Region.Regions.SR, False, True))


                        ' The without-VAT flag and both rates come from the form controls at
                        ' import time, so they apply to every document in the run. The year and
                        ' month are taken from today.
                        newIDDoklad = Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, _
                                                    tmpIDDoklad, _
                                                    iIDPartner, _
                                                    Partner.IDProstrednik(iIDPartner), _
                                                    CInt(Me.CboStredisko.SelectedItem.DataValue), _
                                                    Record.CisloFaktury, _
                                                    Record.Datum, _
                                                    Now, _
                                                    Now, _
                                                    Now, _
                                                    JeMena, _
                                                    Me.ChkBezDPH.Checked, _
                                                    False, _
                                                    Now.Year, _
                                                    Now.Month, _
                                                    iIDMena, _
                                                    Me.nm_Kurz.Value, _
                                                    Me.nm_KurzDPH.Value)


                        ' Create reports failure with -1; the document is then logged and skipped.
                        If newIDDoklad > -1 Then
                            Try
                                ' The variable symbol gets the digits of the document number. Any
                                ' failure here is ignored so the items are still imported.
                                Doklad.VariableSymbol(newIDDoklad) = Core.Utils.UtilsString.ExtractNumbers(Record.CisloFaktury, False)
                            Catch ex As Exception

                            End Try
                            ' i counts items from 1 for the progress bar and the log, and restarts
                            ' for each document.
                            Dim i As Integer = 1
                            Dim tmpDPH As Double = 0
                            Dim tmpCenaJednotkova As Double = 0
                            Dim tmpCenaCelkem As Double = 0

                            ' Both flags are read once per document. When both are set, brand
                            ' resolution wins.
                            Dim vracet As Boolean = Dodavatel.Dodavatel.UsePrefixResolution(iIDPartner)
                            Dim vracetbrand As Boolean = Dodavatel.Dodavatel.UseBrandResolution(iIDPartner)

                            For Each recordItem As WebRespInvoiceItem In Record.Items
                                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Record.Items.Count, i, "Probíhá import položky dokladu ...")
                                ' tmpDPH holds the item's quantity.
                                tmpDPH = CType(recordItem.Pocet, Double)
                                Dim IDZbozi As Integer = -1
                                Dim itemRes As Minicross.MinicrossItem

                                If vracetbrand = True Then
                                    ' The prefix goes into a different FindItem argument depending
                                    ' on which resolution the supplier uses.
                                    itemRes = Minicross.FindItem(recordItem.Index, iIDPartner, recordItem.Prefix, "", False)
                                ElseIf vracet = True Then
                                    itemRes = Minicross.FindItem(recordItem.Index, iIDPartner, "", recordItem.Prefix, False)
                                Else
                                    itemRes = Minicross.FindItem(recordItem.Index, iIDPartner, "", "", False)
                                End If

                                ' An IDSkupina of -1 means no match. The item is still created,
                                ' and its log line notes the missing match.
                                IDZbozi = itemRes.IDSkupina
                                tmpCenaJednotkova = Core.NETCore.Database.cSysnum(recordItem.Cena)
                                ' Without a charge, the total is price times quantity: 100 x 3 =
                                ' 300.
                                tmpCenaCelkem = Core.NETCore.Database.cSysnum(recordItem.Cena) * Val(recordItem.Pocet)

                                Dim PercentCharge As Double = Dodavatel.Dodavatel.EDIPercentCharge(iIDPartner)
                                ' A positive charge raises the unit price and recomputes the
                                ' total: 100 with 10 percent gives 110, and 110 x 3 gives 330.
                                If PercentCharge > 0 Then
                                    tmpCenaJednotkova = tmpCenaJednotkova * (1 + (PercentCharge / 100))
                                    tmpCenaCelkem = tmpCenaJednotkova * tmpDPH

                                End If

                                ' Forces both amounts negative when the quantity is negative. For
                                ' a credit line with quantity -2 and price -150, the total is -150
                                ' x -2 = 300, which becomes -300 here.
                                If tmpDPH < 0 Then
                                    tmpCenaJednotkova = Math.Abs(tmpCenaJednotkova) * -1
                                    tmpCenaCelkem = Math.Abs(tmpCenaCelkem) * -1
                                End If

                                Me.txtResult.AppendText(("Import položky : č. " & CStr(i)) & " " & recordItem.MotoneNumber & IIf(IDZbozi = -1, " Položka nenalezena v převodníku MiniCROSS", "") & Chr(13) & Chr(10))
                                ' Quantity is multiplied by UnitPerPackage and the unit price is
                                ' divided by it, so the line total stays. For 2 packs of 10 at 50,
                                ' the quantity is 20 and the unit price is 5.
                                Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, _
                                                newIDDoklad, _
                                                Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.MnozstvoveZmeny_CenaPoJednotkach, _
                                                Me.ChkBezDPH.Checked, _
                                                Me.nm_Kurz.Value, _
                                                tmpDPH * itemRes.UnitPerPackage, _
                                                IDZbozi, _
                                                recordItem.Index, _
                                                recordItem.Nazev, _
                                                recordItem.Prefix, _
                                                tmpCenaJednotkova / itemRes.UnitPerPackage, _
                                                tmpCenaCelkem, _
                                                0, _
                                                0, _
                                                0, _
                                                "", _
                                                True)
                                i += 1
                            Next

                            Me.txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & Chr(13) & Chr(10))
                            ' Runs once per document, after all its items are created and before
                            ' its ID is recorded.
                            Doklad.PrepocetCastek(newIDDoklad)
                            ' Only documents that were actually created are added to iIDs.
                            iIDs.Add(newIDDoklad)
                        Else
                            Me.txtResult.AppendText("Nepodařilo se vytvořit nový doklad v systému!" & Chr(13) & Chr(10))
                            Me.txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & Chr(13) & Chr(10))

                        End If
                    Else
                        Me.txtResult.AppendText("Doklad již v systému existuje" & Chr(13) & Chr(10))
                        Me.txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & Chr(13) & Chr(10))

                    End If
                Else
                    ' Reached when iIDPartner is -1 or lower. Every checked document is then
                    ' logged and skipped.
                    Me.txtResult.AppendText("Nenalezena vazba na dodavatele ( Dle IČO se nepodařilo najít adresní kartu ) Doklad nebude importován" & Chr(13) & Chr(10))
                    Me.txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & Chr(13) & Chr(10))
                End If
            End If
        Next

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' The caller sees OK only if btn_ImportStart_Click completed, even when no document was
        ' created.
        Select Case ImportDone
            Case False
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Case True
                Me.DialogResult = Windows.Forms.DialogResult.OK
        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' Counts checked band-0 rows, including rows hidden by a filter, whereas btn_ImportStart_Click
    ''' skips filtered rows.
    ''' </summary>
    Private Function SelectedImportsCount() As Integer
        Dim count As Integer = 0
        For i As Integer = 0 To Me.grd.Rows.Count - 1
            If Me.grd.Rows(i).Cells("Selected").Value = True Then
                count += 1
            End If
        Next
        Return count
    End Function

    ''' <summary>
    ''' Accepts a server certificate only when there are no SSL policy errors.
    ''' </summary>
    Public Function AcceptAllCertifications(ByVal sender As Object, ByVal certification As X509Certificate, ByVal chain As X509Chain, ByVal sslPolicyErrors As SslPolicyErrors) As Boolean
        Return sslPolicyErrors = SslPolicyErrors.None
    End Function


    Private Sub btnKonfigurace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKonfigurace.Click
        ' Opens the supplier settings for iIDPartner.
        Partner.GetNew.ShowSetting_Supplier(iIDPartner)
    End Sub


#Region " WebService_Classes "
    ''' <summary>
    ''' Incomming has the same value as Invoices, so the two compare equal.
    ''' </summary>
    Public Enum ImportType
        UnKnown = 0
        Invoices = 1
        DeliveryNote = 2
        ' Jak ho jmenuji seznamy prijatych dokladu (009).
        Incomming = Invoices
    End Enum

    ''' <summary>
    ''' One document as received from the service. The total stays a string and is converted with
    ''' cSysnum wherever it is compared or shown.
    ''' </summary>
    Public Class WebRespInvoice
        Public Property CisloFaktury As String
        Public Property CenaCelkem As String
        Public Property Datum As Date
        Public Property Exist As Boolean
        Public Property Items As ArrayList

        ''' <summary>
        ''' Callers pass a Date, which becomes a String for this parameter and is converted back by
        ''' CType.
        ''' </summary>
        Public Sub New(ByVal CisloFaktury As String, ByVal CenaCelkem As String, ByVal Datum As String)
            Me.CisloFaktury = CisloFaktury
            Me.CenaCelkem = CenaCelkem
            Me.Datum = CType(Datum, Date)
            Me.Items = New ArrayList
        End Sub

        Private Sub AddItem(ByVal item As WebRespInvoiceItem)
            Items.Add(item)
        End Sub
        Private Function GetItemsCount(ByVal item As WebRespInvoiceItem) As Integer
            Return Items.Count
        End Function

        ''' <summary>
        ''' Returns the first item with a matching Index, or Nothing when none matches.
        ''' </summary>
        Private Function GetItem(ByVal Index As String) As WebRespInvoiceItem
            For Each inItem As WebRespInvoiceItem In Items
                If inItem.Index = Index Then
                    Return inItem
                End If
            Next
        End Function
    End Class

    ''' <summary>
    ''' Values stay as received strings. Import converts Pocet with CType and Val, and Cena with
    ''' cSysnum.
    ''' </summary>
    Public Class WebRespInvoiceItem
        Public Property Prefix As String
        Public Property Index As String
        Public Property MotoneNumber As String
        Public Property Pocet As String
        Public Property Cena As String
        Public Property Nazev As String
        Dim iIDPartner As Integer = -1

        Public Sub New(ByVal Prefix As String, ByVal Index As String, ByVal MotoneNumber As String, ByVal Pocet As String, ByVal Cena As String, ByVal Nazev As String, ByVal IDPartner As Integer)
            Me.Prefix = Prefix
            Me.Index = Index
            Me.MotoneNumber = MotoneNumber
            Me.Pocet = Pocet
            Me.Cena = Cena
            Me.Nazev = Nazev
            iIDPartner = IDPartner

        End Sub

    End Class
#End Region


    ''' <summary>
    ''' Refreshes both rates when the user picks another currency. The refresh is skipped while
    ''' Nacist fills the list.
    ''' </summary>
    Private Sub CboMena1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMena1.ValueChanged
        If Loaded = False Then Exit Sub
        GetKurzy()
    End Sub

End Class
