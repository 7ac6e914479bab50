' Imports an invoice text file from a supplier and books it as a received invoice for the partner
' passed to the constructor. The constructor fills the cost-centre list, the currency list and the
' exchange rates. Picking a file parses it into InvoicesFromFile and binds a two-band grid:
' invoice headers with their item lines beneath. The start button sends the ticked invoice numbers
' to Import, which creates a document and its items for each one not already on record, logs the
' progress to txtResult and gathers the new document IDs. Closing returns OK only after an import
' has run, so a caller can then read IDs.
Imports Infragistics.Win
Imports Core
Imports Core.NETCore
Imports Ixleza.Controls
Imports System.Text
Imports System.IO

Public Class ImportSelbenix
    Inherits IForm
    Private iIDPartner As Integer = -1
    Private Loaded As Boolean = False
    Private ImportDone As Boolean = False
    ''' <summary>
    ''' IDs of the documents created by the most recent Import call; it is cleared at the start of
    ''' each import.
    ''' </summary>
    Private iIDs As New List(Of Integer)

    Public ReadOnly Property IDs() As List(Of Integer)
        Get
            ' Hands out the internal list itself, so the caller sees any later changes to it.
            Return iIDs
        End Get
    End Property

    Public Sub New(ByVal IDPartner As Integer)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidat libovolná inicializace po volání InitializeComponent().
        iIDPartner = IDPartner
        ' Runs once, inside the constructor, so the combos and rates are ready before the form is
        ' shown.
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            ' Fills the cost-centre combo and preselects the current session's cost centre; Import
            ' later takes its value from CboStredisko.SelectedItem.
            Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            btn_ImportStart.Visible = True
            ImportDone = False

            ' With no partner (a value of 0 or below), the currency list, VAT checkbox and rates
            ' are left unset.
            If iIDPartner > 0 Then
                Dim DodIDMena As Integer = Core.NETCore.Partneri.Partner.IDCurrency(iIDPartner)

                If Core.NETCore.Partneri.Partner.Region(iIDPartner).IDRegion = WorldRegions.Region.Regions.CZ Then
                    ' Loaded stays False while the list fills, so CboMena1_ValueChanged does not
                    ' fetch rates for every intermediate selection; GetKurzy is called once
                    ' afterwards.
                    Loaded = False
                    NETCore.Ciselniky.Ciselnik.FillList(19, Me.CboMena1, 2, DodIDMena, True, " ")
                    Loaded = True
                    ' A partner in the CZ region always books with VAT: the checkbox is cleared
                    ' and locked.
                    ChkBezDPH.Enabled = False
                    ChkBezDPH.Checked = False
                    GetKurzy()

                Else
                    Loaded = False
                    NETCore.Ciselniky.Ciselnik.FillList(19, Me.CboMena1, 2, DodIDMena, True, " ")
                    Loaded = True
                    ' Outside CZ the user may toggle the checkbox; it starts ticked only when the
                    ' partner is flagged as a VAT payer.
                    If Core.NETCore.Partneri.Partner.PlatceDPH(iIDPartner) = True Then
                        ChkBezDPH.Checked = True
                        ChkBezDPH.Enabled = True

                    Else
                        ChkBezDPH.Checked = False
                        ChkBezDPH.Enabled = True

                    End If

                    GetKurzy()

                End If

            End If

        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            ' Set here as well, so a failed fill does not leave the currency combo's change
            ' handler turned off for good.
            Loaded = True
        End Try

    End Sub

    Private Sub GetKurzy()
        Try
            ' Takes the daily buy rate for the currency chosen in CboMena1; if nothing is
            ' selected, the error goes to the shared handler and the rate fields stay as they
            ' were.
            nm_Kurz.Value = Core.[Shared].WorldRegions.ExchangeRates.GetExchnageRate2(Core.[Shared].WorldRegions.ExchangeRates.UsingTypes.Daily, CType(CboMena1.SelectedItem.DataValue, Integer), -1).exRateBuy
            ' The VAT rate starts out equal to the document rate; both go separately to
            ' Doklad.Create.
            nm_KurzDPH.Value = nm_Kurz.Value

        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    Private Sub SetTlacitka()
        Try
            ' Enables the start button only when at least one grid row is ticked, as counted by
            ' SelectedImportsCount.
            If SelectedImportsCount() > 0 Then
                btn_ImportStart.Enabled = True
            Else
                btn_ImportStart.Enabled = False
            End If

        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Function SelectedImportsCount() As Integer
        Dim i As Integer = 0
        Dim pocet As Integer = 0

        ' grd.Rows holds the top-level invoice rows only, so item rows are not counted.
        For i = 0 To grd.Rows.Count - 1

            If grd.Rows(i).Cells("Selected").Value = True Then
                pocet += 1
            End If

        Next i
        Return pocet
    End Function

    'Set file TXT
    Private Sub FillDeliveryNotesFromFile()
        Dim DeliveryNumberExist As Boolean = False
        ' Each load replaces the earlier one; Import walks this list to find the ticked invoices.
        InvoicesFromFile.Clear()
        Dim temp As String()
        Dim faktura As ImportSelbenix.Faktura

        Dim iIDStredisko As Integer = 0
        Dim cislodokumentu As String
        Dim filename As String = (TxtFilePath.Text)

        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(100, 25, "Načítání hlaviček faktur: ")
        ' Encoding.Default reads the file in the system's ANSI code page.
        Using parser As New Microsoft.VisualBasic.FileIO.TextFieldParser(filename, System.Text.Encoding.Default)
        With parser
            .TextFieldType = FileIO.FieldType.Delimited
            .Delimiters = New String() {";"}
            ' The first two lines are skipped unparsed; the third gives the document number in
            ' field index 2, so every file yields exactly one invoice.
            .ReadLine() 'HLAVICKA
            .ReadLine() 'HLAVICKA OD ZAKAZNIKA
            temp = .ReadFields() 'HLAVICKA ZAKAZNIKA
            cislodokumentu = Trim(temp(2)) 'Císlo dodaciho listu

            ' The date is the moment of loading, not a date taken from the file.
            faktura = New ImportSelbenix.Faktura(-1, cislodokumentu, 0, Now())
            While Not .EndOfData
                Try
                    temp = .ReadFields()
                    ' Only rows whose first field is "L" become items; all other rows are ignored.
                    If temp(0) = "L" Then
                        ' Fields 1 and 2 give code and name; field 5 (dot turned into comma for
                        ' parsing) and field 3 go in as the fourth and fifth constructor
                        ' arguments, which fill Qty and Price.
                        faktura.Items.Add(New ImportSelbenix.PolozkaFaktury(-1, Trim(temp(1)), Trim(temp(2)), CDbl((Trim(temp(5))).Replace(".", ",")), Trim(temp(3)), ""))
                        ' The running total adds field 5 × field 3 per line, e.g. "2.5" and 4 add
                        ' 10; CenaCelkem is a String, so the sum is converted back to text after
                        ' each addition.
                        faktura.CenaCelkem += CDbl((Trim(temp(5))).Replace(".", ",")) * Trim(temp(3))
                    End If
                Catch ex As FileIO.MalformedLineException
                    ' A malformed line shows a message and is skipped, and parsing goes on with
                    ' the next line.
                    Ixleza.Controls.UI.MsgboxTranslated("Chyba nacitani txt souboru ")
                End Try

            End While

            InvoicesFromFile.Add(faktura)
            ' Exist is set after the Add, which still works because the list holds the same
            ' object; an invoice number already recorded for this partner marks the invoice as
            ' existing.
            If Doklady.Prijate.Doklad.Exist(Doklady.Vydane.Enums.Druhy.PrijataFaktura, iIDPartner, faktura.CisloFaktury) = True Then
                faktura.Exist = True
            Else
                faktura.Exist = False
            End If

        End With
        End Using

        Dim ds As New DataSet("data")

        ds.Tables.Add("Faktury")
        ds.Tables.Add("FakturyItems")


        ds.Tables("Faktury").Columns.Add("Selected", Type.GetType("System.Boolean"))
        ' Exist is stored as 1/0 because grd_InitializeRow compares the cell against 1.
        ds.Tables("Faktury").Columns.Add("Exist", Type.GetType("System.Int32"))
        ds.Tables("Faktury").Columns.Add("CisloFaktury", Type.GetType("System.String"))
        ds.Tables("Faktury").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        ds.Tables("Faktury").Columns.Add("Datum", Type.GetType("System.DateTime"))

        ds.Tables("FakturyItems").Columns.Add("CisloFaktury", Type.GetType("System.String"))
        ds.Tables("FakturyItems").Columns.Add("Kod", Type.GetType("System.String"))
        ds.Tables("FakturyItems").Columns.Add("Nazev", Type.GetType("System.String"))
        ds.Tables("FakturyItems").Columns.Add("PocetKusu", Type.GetType("System.String"))
        ds.Tables("FakturyItems").Columns.Add("CenaMJ", Type.GetType("System.Decimal"))
        ds.Tables("FakturyItems").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        ds.Tables("FakturyItems").Columns.Add("Mena", Type.GetType("System.String"))
        ds.Tables("FakturyItems").Columns.Add("Exist", Type.GetType("System.Boolean"))


        Dim dtrow As DataRow

        dtrow = ds.Tables("Faktury").NewRow
        ' New invoices start out ticked; invoices already on record start unticked.
        dtrow("Selected") = IIf(faktura.Exist = False, True, False)
        dtrow("Exist") = IIf(faktura.Exist = True, 1, 0)
        dtrow("CisloFaktury") = faktura.CisloFaktury
        dtrow("CenaCelkem") = Database.cSysnum(faktura.CenaCelkem)
        dtrow("Datum") = faktura.Datum

        ds.Tables("Faktury").Rows.Add(dtrow)

        For Each polozka As PolozkaFaktury In faktura.Items

            dtrow = ds.Tables("FakturyItems").NewRow
            dtrow("CisloFaktury") = faktura.CisloFaktury
            dtrow("Kod") = polozka.Code
            dtrow("Nazev") = polozka.Name
            dtrow("PocetKusu") = polozka.Qty
            dtrow("CenaMJ") = Database.cSysnum(polozka.Price)
            dtrow("CenaCelkem") = Database.cSysnum(polozka.Price * polozka.Qty)
            dtrow("Mena") = polozka.Currency
            ' Item rows carry Exist and CisloFaktury too, so grd_InitializeRow can read those
            ' cells on child rows; False never equals 1, so items are never greyed.
            dtrow("Exist") = False
            ds.Tables("FakturyItems").Rows.Add(dtrow)
        Next polozka

        ' The relation links items to their invoice by number and makes the grid show them as band
        ' 1; by default it also adds a uniqueness constraint on the parent numbers, which the
        ' single header row satisfies.
        ds.Relations.Add(ds.Tables("Faktury").Columns("CisloFaktury"), ds.Tables("FakturyItems").Columns("CisloFaktury"))

        ' Binding fires grd_InitializeLayout, which relies on both bands and the column names
        ' defined above.
        grd.DataSource = ds
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(100, 100, "Faktury načteny.")

    End Sub
    Private Sub btnGetEdiOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetEdiOnline.Click

        Dim dlg As New OpenFileDialog()
        dlg.InitialDirectory = "c:\"
        dlg.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        ' Index 2 preselects the "All files" filter.
        dlg.FilterIndex = 2
        dlg.RestoreDirectory = True

        If dlg.ShowDialog() = DialogResult.OK Then
            TxtFilePath.Text = dlg.FileName
        End If
        ' When the dialog is cancelled but a path was already entered, that earlier file is loaded
        ' again.
        If TxtFilePath.Text.Length > 0 Then

            FillDeliveryNotesFromFile()
        End If
    End Sub




    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try

            ' Extended row selection lets several rows be highlighted; the import reads the
            ' Selected checkbox column, not the highlight.
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

            ' set some values on the band layout 
            e.Layout.Bands(0).ColHeaderLines = 2
            ' Bands(1) exists only because of the relation added when the file was loaded.
            e.Layout.Bands(1).ColHeaderLines = 2
            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Synchronized
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Set a boolean column to have a checkbox style
            grd.DisplayLayout.Bands(0).Columns("Selected").Style = UltraWinGrid.ColumnStyle.CheckBox

            ' The checkbox stays editable even though other cells may be read-only.
            grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit

            grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50
            ' Exist only drives the greying in grd_InitializeRow and is not shown.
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

        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
        ' Invoices already on record are greyed and disabled, so they cannot be re-ticked; they
        ' already start unticked.
        If e.Row.Cells("Exist").Value = 1 Then

            e.Row.Cells("CisloFaktury").Appearance.ForeColor = Color.DimGray
            e.Row.Cells("CisloFaktury").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
            e.Row.CellAppearance.ForeColor = Color.DimGray
            e.Row.Activation = UltraWinGrid.Activation.Disabled
        End If


    End Sub

    ''' <summary>
    ''' One parsed invoice: its number, a text total, a date and an ArrayList of PolozkaFaktury
    ''' lines.
    ''' </summary>
    Public Class Faktura
        Public Property IdFaktury As String
        Public Property CisloFaktury As String
        Public Property CenaCelkem As String
        Public Property Datum As Date
        Public Property Exist As Boolean
        Public Property Items As ArrayList

        Public Sub New(ByVal IdFaktury As String, ByVal CisloFaktury As String, ByVal CenaCelkem As String, ByVal Datum As String)
            Me.IdFaktury = IdFaktury
            Me.CisloFaktury = CisloFaktury
            Me.CenaCelkem = CenaCelkem
            ' The date arrives as a string and is converted with the current culture.
            Me.Datum = CType(Datum, Date)
            Me.Items = New ArrayList
        End Sub

        Private Sub AddItem(ByVal item As ImportSelbenix.PolozkaFaktury)
            Me.Items.Add(item)
        End Sub

        Private Function GetItemsCount(ByVal item As ImportSelbenix.PolozkaFaktury) As Integer
            Return Me.Items.Count
        End Function
    End Class

    ''' <summary>
    ''' One invoice line as parsed from the file; Import reads Code, Name, Qty and Price.
    ''' </summary>
    Public Class PolozkaFaktury
        Public Property Code As String
        Public Property Name As String
        Public Property Qty As Double
        Public Property Price As Double
        Public Property Currency As String
        Private iIDPartner As Integer = -1

        Public Sub New(ByVal Id As Integer, ByVal Code As String, ByVal Name As String, ByVal Qty As Double, ByVal Price As Double, ByVal Currency As String)
            Me.Code = Code
            Me.Name = Name
            Me.Qty = Qty
            Me.Price = Price
            Me.Currency = Currency
        End Sub

    End Class

    ''' <summary>
    ''' Filled by FillDeliveryNotesFromFile and read by Import; the grid only shows a copy of this
    ''' data.
    ''' </summary>
    Public InvoicesFromFile As New List(Of ImportSelbenix.Faktura)

    Private Sub CboMena1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMena1.ValueChanged
        ' Ignores changes made while Nacist is still filling the list.
        If Loaded = False Then Return
        GetKurzy()

    End Sub

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' OK tells the caller that an import ran and IDs may hold new documents; otherwise the
        ' result is Cancel.
        Select Case ImportDone
            Case False
                DialogResult = Windows.Forms.DialogResult.Cancel

            Case True
                DialogResult = Windows.Forms.DialogResult.OK
        End Select

        Me.Close()
    End Sub

    Private Sub btn_ImportStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportStart.Click
        Try
            Dim col As New Collection

            'Colecetion of double : primari klick in grd:
            Dim i As Integer = 0

            For i = 0 To grd.Rows.Count - 1

                ' Rows hidden by a grid filter are left out even if ticked.
                If grd.Rows(i).Cells("Selected").Value = True And grd.Rows(i).IsFilteredOut = False Then

                    ' The invoice number is both item and key, so Import can test membership with
                    ' Contains; a repeated key would raise an error and reach the handler before
                    ' anything is imported.
                    col.Add(grd.Rows(i).Cells("CisloFaktury").Value, CType(grd.Rows(i).Cells("CisloFaktury").Value, String))

                End If

            Next

            Import(col)

            ImportDone = True

            ' Hiding the button stops the same file from being imported twice within one dialog.
            btn_ImportStart.Visible = False

            ' Switches to the result tab so the import log in txtResult is visible.
            Main.Tabs(1).Selected = True
            txtResult.Focus()
            txtResult.SelectionLength = 0
        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
        End Try
    End Sub

    Private Sub Import(ByVal SelectedRecords As Collection)
        iIDs.Clear()


        Dim iIDdokladu As Integer = -1

        txtResult.Text = ""


        For Each objorder As Faktura In InvoicesFromFile


            ' Only invoices whose numbers were ticked are processed; the rest are passed over
            ' silently.
            If SelectedRecords.Contains(objorder.CisloFaktury) Then

                txtResult.AppendText("Import dokladu : " & objorder.CisloFaktury & vbCrLf)


                ' Note that 0 passes this test, although Nacist only sets up currency and rates
                ' for IDs above 0.
                If iIDPartner > -1 Then
                    ' Existence is checked again at import time, so a document recorded after the
                    ' file was loaded is reported, not duplicated.
                    If Doklady.Prijate.Doklad.Exist(Doklady.Vydane.Enums.Druhy.PrijataFaktura, iIDPartner, objorder.CisloFaktury) = False Then
                        txtResult.AppendText("Nalezena vazba na dodavatele : " & Core.NETCore.Partneri.Partner.Nazev(iIDPartner) & vbCrLf)

                        Dim IDMenaPartner As Integer = WorldRegions.Currency.Currency.ID

                        Dim IDMenaDokladu As Integer = CInt(CboMena1.SelectedItem.DataValue)
                        ' A selected currency value of -1 falls back to IDMenaPartner.
                        If IDMenaDokladu = -1 Then IDMenaDokladu = IDMenaPartner ' přesměrování pro eura a ruské rubly

                        ' Reverse charge applies whenever the region of the partner's country is
                        ' not CZ.
                        Dim ReversedCharge As Boolean = IIf(WorldRegions.Region.Region(Core.NETCore.Partneri.Partner.Country(iIDPartner).IDCountry).IDRegion <> WorldRegions.Region.Regions.CZ, True, False)

                        ' Posting dates and accounting period come from the current time; the
                        ' document date is the invoice date set at load time, and the currency and
                        ' both rates come from the form.
                        iIDdokladu = Doklady.Prijate.Doklad.Create(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Doklady.Vydane.Enums.Druhy.PrijataFaktura, iIDPartner, Core.NETCore.Partneri.Partner.IDProstrednik(iIDPartner), CboStredisko.SelectedItem.DataValue, objorder.CisloFaktury, objorder.Datum, Now, Now, Now, ReversedCharge, ChkBezDPH.Checked, False, Now.Year, Now.Month, IDMenaDokladu, nm_Kurz.Value, nm_KurzDPH.Value)
                        ' A result of -1 means the document was not created; it is logged and no
                        ' items are written.
                        If iIDdokladu > -1 Then

                            Dim iorder As Integer = 1
                            Dim cena As Double = 0
                            Dim cenaSDPHKurz As Double = 0
                            Dim cenaSdph As Double = 0

                            ' Both flags are read once per document, not once per item.
                            Dim Prefix As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(iIDPartner)
                            Dim Brand As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(iIDPartner)
                            For Each Polozka As PolozkaFaktury In objorder.Items

                                ' Progress runs from 1 to the item count, e.g. 1/3, 2/3, 3/3 for
                                ' three lines.
                                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(objorder.Items.Count, iorder, "Probíhá import položky dokladu ...")

                                Dim IDSkupina As Integer = -1

                                Dim MinicrossItem As Prevodniky.Minicross.MinicrossItem
                                If Brand = True Then
                                    MinicrossItem = Prevodniky.Minicross.FindItem(Polozka.Code, iIDPartner, "", "")
                                ElseIf Prefix = True Then
                                    MinicrossItem = Prevodniky.Minicross.FindItem(Polozka.Code, iIDPartner, "", "")
                                Else
                                    MinicrossItem = Prevodniky.Minicross.FindItem(Polozka.Code, iIDPartner, "", "")
                                End If
                                ' The product group comes from the lookup on the line code and the
                                ' partner, and is stored with the item.
                                IDSkupina = MinicrossItem.IDSkupina

                                Dim PocetKusu As Double = Polozka.Qty
                                cena = Val(Polozka.Price)
                                cenaSDPHKurz = Val(Polozka.Price * PocetKusu)
                                ' A negative quantity forces both amounts negative whatever the
                                ' price's sign, e.g. qty -2 and price -10 give cena -10 and a
                                ' total of -20, not +20.
                                If PocetKusu < 0 Then
                                    cena = System.Math.Abs(cena) * -1
                                    cenaSDPHKurz = System.Math.Abs(cenaSDPHKurz) * -1
                                End If

                                Doklady.Prijate.Doklad.CreateItem(CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDdokladu, Doklady.Prijate.Enums.TypZobrazeniPolozek.Brutto, ChkBezDPH.Checked, nm_Kurz.Value, PocetKusu, IDSkupina, Polozka.Code, Polozka.Name, "", cena, cenaSDPHKurz, 0.0, 0.0, 0.00#, "", True)

                                iorder += 1
                            Next

                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbCrLf)

                            ' Document totals are recalculated once every item has been written.
                            Doklady.Prijate.Doklad.PrepocetCastek(iIDdokladu)
                            ' Only documents created in this run are added, so IDs never lists
                            ' skipped or failed invoices.
                            iIDs.Add(iIDdokladu)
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

        ' Called without arguments once every invoice has been processed.
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()

    End Sub
End Class
