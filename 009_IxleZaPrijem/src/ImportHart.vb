' Loads one supplier invoice from a tab-separated UTF-8 text file into a master/detail grid and,
' on request, creates a received document with its items for the partner passed to the
' constructor. The constructor prepares the cost-centre, currency, VAT and exchange-rate controls.
' Choosing a file, or toggling the credit-note box, parses the file into InvoicesFromFile and
' binds a two-table DataSet to the grid. The import button passes the ticked invoice numbers to
' Import, which creates documents, logs each step to txtResult and collects the new document IDs
' in IDs. Closing returns OK only after an import has run, so a caller can use the dialog result
' to know whether IDs was filled.
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Partneri
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Database


Public Class ImportHart


#Region "Private properties"
    ''' <summary>
    ''' Partner whose documents are imported, set once in the constructor. Nacist prepares the
    ''' currency and VAT controls only when this is above zero, and Import skips every invoice when
    ''' it is -1 or below.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Guards CboMena1_ValueChanged: while False, currency changes don't fetch a rate. This covers
    ''' the designer setup and the refilling of the currency list in Nacist.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Set once Import has run; BtnClose turns it into DialogResult.OK instead of Cancel.
    ''' </summary>
    Private ImportDone As Boolean = False
    ''' <summary>
    ''' IDs of the documents created by the last Import call; cleared at the start of each import.
    ''' </summary>
    Private iIDs As New List(Of Integer)
#End Region

    ''' <summary>
    ''' Filled by FillDeliveryNotesFromFile and read by Import. It is cleared on every load and
    ''' holds exactly one invoice after a successful parse; after a parse error it stays empty.
    ''' </summary>
    Public InvoicesFromFile As New List(Of Faktura)

    ''' <summary>
    ''' Returns the same list instance that Import fills, so a later import changes what a caller
    ''' already holds.
    ''' </summary>
    Public ReadOnly Property IDs As List(Of Integer)
        Get
            Return iIDs
        End Get
    End Property

    ''' <summary>
    ''' Constructor pro nahrání z první obrazovky
    ''' </summary>
    ''' <param name="IDPartner">ID Partnera</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.iIDPartner = IDPartner
        ' Runs after iIDPartner is set because Nacist reads it to decide which controls to
        ' prepare.
        Nacist()

    End Sub
#Region "General functions"

    ''' <summary>
    ''' Fills the cost-centre list with the session's cost centre preselected. For a positive
    ''' partner ID it then fills the currency list with the partner's currency preselected and
    ''' fetches that currency's rate. With a known region the VAT checkbox is enabled and ticked
    ''' exactly when the partner is a VAT payer; with an unknown region it is cleared and locked.
    ''' With a partner ID of zero or less, the currency list and the checkbox are left as they are.
    ''' </summary>
    Private Sub Nacist()
        Try

            Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            Me.btn_ImportStart.Visible = True
            ImportDone = False
            If Me.iIDPartner > 0 Then

                Dim IdMena As Integer = Partner.IDCurrency(Me.iIDPartner)
                ''Nastaveni platnosti zadaneho partnera
                If Partner.Region(Me.iIDPartner).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.regUnknown Then
                    ' Loaded is dropped around FillList so the ValueChanged events it raises don't
                    ' call GetKurzy on a half-filled list. GetKurzy is then called once
                    ' explicitly.
                    Loaded = False
                    Ciselnik.FillList(19, Me.CboMena1, 2, IdMena, True, " ", Core.CoreOld.enums_CntrSortType.cstNone, Core.CoreOld.enums_CntrSortOrder.csoAscending)
                    Loaded = True
                    If Partner.PlatceDPH(Me.iIDPartner) Then
                        Me.ChkBezDPH.Checked = True
                        Me.ChkBezDPH.Enabled = True
                    Else
                        Me.ChkBezDPH.Checked = False
                        Me.ChkBezDPH.Enabled = True
                    End If


                    GetKurzy()
                Else


                    Loaded = False
                    Ciselnik.FillList(19, Me.CboMena1, 2, IdMena, True, " ", Core.CoreOld.enums_CntrSortType.cstNone, Core.CoreOld.enums_CntrSortOrder.csoAscending)
                    Loaded = True
                    Me.ChkBezDPH.Enabled = False
                    Me.ChkBezDPH.Checked = False

                    GetKurzy()

                End If
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Reopens the guard even if filling throws, so later currency changes by the user
            ' still refresh the rate.
            Me.Loaded = True
        End Try

    End Sub

    ''' <summary>
    ''' Reads the buy rate for the currency selected in CboMena1 and writes it to both the price
    ''' rate and the VAT rate fields, which Import passes to document and item creation. If no
    ''' currency is selected, the access throws, the handler reports it, and the old values stay.
    ''' </summary>
    Private Sub GetKurzy()
        Try

            Me.nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.usBuy, CInt(Me.CboMena1.SelectedItem.DataValue), -1).exRateBuy
            ' The VAT rate starts out equal to the price rate.
            Me.nm_KurzDPH.Value = Me.nm_Kurz.Value


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' Enables the import button only when at least one grid row is ticked, as counted by
    ''' SelectedImportsCount.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If SelectedImportsCount() > 0 Then
                Me.btn_ImportStart.Enabled = True
            Else
                Me.btn_ImportStart.Enabled = False
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Counts top-level grid rows whose Selected cell is True. Unlike the import handler, it also
    ''' counts rows hidden by a filter.
    ''' </summary>
    Private Function SelectedImportsCount() As Integer
        Dim Result As Integer
        Dim i As Integer = 0
        Result = 0
        For i = 0 To Me.grd.Rows.Count - 1
            If Me.grd.Rows(i).Cells("Selected").Value = True Then
                Result += 1
            End If
        Next
        Return Result

    End Function

