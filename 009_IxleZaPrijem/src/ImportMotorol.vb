' Runs a dialog that reads one supplier invoice from a text file, shows it in a two-band grid, and
' creates a received document with items for the partner passed to the constructor. The
' constructor runs Nacist, which fills the cost-centre and currency combos, the VAT checkbox and
' the exchange rates. Choosing a file runs FillDeliveryNotesFromFile, which refills
' InvoicesFromFile and binds the grid. The import button gathers the checked invoice numbers and
' hands them to Import, which records the new document IDs in IDs. Closing returns OK only after
' an import has run, and the Loaded flag stops currency changes from reloading rates while the
' combo is being filled.
Imports System

Public Class ImportMotorol
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Partner ID from the constructor. Nacist sets up currency and VAT only when it is above zero,
    ''' while Import creates documents whenever it is above -1.
    ''' </summary>
    Private iIDPartner As Integer = -1

    ''' <summary>
    ''' Guards CboMena1_ValueChanged so that filling the currency list does not call GetKurzy part
    ''' way through setup. Nacist sets it back to True in Finally, so the handler works even after a
    ''' failed setup.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Set once btn_ImportStart_Click has run Import. BtnClose_Click turns it into DialogResult OK,
    ''' or Cancel when it is still False.
    ''' </summary>
    Private ImportDone As Boolean = False

    ''' <summary>
    ''' IDs of the documents created by the latest Import call, cleared at its start. The IDs
    ''' property returns this same list instance.
    ''' </summary>
    Private iIDs As New List(Of Integer)
    Public ReadOnly Property IDs() As List(Of Integer)
        Get
            Return iIDs
        End Get
    End Property
    ''' <summary>
    ''' Cleared and refilled on each file load with the single Faktura read from the file. Import
    ''' walks it and matches CisloFaktury against the grid selection.
    ''' </summary>
    Public InvoicesFromFile As New List(Of Faktura)
    Public Sub New(ByVal IDPartner As Integer)
        InitializeComponent()

        iIDPartner = IDPartner
        ' Runs after InitializeComponent because it fills controls that InitializeComponent
        ' creates.
        Nacist()

    End Sub

#Region "Facets"

    ''' <summary>
    ''' Nacist requiered free parametrs 
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Nacist()

        Try
            ' Fills the cost-centre combo and preselects the session's own cost centre. Import
            ' later takes the document's cost centre from this combo.
            Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)

            btn_ImportStart.Visible = True
            ImportDone = False

            ' Without a positive partner ID the currency combo stays unfilled and GetKurzy is not
            ' called, so the rate fields are left as they are.
            If iIDPartner > 0 Then

                Dim iIDMena As Integer = Core.NETCore.Partneri.Partner.IDCurrency(iIDPartner)

                ' For partners outside the Czech region, the VAT checkbox is enabled and checked
                ' only for VAT payers. For Czech partners it is disabled and unchecked. Its state
                ' is later passed to both Create and CreateItem.
                If Core.NETCore.Partneri.Partner.Country(iIDPartner).Region.IDRegion <> Core.NETCore.WorldRegions.Region.Regions.Czech Then

                    ' Loaded is cleared around FillList so that ValueChanged events raised while
                    ' filling do not fetch rates. GetKurzy is then called once, after the
                    ' partner's currency (iIDMena) has been preselected.
                    Loaded = False
                    Core.NETCore.Ciselniky.Ciselnik.FillList(Core.Ciselniky.Ciselnik.IDTyp.CisMena, CboMena1, Core.Ciselniky.Ciselnik.TypPolozkyHodnot.ID, iIDMena, True, " ")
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
                    Core.NETCore.Ciselniky.Ciselnik.FillList(Core.Ciselniky.Ciselnik.IDTyp.CisMena, CboMena1, Core.Ciselniky.Ciselnik.TypPolozkyHodnot.ID, iIDMena, True, " ")
                    Loaded = True
                    ChkBezDPH.Enabled = False
                    ChkBezDPH.Checked = False

                    GetKurzy()

                End If


            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Loaded = True
        End Try


    End Sub

    Private Sub GetKurzy()
        Try
            ' Loads the buy rate for the selected currency into both rate fields. With no selected
            ' item, SelectedItem is Nothing and the dereference throws; the handler reports it and
            ' both fields keep their old values.
            nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Buy, CInt(CboMena1.SelectedItem.DataValue), -1).exRateBuy
            nm_KurzDPH.Value = nm_Kurz.Value

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub


