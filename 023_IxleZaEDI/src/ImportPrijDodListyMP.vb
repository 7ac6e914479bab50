' Lets a user pull one supplier's delivery notes from a web service, review them in a two-level
' grid of notes and their items, tick the ones wanted and turn each ticked note into a received
' delivery-note document with items. The constructor runs Nacist, which prepares the cost-centre
' list, the currency, the exchange rates and the VAT checkbox from the partner's region.
' btnGetEdiOnline fills the deliveryNotesList field and binds the grid to a DataSet built from it.
' btn_ImportStart collects the ticked note numbers and hands them to Import, which walks
' deliveryNotesList again, so a fetch must happen before any import. The IDs of created documents
' are collected in iIDs, and ImportDone decides whether closing returns OK or Cancel.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports System.Web.Services.Protocols
Imports Ixleza.Controls
Imports InterfaceDefinition
Imports Core.Shared.DirectoryServices
Public Class ImportPrijDodListyMP

    ''' <summary>
    ''' Defaults to -1. Nacist only sets up currency and VAT when this is above 0, while Import only
    ''' refuses to run when it is -1 or lower, so a value of 0 reaches Import with no currency
    ''' setup.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Set to False only while CboMena1 is being filled and back to True after each fill. The
    ''' Finally block in Nacist forces it to True even when loading fails part way.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Cleared at the start of every Import call. An ID is appended only after a document has been
    ''' created and its amounts recalculated, so after an import it holds exactly the documents made
    ''' by that run.
    ''' </summary>
    Private iIDs As New Generic.List(Of Integer)()

    ''' <summary>
    ''' Returns the field itself, not a copy, so a caller holding the list sees it cleared and
    ''' refilled if another import runs.
    ''' </summary>
    Public ReadOnly Property IDs() As Generic.List(Of Integer)
        Get
            Return iIDs
        End Get
    End Property
    ''' <summary>
    ''' InitializeComponent must run before Nacist because Nacist fills and sets the designer's
    ''' controls.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDPartner = IDPartner
        Nacist()
    End Sub
    ''' <summary>
    ''' Fills the cost-centre combo with the session's cost centre preselected, shows the import
    ''' button, resets ImportDone and sets the date pickers to the last seven days. The currency
    ''' list, the rates and the VAT checkbox are set up only for a positive partner ID.
    ''' </summary>
    Private Sub Nacist()
        Try

            Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            btn_ImportStart.Visible = True
            ImportDone = False
            dtDateTo.Value = Now
            dtDateFrom.Value = Now.AddDays(-7)
            'Mena Partnera
            If iIDPartner > 0 Then
                ' The partner's currency ID is passed to FillList so that this currency is
                ' preselected in CboMena1.
                Dim IDMena As Integer = Core.NETCore.Partneri.Partner.IDCurrency(iIDPartner)
                ' For a partner outside the Czech region the VAT checkbox stays editable and
                ' starts ticked only when PlatceDPH returns True. For a Czech partner it is
                ' disabled and unticked, so Czech documents are always created with the checkbox
                ' value False.
                If Core.NETCore.Partneri.Partner.Region(iIDPartner).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.Czech Then
                    Me.Loaded = False
                    Core.NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Enums.Ciselniky.Mena, CboMena1, 2, IDMena)
                    Me.Loaded = True
                    If Core.NETCore.Partneri.Partner.PlatceDPH(iIDPartner) = True Then
                        ChkBezDPH.Checked = True
                        ChkBezDPH.Enabled = True
                    Else
                        ChkBezDPH.Checked = False
                        ChkBezDPH.Enabled = True
                    End If
                    ' Must come after FillList because GetKurzy reads the selected currency.
                    GetKurzy()
                Else
                    Me.Loaded = False
                    Core.NETCore.Ciselniky.Ciselnik.FillList(Core.NETCore.Ciselniky.Enums.Ciselniky.Mena, CboMena1, 2, IDMena)
                    Me.Loaded = True
                    ChkBezDPH.Enabled = False
                    ChkBezDPH.Checked = False
                    GetKurzy()
                End If
            End If

        Catch ex As Exception
            ' Any failure is only reported, and the form still opens with whatever was set before
            ' the error.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally

            Me.Loaded = True
        End Try

    End Sub
    ''' <summary>
    ''' Looks up the invoice-type exchange rate for the selected currency and copies its buy rate
    ''' into both rate fields. These fields are later passed as the document rate and the VAT rate.
    ''' With no currency selected, SelectedItem is Nothing; the exception is reported and both
    ''' fields keep their old values.
    ''' </summary>
    Private Sub GetKurzy()
        Try
            nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.ExchangeRateInvoice, CboMena1.SelectedItem.DataValue, -1).exRateBuy
            nm_KurzDPH.Value = nm_Kurz.Value
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Enables the import button only when at least one top-level row is ticked. It is called after
    ''' each cell click.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If SelectedImportsCount() > 0 Then
                btn_ImportStart.Enabled = True
            Else
                btn_ImportStart.Enabled = False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    'Nacte z webu dodavatele seznam DL
    Private Sub FillInvoicesFromWebService()
        ' The configuration uses only the selected cost centre and a fixed three-day look-back.
        ' The date pickers set in Nacist are not passed here.
        Dim ediConfigurtation As New Core.NETCore.EDI.EDIAutomaterConfiguration
        ediConfigurtation.IDStredisko = CboStredisko.SelectedItem.DataValue
        ediConfigurtation.iDaysBack = 3
        Dim ediAutomater As New PCL.EDIAutomater(iIDPartner, ediConfigurtation)
        ' The response is kept in a field because Import reads the notes from it, not from the
        ' grid. The grid only shows copies of the values.
        deliveryNotesList = ediAutomater.GetDeliveryNotes_MOTOPROFIL(ediConfigurtation.IDStredisko)

        ' Builds a parent table of notes and a child table of items. The relation added at the end
        ' makes the grid show them as band 0 and band 1.
        Dim ds As New DataSet("data")
        ds.Tables.Add("DeliveryNotes")
        ds.Tables.Add("DeliveryNotesItems")

        ds.Tables("DeliveryNotes").Columns.Add("Selected", Type.GetType("System.Boolean"))
        ' In the note table, Exist is an integer (1 or 0), and grd_InitializeRow compares it with
        ' 1. In the item table it is a Boolean that is always False, so item rows never get the
        ' existing-note styling.
        ds.Tables("DeliveryNotes").Columns.Add("Exist", Type.GetType("System.Int32"))
        ds.Tables("DeliveryNotes").Columns.Add("CisloDodacihoListu", Type.GetType("System.String"))
        ds.Tables("DeliveryNotes").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        ds.Tables("DeliveryNotes").Columns.Add("Datum", Type.GetType("System.DateTime"))

        ds.Tables("DeliveryNotesItems").Columns.Add("CisloDodacihoListu", Type.GetType("System.String"))
        ds.Tables("DeliveryNotesItems").Columns.Add("Prefix", Type.GetType("System.String"))
        ds.Tables("DeliveryNotesItems").Columns.Add("Index", Type.GetType("System.String"))
        ds.Tables("DeliveryNotesItems").Columns.Add("Cena", Type.GetType("System.Decimal"))
        ds.Tables("DeliveryNotesItems").Columns.Add("Mnozstvi", Type.GetType("System.Decimal"))
        ds.Tables("DeliveryNotesItems").Columns.Add("CenaCelkem", Type.GetType("System.Decimal"))
        ds.Tables("DeliveryNotesItems").Columns.Add("Exist", Type.GetType("System.Boolean"))

        For Each mpDeliveryNote In DirectCast(deliveryNotesList.Value, List(Of RALMETECInformation.DeliveryNote))
            Dim dlhead As DataRow = ds.Tables("DeliveryNotes").NewRow()
            ' Notes that already exist as received delivery notes for this partner are shown
            ' ticked and flagged 1. If they are left ticked, Import reports them as already
            ' present instead of creating them again.
            If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciListPrijaty, iIDPartner, mpDeliveryNote.Number) Then
                dlhead("Selected") = True
                dlhead("Exist") = 1
            Else
                dlhead("Selected") = False
                dlhead("Exist") = 0
            End If
            dlhead("CisloDodacihoListu") = mpDeliveryNote.Number
            dlhead("CenaCelkem") = Core.NETCore.Database.cSysnum(mpDeliveryNote.Value)
            dlhead("Datum") = mpDeliveryNote.DateCreated
            ds.Tables("DeliveryNotes").Rows.Add(dlhead)

            ' Each item is read through .Value, so Items is enumerated as key/value pairs. Every
            ' item row carries its note's number so that the relation can link it to its parent.
            For Each mpItem In mpDeliveryNote.Items
                Dim dlitem As DataRow = ds.Tables("DeliveryNotesItems").NewRow()
                dlitem("CisloDodacihoListu") = mpDeliveryNote.Number
                dlitem("Prefix") = mpItem.Value.Mark
                dlitem("Index") = mpItem.Value.GroupKey
                dlitem("Cena") = Core.NETCore.Database.cSysnum(mpItem.Value.UnitPriceAfterDiscount)
                dlitem("Mnozstvi") = Core.NETCore.Database.cSysnum(mpItem.Value.Quantity)
                dlitem("CenaCelkem") = Core.NETCore.Database.cSysnum(mpItem.Value.TotalPriceAfterDiscount)
                dlitem("Exist") = False
                ds.Tables("DeliveryNotesItems").Rows.Add(dlitem)
            Next
        Next
        ' Adding the relation also puts a unique constraint on the parent numbers, so two fetched
        ' notes with the same number would make this line throw. There is no Try here, so that
        ' exception leaves the button handler.
        ds.Relations.Add(ds.Tables("DeliveryNotes").Columns("CisloDodacihoListu"), ds.Tables("DeliveryNotesItems").Columns("CisloDodacihoListu"))
        ' Binding fires grd_InitializeLayout, which expects both bands and the column names
        ' defined above.
        grd.DataSource = ds
    End Sub
    ''' <summary>
    ''' Goes through the fetched notes in the order the service returned them and keeps only those
    ''' whose number is a key in SelectedRecords. btn_ImportStart adds each number with CStr of
    ''' itself as the key, which is what Contains matches. Each outcome is written to txtResult as a
    ''' log.
    ''' </summary>
    Private Sub Import(ByVal SelectedRecords As Collection)
        iIDs.Clear()
        ' -1 marks a failed Create. Only IDs above -1 get items.
        Dim iIDDoklad As Integer = -1 'Pro append na fci CreateDoklad
        txtResult.Text = ""
        For Each mpDeliveryNote In DirectCast(deliveryNotesList.Value, List(Of RALMETECInformation.DeliveryNote))
            'testuje jestli je nejaky strom kliknuty= jestli je DL vyuziti pro import
            If SelectedRecords.Contains(mpDeliveryNote.Number) Then
                txtResult.AppendText("Import dokladu : " & mpDeliveryNote.Number & vbNewLine)
                'ImportMode = 1 IDPartner
                If iIDPartner > -1 Then
                    ' Existence is checked again at import time, so a note created since the grid
                    ' was filled is skipped, not duplicated.
                    If Not Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciListPrijaty, iIDPartner, mpDeliveryNote.Number) Then
                        txtResult.AppendText("Nalezena vazba na dodavatele : " & Core.NETCore.Partneri.Partner.Nazev(iIDPartner) & vbNewLine)
                        Dim iIDMenaSysbol As Integer = Core.NETCore.WorldRegions.Currency.Currency.ID
                        'Pokud neni DL zahranicni
                        Dim iIDMena As Integer = CboMena1.SelectedItem.DataValue
                        ' A currency value of -1 means no currency was chosen, and the system
                        ' currency ID is used in its place.
                        If iIDMena = -1 Then iIDMena = iIDMenaSysbol
                        ' The foreign flag is derived from the region of the partner's country
                        ' here, while Nacist uses the partner's own Region. Both compare against
                        ' the Czech region.
                        Dim bZahranicniPartner As Boolean = IIf(Core.NETCore.WorldRegions.Region.Region(Core.NETCore.Partneri.Partner.Country(iIDPartner).IDCountry).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.Czech, True, False)
                        ' The note's creation date becomes the document date. The other three
                        ' dates are the current time, and the accounting period is the current
                        ' year and month. The rates are the current values of the two numeric
                        ' fields, so any rate the user typed in overrides the looked-up one.
                        iIDDoklad = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, _
                                                                               Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciListPrijaty, _
                                                                               iIDPartner, _
                                                                               Core.NETCore.Partneri.Partner.IDProstrednik(iIDPartner), _
                                                                               CboStredisko.SelectedItem.DataValue, _
                                                                               mpDeliveryNote.Number, _
                                                                               mpDeliveryNote.DateCreated, _
                                                                               Now, _
                                                                               Now, _
                                                                               Now, _
                                                                               bZahranicniPartner, _
                                                                               ChkBezDPH.Checked, _
                                                                               False, _
                                                                               Now.Year, Now.Month, _
                                                                               iIDMena, _
                                                                               nm_Kurz.Value, nm_KurzDPH.Value
                                                                               )
                        'Polozky
                        If iIDDoklad > -1 Then
                            Dim iCounter As Integer = 1
                            Dim dQty As Double = 0
                            Dim dUnitPriceWithoutDPH As Double = 0
                            Dim dPriceWithoutDPH As Double = 0
                            ' Both resolution flags are read once per document. If both are True,
                            ' the brand branch wins and Mark is passed as the third FindItem
                            ' argument. With only the prefix flag set, Mark goes in the fourth
                            ' argument. With neither set, FindItem gets no Mark.
                            Dim bOnlyPrefix As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(iIDPartner)
                            Dim bWithBrand As Boolean = Core.NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(iIDPartner)
                            For Each mpItem In mpDeliveryNote.Items
                                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(mpDeliveryNote.Items.Count, iCounter, "Probíhá import položky dokladu ...")
                                Dim iIDSkupina As Integer = -1
                                Dim mxItem As Core.NETCore.Prevodniky.Minicross.MinicrossItem
                                If bWithBrand Then
                                    mxItem = Core.NETCore.Prevodniky.Minicross.FindItem(mpItem.Value.GroupKey, _
                                                                                                     iIDPartner, _
                                                                                                     mpItem.Value.Mark, _
                                                                                                     "", _
                                                                                                     False
                                                                                                     )
                                ElseIf bOnlyPrefix Then
                                    mxItem = Core.NETCore.Prevodniky.Minicross.FindItem(mpItem.Value.GroupKey, _
                                                                                                     iIDPartner, _
                                                                                                     "", _
                                                                                                     mpItem.Value.Mark, _
                                                                                                     False
                                                                                                     )
                                Else
                                    'Nebudu filtrovat podle nicho
                                    mxItem = Core.NETCore.Prevodniky.Minicross.FindItem(mpItem.Value.GroupKey, _
                                                                                                         iIDPartner, _
                                                                                                         "", _
                                                                                                         "", _
                                                                                                         False
                                                                                                         )
                                End If

                                ' An IDSkupina of -1 means the item was not found in the
                                ' conversion table. The item is still imported and the log line
                                ' says so.
                                iIDSkupina = mxItem.IDSkupina


                                ' Worked example: unit price 100, quantity 3 and a 5 percent EDI
                                ' charge give a unit price of 105 and a line total of 315. Without
                                ' a charge the total is 100 × 3 = 300.
                                dQty = mpItem.Value.Quantity
                                dUnitPriceWithoutDPH = mpItem.Value.UnitPriceAfterDiscount
                                dPriceWithoutDPH = mpItem.Value.UnitPriceAfterDiscount * dQty
                                ' The charge percentage is read again for every item. Zero or a
                                ' negative value leaves the prices as they are.
                                Dim eiEDIAddRate As Double = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIPercentCharge(iIDPartner)
                                If eiEDIAddRate > 0 Then
                                    dUnitPriceWithoutDPH = dUnitPriceWithoutDPH * (1 + (eiEDIAddRate / 100))
                                    dPriceWithoutDPH = dUnitPriceWithoutDPH * dQty
                                End If

                                ' A negative quantity forces both prices negative whatever their
                                ' sign was. For example, quantity -2 and unit price 50 give a unit
                                ' price of -50 and a total of -100.
                                If dQty < 0 Then
                                    dUnitPriceWithoutDPH = Math.Abs(dUnitPriceWithoutDPH) * -1
                                    dPriceWithoutDPH = Math.Abs(dPriceWithoutDPH) * -1
                                End If


                                txtResult.AppendText("Import položky : č. " & CStr(iCounter) & " " & mpItem.Value.GroupKey & IIf(iIDSkupina = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine)
                                ' The quantity is multiplied by the item's UnitPerPackage and the
                                ' unit price is divided by it, so the line total stays the same.
                                ' For example, 2 packages of 10 at 100 each become 20 pieces at
                                ' 10, totalling 200. The group ID is passed as text, together with
                                ' the supplier's GroupKey.
                                Core.NETCore.Doklady.Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, _
                                                    iIDDoklad, _
                                                    Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Nakupni, _
                                                    ChkBezDPH.Checked, _
                                                    nm_Kurz.Value, _
                                                    dQty * mxItem.UnitPerPackage, _
                                                    CStr(iIDSkupina), _
                                                    mpItem.Value.GroupKey, _
                                                    "", _
                                                    "", _
                                                    dUnitPriceWithoutDPH / mxItem.UnitPerPackage, _
                                                    dPriceWithoutDPH, 0, _
                                                    0, _
                                                    0, _
                                                    "", _
                                                    True _
                                                    )
                                iCounter += 1
                            Next
                            txtResult.AppendText("--------------------------------------------------------------------------------------------------------------------------------" & vbNewLine)
                            ' The document totals are recalculated only after all items are added,
                            ' and only then is the ID recorded in iIDs.
                            Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(iIDDoklad)
                            iIDs.Add(iIDDoklad)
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
        'Ukliduji
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()

    End Sub
    ''' <summary>
    ''' grd.Rows holds only top-level note rows, so the all-row commands touch only notes. The
    ''' selected-row commands skip rows that are not in band 0, because the user's selection can
    ''' include item rows, which have no Selected column.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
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
    ''' Top-level rows flagged 1 are greyed and struck through, except for the note number, which
    ''' stays grey but not struck through. They are also made read-only. Item rows never match
    ''' because their Exist value is False.
    ''' </summary>
    Private Sub grd_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles grd.InitializeRow
        If e.Row.Cells("Exist").Value = 1 Then
            e.Row.Cells("CisloDodacihoListu").Appearance.ForeColor = Color.DimGray
            e.Row.Cells("CisloDodacihoListu").Appearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.False
            e.Row.CellAppearance.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            e.Row.CellAppearance.ForeColor = Color.DimGray
            e.Row.Activation = Activation.NoEdit
        End If
    End Sub
    ''' <summary>
    ''' Counts ticked top-level rows, including rows hidden by a filter. btn_ImportStart leaves
    ''' filtered rows out.
    ''' </summary>
    Private Function SelectedImportsCount() As Integer
        Dim iCounter As Integer = 0
        Dim iSelectedCount As Integer = 0
        For iCounter = 0 To grd.Rows.Count - 1
            If grd.Rows(iCounter).Cells("Selected").Value = True Then iSelectedCount += 1
        Next
        Return iSelectedCount
    End Function
    ''' <summary>
    ''' AutoFitStyle is set twice, and the later ResizeAllColumns is the one that stays. Column keys
    ''' here must match the DataSet columns built in FillInvoicesFromWebService; a missing key
    ''' throws and is only reported.
    ''' </summary>
    Private Sub grd_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try

            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            'Formatovani layoutu

            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            grd.DisplayLayout.Bands(0).Columns("Selected").Style = ColumnStyle.CheckBox
            grd.DisplayLayout.Bands(0).Columns("Selected").CellActivation = Activation.AllowEdit
            grd.DisplayLayout.Bands(0).Columns("Selected").Width = 50
            grd.DisplayLayout.Bands(0).Columns("Exist").Hidden = True
            grd.DisplayLayout.Bands(0).Columns("Selected").Header.Caption = ""
            grd.DisplayLayout.Bands(0).Columns("CisloDodacihoListu").Header.Caption = "Číslo dod. listu"
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.Caption = " Celková cena dod. listu"
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum vystavení dokaldu"
            ' Puts the number first, then the date, then the total after the checkbox column.
            grd.DisplayLayout.Bands(0).Columns("CisloDodacihoListu").Header.VisiblePosition = 1
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Header.VisiblePosition = 3
            grd.DisplayLayout.Bands(0).Columns("Datum").Header.VisiblePosition = 2
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            grd.DisplayLayout.Bands(0).Columns("CenaCelkem").Format = "# ### ##0.00"
            grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"

            grd.DisplayLayout.Bands(1).Columns("Exist").Hidden = True
            grd.DisplayLayout.Bands(1).Columns("CisloDodacihoListu").Header.Caption = "Číslo dod. listu"
            grd.DisplayLayout.Bands(1).Columns("Prefix").Header.Caption = "Prefix"
            grd.DisplayLayout.Bands(1).Columns("Index").Header.Caption = "TecDoc cislo"
            grd.DisplayLayout.Bands(1).Columns("Cena").Header.Caption = "Cena položky"
            grd.DisplayLayout.Bands(1).Columns("Mnozstvi").Header.Caption = "Ks"
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Header.Caption = "Cena celkem"
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            grd.DisplayLayout.Bands(1).Columns("CenaCelkem").Format = "# ### ##0.00"
            grd.DisplayLayout.Bands(1).Columns("Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            grd.DisplayLayout.Bands(1).Columns("Cena").Format = "# ### ##0.00"
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    Private Sub btnGetEdiOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetEdiOnline.Click
        FillInvoicesFromWebService()
    End Sub
    Private ImportDone As Boolean = False
    Private deliveryNotesList As InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse

    ''' <summary>
    ''' Gathers the number of every ticked row that a filter has not hidden, then imports.
    ''' Afterwards the import button is hidden, so each form instance imports once. The second tab
    ''' is shown so the log is visible. ImportDone becomes True even if every note was skipped.
    ''' </summary>
    Private Sub btn_ImportStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_ImportStart.Click

        Try
            Dim SelectedRecords As Collection
            Dim iID As Integer
            SelectedRecords = New Collection
            iID = 0
            For iID = 0 To grd.Rows.Count - 1
                If grd.Rows(iID).Cells("Selected").Value = True And Not grd.Rows(iID).IsFilteredOut Then
                    ' The number is both the item and its key. A duplicate key makes Add throw,
                    ' which goes to the handler before Import runs, so nothing is imported.
                    SelectedRecords.Add(grd.Rows(iID).Cells("CisloDodacihoListu").Value, CStr(grd.Rows(iID).Cells("CisloDodacihoListu").Value), Nothing, Nothing)
                End If
            Next

            Import(SelectedRecords)
            ImportDone = True
            btn_ImportStart.Visible = False
            Main.Tabs.Item(1).Selected = True
            txtResult.Focus()
            Me.txtResult.SelectionLength = 0
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' A click on a checkbox cell flips its value directly. The button state is then refreshed from
    ''' the new tick count.
    ''' </summary>
    Private Sub grd_ClickCell(sender As Object, e As ClickCellEventArgs) Handles grd.ClickCell
        If e.Cell.StyleResolved = ColumnStyle.CheckBox Then
            If e.Cell.Value = False Then
                e.Cell.Value = True
            ElseIf e.Cell.Value = True Then
                e.Cell.Value = False
            End If
        End If
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Closing returns OK only after an import has run, which tells the caller that IDs is worth
    ''' reading. Otherwise it returns Cancel.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose1.Click
        Select Case ImportDone
            Case False
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Case True
                Me.DialogResult = Windows.Forms.DialogResult.OK
        End Select
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the supplier settings for this partner. Import reads the resolution flags and the EDI
    ''' charge again on each run, so changes made here apply to the next import.
    ''' </summary>
    Private Sub btnKonfigurace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKonfigurace.Click
        Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(iIDPartner)
    End Sub
End Class