#End Region


    ''' <summary>
    ''' Parses the file named in txtFilePath into a single Faktura, then checks whether that invoice
    ''' already exists for the partner and binds a master/detail DataSet to the grid. Each data line
    ''' becomes one item, and the header total is the running sum of quantity × price.
    ''' </summary>
    Private Sub FillDeliveryNotesFromFile()
        Dim ImportZahlavi As Boolean = False
        InvoicesFromFile.Clear()
        Dim LineWords() As String
        Dim InvoiceData As Faktura
        Dim fileReader As String
        Dim baseFileName As String

        Dim cnt As Integer = 0

        fileReader = Me.txtFilePath.Text
        MainForm.GetNew.RaiseProgress(100, 25, "Načítání hlaviček faktur: ")
        ' For example, "C:\data\F123.txt" gives "F123". Without a backslash, LastIndexOf returns
        ' -1 and the whole text is kept. Replace removes every ".txt" in the name, not only the
        ' extension.
        baseFileName = fileReader.Substring(fileReader.LastIndexOf("\") + 1).Replace(".txt", "")
        Dim MyReader As New Microsoft.VisualBasic.FileIO.TextFieldParser(fileReader, System.Text.Encoding.UTF8)
        MyReader.TextFieldType = FileIO.FieldType.Delimited
        MyReader.Delimiters = New String() {vbTab}

        ' The first line is a column header and is skipped without parsing.
        MyReader.ReadLine()

        ' One invoice per file: every line becomes an item of this object, numbered by the file
        ' name and dated with the current time. The total starts as "0" and is kept as text,
        ' converted with CDbl on each line.
        InvoiceData = New Faktura(-1, baseFileName, 0, Now)

        While Not MyReader.EndOfData
            Try
                ' Fields used: 0 code, 1 name, 3 quantity, 5 unit price, 7 currency; all others
                ' are ignored.
                LineWords = MyReader.ReadFields()
                If Me.chkJeDobropis.Checked Then
                    ' Credit note: quantity and price are each negated on the item. The header
                    ' total is qty × price × -1, e.g. 2 × 10.50 gives -21.00. The total uses the
                    ' same quantity as the item, e.g. 2.5.
                    InvoiceData.Items.Add(New PolozkaFaktury(-1, LineWords(0), LineWords(1), LineWords(3) * -1, LineWords(5) * -1, LineWords(7)))
                    InvoiceData.CenaCelkem = CDbl(InvoiceData.CenaCelkem) + CDbl(LineWords(3)) * LineWords(5) * -1
                Else
                    ' Text fields reach the Double parameters by implicit conversion under the
                    ' current culture. A field that doesn't convert, or a line with fewer than
                    ' eight fields, throws and ends up in the Catch below.
                    InvoiceData.Items.Add(New PolozkaFaktury(-1, LineWords(0), LineWords(1), LineWords(3), LineWords(5), LineWords(7)))
                    InvoiceData.CenaCelkem = CDbl(InvoiceData.CenaCelkem) + CDbl(LineWords(3)) * LineWords(5)

                End If


            Catch ex As Exception
                ' On any bad line the method shows a message, closes the reader and returns. This
                ' happens before the invoice is added to InvoicesFromFile or the grid is bound, so
                ' the grid keeps its previous data source.
                Ixleza.Controls.UI.MsgboxTranslated("Chyba nacitani csv souboru ", MsgBoxStyle.OkOnly, Nothing, "")
                MyReader.Close()
                Exit Sub
            End Try
        End While
        MyReader.Close()
        InvoicesFromFile.Add(InvoiceData)

        ' Same rule as in Import: a total above zero is looked up as FaPrijata, zero or below as
        ' ZalohovaFaktura. For example, a credit note totalling -21.00 is checked as
        ' ZalohovaFaktura. Both places must stay in step, or the grid and the import disagree
        ' about existence.
        If Core.NETCore.Doklady.Prijate.Doklad.Exist(If(CDbl(InvoiceData.CenaCelkem) > 0, Doklady.Vydane.Enums.Druhy.FaPrijata, Doklady.Vydane.Enums.Druhy.ZalohovaFaktura), Me.iIDPartner, InvoiceData.CisloFaktury) Then
            InvoiceData.Exist = True
        Else
            InvoiceData.Exist = False
        End If

        ' Two tables joined by CisloFaktury. The relation makes the items a child band, which
        ' grd_InitializeLayout addresses as Bands(1).
        Dim dataSet As New DataSet("data")
        dataSet.Tables.Add("Faktury")
        dataSet.Tables.Add("FakturyItems")
        dataSet.Tables("Faktury").Columns.Add("Selected", Type.GetType("System.Boolean"))
        ' Exist is Int32 here because grd_InitializeRow compares it with 1. The item table carries
        ' its own Exist column because that handler reads the cell on rows of both bands.
        dataSet.Tables("Faktury").Columns.Add("Exist", Type.GetType("System.Int32"))
        dataSet.Tables("Faktury").Columns.Add("CisloFaktury", Type.GetType("System.String"))
        dataSet.Tables("Faktury").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        dataSet.Tables("Faktury").Columns.Add("Datum", Type.GetType("System.DateTime"))

        dataSet.Tables("FakturyItems").Columns.Add("CisloFaktury", Type.GetType("System.String"))
        dataSet.Tables("FakturyItems").Columns.Add("Kod", Type.GetType("System.String"))
        dataSet.Tables("FakturyItems").Columns.Add("Nazev", Type.GetType("System.String"))
        dataSet.Tables("FakturyItems").Columns.Add("PocetKusu", Type.GetType("System.String"))
        dataSet.Tables("FakturyItems").Columns.Add("CenaMJ", Type.GetType("System.Decimal"))
        dataSet.Tables("FakturyItems").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        dataSet.Tables("FakturyItems").Columns.Add("Mena", Type.GetType("System.String"))
        dataSet.Tables("FakturyItems").Columns.Add("Exist", Type.GetType("System.Boolean"))
        Dim rowF As DataRow
        Dim rowFI As DataRow
        rowF = dataSet.Tables("Faktury").NewRow()
        ' New invoices start ticked and existing ones unticked; InitializeRow also disables
        ' existing rows so they can't be ticked.
        rowF("Selected") = IIf(InvoiceData.Exist = False, True, False)
        rowF("Exist") = IIf(InvoiceData.Exist = True, 1, 0)
        rowF("CisloFaktury") = InvoiceData.CisloFaktury
        rowF("CenaCelkem") = cSysnum(InvoiceData.CenaCelkem)
        rowF("Datum") = InvoiceData.Datum
        dataSet.Tables("Faktury").Rows.Add(rowF)
        For Each item As PolozkaFaktury In InvoiceData.Items
            rowFI = dataSet.Tables("FakturyItems").NewRow()
            rowFI("CisloFaktury") = InvoiceData.CisloFaktury
            rowFI("Kod") = item.HartCode
            rowFI("Nazev") = item.HartName
            rowFI("PocetKusu") = item.Qty
            rowFI("CenaMJ") = cSysnum(item.Price)
            If Me.chkJeDobropis.Checked Then
                ' Item qty and price are already negated, so their product is positive and the
                ' extra -1 restores the sign. For example, (-10.50) × (-2) × -1 = -21.00, matching
                ' the header total.
                rowFI("CenaCelkem") = cSysnum(item.Price * item.Qty * -1)
            Else
                rowFI("CenaCelkem") = cSysnum(item.Price * item.Qty )
            End If

            rowFI("Mena") = item.Currency
            rowFI("Exist") = False
            dataSet.Tables("FakturyItems").Rows.Add(rowFI)
        Next
        ' Adding the relation also adds a unique constraint on the parent column, which holds with
        ' one invoice per load.
        dataSet.Relations.Add(dataSet.Tables("Faktury").Columns("CisloFaktury"), dataSet.Tables("FakturyItems").Columns("CisloFaktury"))
        ' Binding raises InitializeLayout and InitializeRow, which expect the column names set up
        ' above.
        Me.grd.DataSource = dataSet
        MainForm.GetNew.RaiseProgress(100, 100, "Faktury načteny.")



    End Sub



#Region "Controll's events"

    ''' <summary>
    ''' Opens a file picker defaulting to the all-files filter and loads the chosen file. If the
    ''' dialog is cancelled but a path is already in the box, that file is reloaded, which also
    ''' resets the ticks.
    ''' </summary>
    Private Sub btnGetEdiOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetEdiOnline.Click
        Dim openFileDialog1 As New OpenFileDialog()
        openFileDialog1.InitialDirectory = "c:\"
        openFileDialog1.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        openFileDialog1.FilterIndex = 2
        openFileDialog1.RestoreDirectory = True

        If openFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Me.txtFilePath.Text = openFileDialog1.FileName
        End If
        If Me.txtFilePath.Text.Length > 0 Then FillDeliveryNotesFromFile()

    End Sub

    ''' <summary>
    ''' Band 0 holds invoices and band 1 holds items. Every column named here must exist in the
    ''' DataSet built by FillDeliveryNotesFromFile, or the lookup throws and goes to the handler
    ''' below.
    ''' </summary>
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Bands(1).ColHeaderLines = 2

            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
            ' This second AutoFitStyle assignment replaces the first, so columns are resized to
            ' fit.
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
            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.VisiblePosition = 4
            Me.grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 2

            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            Me.grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Format = "# ### ##0.00"
            Me.grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Me.grd.DisplayLayout.Bands(1).Columns("Exist").Hidden = True
            Me.grd.DisplayLayout.Bands(1).Columns("CisloFaktury").Hidden = True
            Me.grd.DisplayLayout.Bands(1).Columns("CisloFaktury").Header.Caption = "Číslo dokladu"
            Me.grd.DisplayLayout.Bands(1).Columns("Kod").Header.Caption = "Objednací " & vbCrLf & " číslo"
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header.Caption = "Cena položky"
            Me.grd.DisplayLayout.Bands(1).Columns("CenaMJ").Header.Caption = " Cena MJ"
            Me.grd.DisplayLayout.Bands(1).Columns("Nazev").Header.Caption = "Název položky"
            Me.grd.DisplayLayout.Bands(1).Columns("PocetKusu").Header.Caption = "Počet kusů"
            Me.grd.DisplayLayout.Bands(1).Columns("Mena").Header.Caption = "Měna"
            Me.grd.DisplayLayout.Bands(1).Columns("Kod").Width = 50
            Me.grd.DisplayLayout.Bands(1).Columns("Nazev").Width = 150
            Me.grd.DisplayLayout.Bands(1).Columns("PocetKusu").Width = 25
            Me.grd.DisplayLayout.Bands(1).Columns("Mena").Width = 35
            Me.grd.DisplayLayout.Bands(1).Columns("CenaMJ").Width = 50
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Width = 50
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.grd.DisplayLayout.Bands(1).Columns("CenaMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"
            Me.grd.DisplayLayout.Bands(1).Columns("CenaMJ").Format = "# ### ##0.00"
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Rows whose Exist is 1 are greyed, struck through and disabled, with the invoice number left
    ''' unstruck. Item rows carry Exist False, so they never match.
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

    ''' <summary>
    ''' Refreshes the rates when the user picks another currency; ignored while Loaded is False.
    ''' </summary>
    Private Sub CboMena1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMena1.ValueChanged
        If Not Loaded Then Exit Sub
        GetKurzy()
    End Sub

    ''' <summary>
    ''' Reports OK to the caller only if Import has run, otherwise Cancel.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Dim bVal As Boolean = True
        Select Case ImportDone
            Case False
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            Case bVal
                Me.DialogResult = System.Windows.Forms.DialogResult.OK

        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gathers the invoice numbers of top-level rows that are ticked and not filtered out, runs
    ''' Import, then hides the import button and shows the result tab.
    ''' </summary>
    Private Sub btn_ImportStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportStart.Click
        Dim i As Integer
        Try
            Dim SelectedRecords As New Collection
            i = 0
            For i = 0 To Me.grd.Rows.Count - 1
                If Me.grd.Rows(i).Cells("Selected").Value = True And Me.grd.Rows(i).IsFilteredOut = False Then
                    ' The key is the invoice number as text, which Import looks up with Contains.
                    ' A second row with the same number would throw on Add.
                    SelectedRecords.Add(Me.grd.Rows(i).Cells("CisloFaktury").Value, CStr(Me.grd.Rows(i).Cells("CisloFaktury").Value))
                End If
            Next
            Import(SelectedRecords)

            ' Set after Import returns, so closing yields OK even if some invoices were skipped or
            ' could not be created.
            ImportDone = True
            Me.btn_ImportStart.Visible = False
            Me.Main.Tabs(1).Selected = True
            Me.txtResult.Focus()
            Me.txtResult.SelectionLength = 0

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' For each loaded invoice whose number was selected, picks the document kind from the sign of
    ''' its total and checks again that it doesn't already exist. It then creates the received
    ''' document with the form's cost centre, currency, VAT setting and rates, and adds one item per
    ''' line, resolving each code through Minicross. Each outcome is written to txtResult, and the
    ''' IDs of created documents are stored in iIDs.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Collection)
        Dim IDDoklad As Integer
        Dim IDPolozsky As Integer
        iIDs.Clear()
        IDDoklad = -1
        Me.txtResult.Text = ""
        For Each doklad As Faktura In Me.InvoicesFromFile
            If SelectedRecords.Contains(doklad.CisloFaktury) Then
                Dim druh As Doklady.Vydane.Enums.Druhy = Doklady.Vydane.Enums.Druhy.FaPrijata

                If CDbl(doklad.CenaCelkem) > 0 Then
                    druh = Doklady.Vydane.Enums.Druhy.FaPrijata
                Else
                    druh = Doklady.Vydane.Enums.Druhy.ZalohovaFaktura
                End If
                Me.txtResult.AppendText("Import dokladu : " & doklad.CisloFaktury &
                                        ControlChars.CrLf)

                ' With a partner ID of -1 or below, the invoice is reported as unmatched and
                ' skipped.
                If iIDPartner > -1 Then
                    If Not Core.NETCore.Doklady.Prijate.Doklad.Exist(druh, Me.iIDPartner, doklad.CisloFaktury) Then
                        Me.txtResult.AppendText("Nalezena vazba na dodavatele : " & Partner.Nazev(Me.iIDPartner) & ControlChars.CrLf)


                        Dim IdMenaPartner As Integer = Currency.Currency.ID
                        Dim IdMena As Integer = CInt(Me.CboMena1.SelectedItem.DataValue)
                        ' A value of -1 in the currency combo falls back to Currency.Currency.ID.
                        If IdMena = -1 Then
                            IdMena = IdMenaPartner
                        End If
                        ' The document is marked VAT-relevant when the partner's country belongs
                        ' to a known region, independently of ChkBezDPH.
                        Dim Platce As Boolean = IIf(Core.NETCore.WorldRegions.Region.Region(Partner.Country(iIDPartner).IDCountry).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.regUnknown, True, False)

                        ' The document date comes from the invoice; the other dates and the
                        ' year/month period use the current time. A return of -1 or below is
                        ' handled further down as a failed creation.
                        IDDoklad = Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo,
                                                                 druh,
                                                                 Me.iIDPartner,
                                                                 Partner.IDProstrednik(Me.iIDPartner),
                                                                 CboStredisko.SelectedItem.DataValue,
                                                                 doklad.CisloFaktury,
                                                                 doklad.Datum,
                                                                 Now, Now,
                                                                 Now, Platce, Me.ChkBezDPH.Checked, False,
                                                                 Now.Year, Now.Month, IdMena,
                                                                 nm_Kurz.Value, nm_KurzDPH.Value)

                        ''Provedeni importu polozek


                        If IDDoklad > -1 Then
                            Dim cnt As Integer = 1
                            Dim qty As Double = 0
                            Dim pricePerItem As Double = 0
                            Dim price As Double = 0
                            ' Both flags are read once per document, before the item loop.
                            Dim UsePrefixResolution As Boolean = Dodavatel.Dodavatel.UsePrefixResolution(Me.iIDPartner)
                            Dim UseBrandResolution As Boolean = Dodavatel.Dodavatel.UseBrandResolution(Me.iIDPartner)

                            For Each item As PolozkaFaktury In doklad.Items
                                MainForm.GetNew.RaiseProgress(doklad.Items.Count, cnt, "Probíhá import položky dokladu ...")
                                IDPolozsky = -1
                                Dim MinicrosItem As Prevodniky.Minicross.MinicrossItem
                                If UseBrandResolution = True Then
                                    MinicrosItem = Prevodniky.Minicross.FindItem(item.HartCode, iIDPartner, "", "", False)
                                ElseIf UsePrefixResolution = True Then
                                    MinicrosItem = Prevodniky.Minicross.FindItem(item.HartCode, iIDPartner, "", "", False)
                                Else
                                    MinicrosItem = Prevodniky.Minicross.FindItem(item.HartCode, iIDPartner, "", "", False)
                                End If

                                ' An IDSkupina of -1 marks a code Minicross doesn't know. The item
                                ' is still created, with "-1" as its reference, and the log line
                                ' flags it.
                                IDPolozsky = MinicrosItem.IDSkupina
                                qty = item.Qty
                                pricePerItem = Val(item.Price)
                                price = Val(item.Price * qty)
                                ' When the quantity is negative, both amounts are forced negative
                                ' whatever the sign of the stored price. For example, qty -2 and
                                ' price -10 give unit price -10, and line price Val(20) = 20
                                ' becomes -20. With a positive quantity the signs stay as
                                ' computed.
                                If qty < 0 Then
                                    pricePerItem = Math.Abs(pricePerItem) * -1
                                    price = Math.Abs(price) * -1
                                End If
                                Me.txtResult.AppendText("Import položky : č. " & CType(cnt, String) & " " & item.HartCode & IIf(IDPolozsky = -1, " Položka nenalezena v převodníku MiniCROSS", "") & ControlChars.CrLf)
                                Doklady.Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad, Doklady.Prijate.Enums.TypZobrazeniPolozek.Zbozi,
                                                                  Me.ChkBezDPH.Checked,
                                                                  nm_Kurz.Value,
                                                                  qty,
                                                                  CType(IDPolozsky, String),
                                                                  item.HartCode,
                                                                  item.HartName,
                                                                  "", pricePerItem, price, 0, 0, 0, "", True)
                                ' cnt numbers the items in the log and drives the progress bar
                                ' from 1 to the item count.
                                cnt = cnt + 1
                            Next
                            Me.txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & ControlChars.CrLf)

                            'Refresh dokl
                            Doklady.Prijate.Doklad.PrepocetCastek(IDDoklad)
                            ' The ID is recorded only after all items are created and the amounts
                            ' recomputed.
                            iIDs.Add(IDDoklad)
                        Else
                            Me.txtResult.AppendText("Nepodařilo se vytvořit nový doklad v systému!" & ControlChars.CrLf)
                            Me.txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & ControlChars.CrLf)
                        End If
                    Else
                        Me.txtResult.AppendText("Doklad již v systému existuje" & ControlChars.CrLf)
                        Me.txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & ControlChars.CrLf)
                    End If
                Else
                    Me.txtResult.AppendText("Nenalezena vazba na dodavatele ( Dle IČO se nepodařilo najít adresní kartu ) Doklad nebude importován" & ControlChars.CrLf)
                    Me.txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & ControlChars.CrLf)
                End If
            End If
        Next
        ' Resets the progress indicator after all invoices are processed.
        MainForm.GetNew.RaiseProgress()
    End Sub

#End Region

    ''' <summary>
    ''' Reloads the file so the item and total signs follow the checkbox; any ticks made in the grid
    ''' are lost.
    ''' </summary>
    Private Sub chkJeDobropis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkJeDobropis.CheckedChanged
        If Me.txtFilePath.Text.Length > 0 Then FillDeliveryNotesFromFile()
    End Sub

#Region "Sub classes"
    ''' <summary>
    ''' Header of one imported invoice: number, date, total kept as text, an existence flag set
    ''' after the duplicate check, and its PolozkaFaktury items in an ArrayList.
    ''' </summary>
    Public Class Faktura
        Private _IdFaktury As String
        Private _CisloFaktury As String
        Private _CenaCelkem As String
        Private _Datum As Date
        Private _Exist As Boolean
        Private _Items As System.Collections.ArrayList


        Public Property IdFaktury() As String
            Get
                Return _IdFaktury
            End Get
            Set(ByVal value As String)
                _IdFaktury = value
            End Set
        End Property

        Public Property CisloFaktury() As String
            Get
                Return _CisloFaktury
            End Get
            Set(ByVal value As String)
                _CisloFaktury = value
            End Set
        End Property

        Public Property CenaCelkem() As String
            Get
                Return _CenaCelkem
            End Get
            Set(ByVal value As String)
                _CenaCelkem = value
            End Set
        End Property

        Public Property Datum() As Date
            Get
                Return _Datum
            End Get
            Set(ByVal value As Date)
                _Datum = value
            End Set
        End Property

        Public Property Exist() As Boolean
            Get
                Return _Exist
            End Get
            Set(ByVal value As Boolean)
                _Exist = value
            End Set
        End Property


        Public Property Items() As System.Collections.ArrayList
            Get
                Return _Items
            End Get
            Set(ByVal value As System.Collections.ArrayList)
                _Items = value
            End Set
        End Property

        ''' <summary>
        ''' The parameters are typed String, so the -1 and 0 from the loader arrive as "-1" and "0",
        ''' and the date is converted to text and back to Date on assignment.
        ''' </summary>
        Public Sub New(ByVal IdFaktury As String, ByVal CisloFaktury As String, ByVal CenaCelkem As String, ByVal Datum As String)
            Me.IdFaktury = IdFaktury
            Me.CisloFaktury = CisloFaktury
            Me.CenaCelkem = CenaCelkem
            Me.Datum = Datum
            ' Items starts empty so the loader can add to it directly.
            Me.Items = New System.Collections.ArrayList()
        End Sub

        Private Sub AddItem(ByVal item As PolozkaFaktury)
            Me.Items.Add(item)
        End Sub

        Private Function GetItemsCount(ByVal item As PolozkaFaktury) As Integer
            Return Me.Items.Count
        End Function

    End Class

    ''' <summary>
    ''' One invoice line: code, name, quantity, unit price and currency text as read from the file.
    ''' </summary>
    Public Class PolozkaFaktury
        Private _HartCode As String
        Private _HartName As String
        Private _Qty As Double
        Private _Price As Double
        Private _Currency As String
        Private iIDPartner As Integer = -1

        Public Property HartCode() As String
            Get
                Return _HartCode
            End Get
            Set(ByVal value As String)
                _HartCode = value
            End Set
        End Property

        Public Property HartName() As String
            Get
                Return _HartName
            End Get
            Set(ByVal value As String)
                _HartName = value
            End Set
        End Property

        Public Property Qty() As Double
            Get
                Return _Qty
            End Get
            Set(ByVal value As Double)
                _Qty = value
            End Set
        End Property

        Public Property Price() As Double
            Get
                Return _Price
            End Get
            Set(ByVal value As Double)
                _Price = value
            End Set
        End Property

        Public Property Currency() As String
            Get
                Return _Currency
            End Get
            Set(ByVal value As String)
                _Currency = value
            End Set
        End Property

        Public Sub New(ByVal Id As Integer, ByVal HartCode As String,
                       ByVal HartName As String, ByVal Qty As Double,
                       ByVal Price As Double, ByVal Currency As String)
            Me.HartCode = HartCode
            Me.HartName = HartName
            Me.Qty = Qty
            Me.Price = Price
            Me.Currency = Currency
        End Sub

    End Class
#End Region

End Class