#End Region
#Region "Custom preparation"

    Private Sub SetTlacitka()
        Try
            ' Enables the import button only when at least one row is checked.
            If SelectedImportsCount() > 0 Then
                btn_ImportStart.Enabled = True
            Else
                btn_ImportStart.Enabled = False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Function SelectedImportsCount() As Integer
        Dim CountRows As Integer = 0
        Dim SelectCount As Integer = 0

        Dim i As Integer
        ' Counts only rows whose Selected cell equals True.
        For i = 0 To grd.Rows.Count - 1 Step 1
            If grd.Rows(i).Cells("Selected").Value = True Then SelectCount += 1

        Next
        Return SelectCount
    End Function

#End Region
#Region "Import"

    ''' <summary>
    ''' Expects this file layout: four header lines of the form "label: value", giving the invoice
    ''' number, issue date, due date and total, then one ignored line, then fixed-width item lines
    ''' up to the end. It builds one Faktura, checks whether it already exists for the partner, and
    ''' binds a two-table DataSet to the grid. Exceptions while reading the header (missing file,
    ''' unparsable date) are not caught here and propagate to the caller.
    ''' </summary>
    Private Sub FillDeliveryNotesFromFile()

        Const CallerName As String = "FillDeliveryNotesFromFile"

        Dim bImportovatFaktury As Boolean = False
        Dim SR As String = ""
        InvoicesFromFile.Clear()

        'Informace o dodacím listu
        Dim Line As String = ""


        Dim iAllCrossCount As Integer = 0

        Dim IsPolozkyStarted As Boolean = False

        Dim FileName As String = txtFilePath.Text
        Dim IdFaktury As String
        Dim CenaCelkem As String
        Dim iLastId As Integer
        Dim DatumSplatnosti As String
        Dim DatumVystavenia As String


        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(100, 25, "Načítání hlaviček faktur: ")

        Dim PocetSloupcu As Integer = 0
        Dim PosledniSloupec As Integer = 0
        Dim PosledniSloupecString As String = ""
        Dim HodnotaSloupce As String = ""

        Dim iCountImportedLines As Integer = 0

        Dim pocet As Integer = 0


        ' TextFieldParser is used only through ReadLine, so no field splitting happens. The file
        ' is read as UTF-8, and Using closes it even when an exception escapes.
        Using reader As New Microsoft.VisualBasic.FileIO.TextFieldParser(FileName, System.Text.Encoding.UTF8)


        Dim Currency As String

        Dim InvoiceDate As String

        Line = reader.ReadLine
        ' Each header value is the text after the first colon, trimmed. With no colon, IndexOf
        ' gives -1, so the whole line is taken.
        IdFaktury = Line.Substring(Line.IndexOf(":") + 1).Trim()

        Line = reader.ReadLine
        DatumVystavenia = Line.Substring(Line.IndexOf(":") + 1).Trim()

        Line = reader.ReadLine
        DatumSplatnosti = Line.Substring(Line.IndexOf(":") + 1).Trim()


        Line = reader.ReadLine
        ' Currency tags are stripped from the total. For example, "Celkem: -150.00 EUR" becomes
        ' "-150.00", which later selects the credit-note path.
        CenaCelkem = Line.Substring(Line.IndexOf(":") + 1).Replace("CZ", "").Replace("PLN", "").Replace("EUR", "").Trim

        ' The first argument is -1 and the first-line value becomes CisloFaktury. The dates are
        ' parsed with DateTime.Parse under the current culture, and Now becomes Datum.
        Dim Invoice As Faktura = New Faktura(-1, IdFaktury, CenaCelkem, DateTime.Parse(DatumVystavenia), DateTime.Parse(DatumSplatnosti), Now)

        ' The fifth line is read and discarded, so item lines begin at the sixth.
        reader.ReadLine()

        ' PREPARE STAGE
        While Not reader.EndOfData
            Try

                Line = reader.ReadLine

                ' CenaCelkem is a string compared numerically here. For a negative total, each
                ' quantity is negated and the price is kept. For example, total "-150.00" with
                ' quantity "3" gives Qty -3.
                If Invoice.CenaCelkem < 0.0 Then
                    ' Fixed-width columns: code at 4-43, name at 44-103, quantity at 104-113, unit
                    ' price at 119-128, and currency from 129 to the end. Characters 114-118 are
                    ' not read. A line shorter than 129 characters throws
                    ' ArgumentOutOfRangeException, which is reported and the line skipped.
                    Invoice.Items.Add(New PolozkaFaktury(-1, Line.Substring(4, 40).Trim(), Line.Substring(44, 60).Trim(), CDbl(Line.Substring(104, 10).Trim()) * -1, CDbl(Line.Substring(119, 10).Trim()), Line.Substring(129).Trim()))
                Else
                    Invoice.Items.Add(New PolozkaFaktury(-1, Line.Substring(4, 40).Trim(), Line.Substring(44, 60).Trim(), CDbl(Line.Substring(104, 10).Trim()), CDbl(Line.Substring(119, 10).Trim()), Line.Substring(129).Trim()))
                End If

            Catch ex As FileIO.MalformedLineException

                ' On a malformed or too-short line, a message is shown and the loop moves on
                ' without adding that item. A non-numeric quantity or price makes CDbl throw
                ' InvalidCastException, which neither handler catches, so that ends the whole
                ' load.
                Ixleza.Controls.UI.MsgboxTranslated("Chyba nacitani csv souboru ", MsgBoxStyle.OkOnly, Nothing, "")

            Catch ex As ArgumentOutOfRangeException

                Ixleza.Controls.UI.MsgboxTranslated("Chyba nacitani csv souboru ", MsgBoxStyle.OkOnly, Nothing, "")

            End Try

        End While


        ' Only one invoice is ever produced per file.
        InvoicesFromFile.Add(Invoice)

        ' Existence is checked against kind FP regardless of the total's sign. Import checks again
        ' using the kind it actually chooses.
        If Not Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.FP, iIDPartner, Invoice.CisloFaktury) Then
            Invoice.Exist = False
        Else
            Invoice.Exist = True
        End If

        ' Two tables related by CisloFaktury, so the grid shows invoice headers in band 0 and
        ' their items in band 1. grd_InitializeLayout and grd_InitializeRow rely on these column
        ' names and this band order.
        Dim IT As New DataSet("data")
        IT.Tables.Add("Faktury")

        IT.Tables.Add("FakturyItems")


        'Define columns   
        IT.Tables("Faktury").Columns.Add("Selected", Type.GetType("System.Boolean"))
        IT.Tables("Faktury").Columns.Add("Exist", Type.GetType("System.Int32"))
        IT.Tables("Faktury").Columns.Add("CisloFaktury", Type.GetType("System.String"))
        IT.Tables("Faktury").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        IT.Tables("Faktury").Columns.Add("Datum", Type.GetType("System.DateTime"))

        IT.Tables("FakturyItems").Columns.Add("CisloFaktury", Type.GetType("System.String"))
        IT.Tables("FakturyItems").Columns.Add("Kod", Type.GetType("System.String"))
        IT.Tables("FakturyItems").Columns.Add("Nazev", Type.GetType("System.String"))
        IT.Tables("FakturyItems").Columns.Add("PocetKusu", Type.GetType("System.String"))
        IT.Tables("FakturyItems").Columns.Add("CenaMJ", Type.GetType("System.Decimal"))
        IT.Tables("FakturyItems").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        IT.Tables("FakturyItems").Columns.Add("Mena", Type.GetType("System.String"))
        IT.Tables("FakturyItems").Columns.Add("Exist", Type.GetType("System.Boolean"))

        Dim temprow As DataRow = IT.Tables("Faktury").NewRow()

        ' New invoices start checked and existing ones unchecked. Exist is stored as 1 or 0
        ' because grd_InitializeRow compares it with 1.
        temprow("Selected") = IIf(Invoice.Exist = False, True, False)
        temprow("Exist") = IIf(Invoice.Exist, 1, 0)
        temprow("CisloFaktury") = Invoice.CisloFaktury
        temprow("CenaCelkem") = Core.NETCore.Database.cSysnum(Invoice.CenaCelkem)
        temprow("Datum") = Invoice.DatumVystavenia
        IT.Tables("Faktury").Rows.Add(temprow)

        For Each Item As PolozkaFaktury In Invoice.Items
            Dim temprowI As DataRow = IT.Tables("FakturyItems").NewRow()
            temprowI("CisloFaktury") = Invoice.CisloFaktury
            temprowI("Kod") = Item.Code
            temprowI("Nazev") = Item.Name
            temprowI("PocetKusu") = Item.Qty

            ' For negative invoices the unit price is shown negated, and the line total uses the
            ' already negated quantity. For example, price 50 with Qty -3 shows CenaMJ -50 and
            ' CenaCelkem -150.
            If Invoice.CenaCelkem < 0.0 Then
                temprowI("CenaMJ") = Core.NETCore.Database.cSysnum((Item.Price * -1))
                temprowI("CenaCelkem") = Core.NETCore.Database.cSysnum((Item.Price * Item.Qty))
            Else
                temprowI("CenaMJ") = Core.NETCore.Database.cSysnum((Item.Price))
                temprowI("CenaCelkem") = Core.NETCore.Database.cSysnum((Item.Price * Item.Qty))
            End If

            temprowI("Mena") = Item.Currency
            temprowI("Exist") = False
            IT.Tables("FakturyItems").Rows.Add(temprowI)
        Next

        'Define relations
        IT.Relations.Add(IT.Tables("Faktury").Columns("CisloFaktury"), IT.Tables("FakturyItems").Columns("CisloFaktury"))

        ' Binding the DataSet raises InitializeLayout and then InitializeRow for each row.
        grd.DataSource = IT


        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(100, 100, "Faktury načteny.")

        End Using
    End Sub
    ''' <summary>
    ''' If the dialog is cancelled, any path already in txtFilePath is loaded again.
    ''' </summary>
    Private Sub btnGetEdiOnline_Click(sender As System.Object, e As System.EventArgs) Handles btnGetEdiOnline.Click
        Dim openFileDialog1 As New OpenFileDialog()

        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            txtFilePath.Text = openFileDialog1.FileName
        End If

        If txtFilePath.Text.Length > 0 Then
            FillDeliveryNotesFromFile()
        End If

    End Sub

    ''' <summary>
    ''' Band 1 exists only because the bound DataSet has a relation. The second AutoFitStyle
    ''' assignment replaces the first.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Bands(1).ColHeaderLines = 2
            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            grd.DisplayLayout.Bands(0).Columns("Selected").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.CheckBox
            grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50
            ' Hidden from view but still read by grd_InitializeRow.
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
            grd.DisplayLayout.Bands(1).Columns("Kod").Header.Caption = "Objednací " & vbNewLine & " číslo"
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
    ''' <summary>
    ''' Greys out and strikes through rows of invoices that already exist, keeping the invoice
    ''' number unstruck. The row is disabled, so its checkbox cannot be ticked. Item rows always
    ''' hold False in Exist, which does not equal 1, so they are never styled.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow

        If e.Row.Cells("Exist").Value = 1 Then
            e.Row.Cells("CisloFaktury").Appearance.ForeColor = Color.DimGray
            e.Row.Cells("CisloFaktury").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            e.Row.CellAppearance.ForeColor = Color.DimGray

            e.Row.Activation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        End If

    End Sub

#End Region

#Region "Values_Change"
    Private Sub CboMena1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboMena1.ValueChanged
        ' Skipped while Nacist is filling the combo.
        If Loaded = False Then Exit Sub

        GetKurzy()
    End Sub

#End Region

    Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        ' OK tells the caller that IDs holds the documents created by the import.
        Select Case ImportDone
            Case False : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Case True : Me.DialogResult = Windows.Forms.DialogResult.OK
        End Select
        Me.Close()

    End Sub

    Private Sub btn_ImportStart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn_ImportStart.Click
        Try

            Dim col As New Collection
            Dim i As Integer = 0
            For i = 0 To grd.Rows.Count - 1 Step 1
                ' Only checked rows that pass the grid filter are collected. The invoice number is
                ' used as both value and key, because Import looks it up with Collection.Contains.
                If grd.Rows(i).Cells("Selected").Value = True And grd.Rows(i).IsFilteredOut = False Then col.Add(grd.Rows(i).Cells("CisloFaktury").Value, grd.Rows(i).Cells("CisloFaktury").Value)
            Next

            Import(col)

            ' Reached only if Import returns normally. On an exception ImportDone stays False and
            ' the button stays visible.
            ImportDone = True

            ' Hiding the button prevents a second import of the same data. The view then switches
            ' to the second tab, where the import log in txtResult is shown.
            btn_ImportStart.Visible = False
            Main.Tabs(1).Selected = True
            txtResult.Focus()
            txtResult.SelectionLength = 0

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub


    ''' <summary>
    ''' For each loaded invoice whose number is in SelectedRecords, picks the document kind, checks
    ''' the partner and existence again, creates the document and its items, recalculates it and
    ''' stores its ID. Each step and each outcome is logged to txtResult.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Collection)
        iIDs.Clear()
        Dim NoveID As Integer = -1
        txtResult.Text = ""

        For Each Invoice As Faktura In Me.InvoicesFromFile
            If SelectedRecords.Contains(Invoice.CisloFaktury) Then

                Dim Druh As Core.NETCore.Doklady.Vydane.Enums.Druhy = Core.NETCore.Doklady.Vydane.Enums.Druhy.FP

                ' A positive total gives FP; zero or negative gives DZ. For example, "-150.00" is
                ' imported as DZ.
                If Invoice.CenaCelkem > 0 Then
                    Druh = Core.NETCore.Doklady.Vydane.Enums.Druhy.FP
                Else
                    Druh = Core.NETCore.Doklady.Vydane.Enums.Druhy.DZ
                End If


                txtResult.AppendText("Import dokladu : " & Invoice.CisloFaktury & " " & Druh.ToString & vbCrLf)
                If iIDPartner > -1 Then
                    If Core.NETCore.Doklady.Prijate.Doklad.Exist(Druh, iIDPartner, Invoice.CisloFaktury) = False Then
                        txtResult.AppendText("Nalezena vazba na dodavatele : " & Core.NETCore.Partneri.Partner.Nazev(iIDPartner) & vbCrLf)

                        Dim iIDMenaF As Integer = Core.NETCore.WorldRegions.Currency.Currency.ID ' Vazba na měnu
                        ' Uses the combo's currency ID. The blank entry (DataValue -1) falls back
                        ' to Currency.ID. An empty selection throws, and btn_ImportStart_Click
                        ' reports it.
                        Dim iIDMena As Integer = CboMena1.SelectedItem.DataValue
                        If iIDMena = -1 Then iIDMena = iIDMenaF

                        ' The first price flag is True for partners outside the Czech region, and
                        ' the second comes from ChkBezDPH. The accounting period comes from the
                        ' current year and month, and both rates come from the numeric fields.
                        Dim cena_vcetne_dphCB As Boolean = IIf(Core.NETCore.Partneri.Partner.Country(iIDPartner).Region.IDRegion <> Core.NETCore.WorldRegions.Region.Regions.Czech, True, False)
                        Dim cena_vcetne_danaCB As Boolean = ChkBezDPH.Checked
                        Dim UplatnitOdpocet As Boolean = False

                        NoveID = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Druh, iIDPartner, Core.NETCore.Partneri.Partner.IDProstrednik(iIDPartner), CboStredisko.SelectedItem.DataValue, Invoice.CisloFaktury, Invoice.DatumVystavenia, Invoice.DatumSplatnosti, Invoice.DatumVystavenia, Invoice.DatumVystavenia, cena_vcetne_dphCB, cena_vcetne_danaCB, False, Now.Year, Now.Month, iIDMena, nm_Kurz.Value, nm_KurzDPH.Value)

                        ' An ID above -1 means Create succeeded; only then are items added.
                        If NoveID > -1 Then
                            Dim i As Integer = 1
                            Dim pocetKusu As Double = 0.0
                            Dim cenaMJ As Double = 0.0
                            Dim cenaCelkem As Double = 0.0


                            Dim prefixResolution As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(iIDPartner)
                            Dim brandResolution As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(iIDPartner)
                            For Each Item As PolozkaFaktury In Invoice.Items
                                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Invoice.Items.Count, i, "Probíhá import položky dokladu ...")

                                Dim iIDSKP As Integer = -1
                                Dim MinicrossItem As Core.NETCore.Prevodniky.Minicross.MinicrossItem

                                If brandResolution = True Then
                                    MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(Item.Code, iIDPartner, "", "", False)
                                ElseIf prefixResolution = True Then
                                    MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(Item.Code, iIDPartner, "", "", False)
                                Else
                                    MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(Item.Code, iIDPartner, "", "", False)
                                End If
                                ' FindItem's result is dereferenced directly. IDSkupina -1 is
                                ' logged as an item not found in the MiniCROSS converter and is
                                ' still imported with that value.
                                iIDSKP = MinicrossItem.IDSkupina
                                pocetKusu = Item.Qty
                                cenaMJ = Val(Item.Price)
                                cenaCelkem = Val(Item.Price * pocetKusu)
                                ' The supplier's EDI percentage is read for each item. When it is
                                ' positive, the unit price is raised and the total recomputed. For
                                ' example, price 100, 5 percent and quantity 2 give cenaMJ 105 and
                                ' cenaCelkem 210.
                                Dim EdiPrecentChage As Double = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIPercentCharge(iIDPartner)

                                If EdiPrecentChage > 0 Then
                                    cenaMJ = cenaMJ * (1 + EdiPrecentChage / 100)
                                    cenaCelkem = cenaMJ * pocetKusu
                                End If

                                ' A negative quantity forces both amounts negative whatever their
                                ' sign was. For example, Qty -3 and price 50 give -50 and -150.
                                If pocetKusu < 0 Then
                                    cenaMJ = System.Math.Abs(cenaMJ) * -1
                                    cenaCelkem = System.Math.Abs(cenaCelkem) * -1
                                End If
                                txtResult.AppendText("Import položky : č. " & i & " " & Item.Code & IIf(iIDSKP = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbCrLf)
                                ' The index i counts items from 1, both for the progress bar and
                                ' for the log.
                                Core.NETCore.Doklady.Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, NoveID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.S_polozkami, ChkBezDPH.Checked, nm_Kurz.Value, pocetKusu, iIDSKP, Item.Code, Item.Name, "", cenaMJ, cenaCelkem, 0, 0, 0, "", True)
                                i += 1
                            Next
                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbCrLf)
                            ' Runs after every item has been created, so the document's amounts
                            ' include them all. Only then is the ID published through IDs.
                            Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(NoveID)
                            iIDs.Add(NoveID)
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

#Region "Classes"
    ''' <summary>
    ''' One invoice read from the file. CenaCelkem stays a string and callers compare it
    ''' numerically. The constructor converts its three date arguments with CDate, and Items starts
    ''' empty before receiving PolozkaFaktury objects.
    ''' </summary>
    Public Class Faktura
        Public Property IdFaktury As String
        Public Property CisloFaktury As String
        Public Property CenaCelkem As String
        Public Property DatumVystavenia As DateTime
        Public Property DatumSplatnosti As DateTime
        Public Property Datum As DateTime
        Public Property Exist As Boolean
        Public Property Items As ArrayList

        Public Sub New(IdFaktury As String, CisloFaktury As String, CenaCelkem As String, DatumVystavenia As String, DatumSplatnosti As String, Datum As String)
            Me.IdFaktury = IdFaktury
            Me.CisloFaktury = CisloFaktury
            Me.DatumVystavenia = CDate(DatumVystavenia)

            Me.DatumSplatnosti = CDate(DatumSplatnosti)
            Me.CenaCelkem = CenaCelkem
            Me.Datum = CDate(Datum)
            Me.Items = New ArrayList
        End Sub

        Private Sub AddItem(ByVal item As PolozkaFaktury)
            Me.Items.Add(item)
        End Sub

        Private Function GetItemsCount(ByVal item As PolozkaFaktury) As Integer
            Return Me.Items.Count
        End Function

    End Class

    ''' <summary>
    ''' One item line. The sign of Qty carries the credit direction set by the reader, and the Id
    ''' argument is not stored.
    ''' </summary>
    Public Class PolozkaFaktury
        Public Property Code As String
        Public Property Name As String
        Public Property Qty As Double
        Public Property Price As Double
        Public Property Currency As String
        Private iIDPartner As Integer = -1

        Public Sub New(ByVal Id As Integer, Code As String, Name As String, Qty As Double, Price As Double, Currency As String)
            Me.Code = Code
            Me.Name = Name
            Me.Qty = Qty
            Me.Price = Price
            Me.Currency = Currency
        End Sub

    End Class


#End Region

End Class
