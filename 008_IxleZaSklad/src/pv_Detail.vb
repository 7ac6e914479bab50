' Shows one customer order for shipping: its header, the customer and recipient addresses, and the
' item lines that still have a quantity to ship. The user can turn the order into a warehouse
' issue note or print the shipping order. Public Nacist stores the order ID and calls the private
' Nacist, which fills the header, then NacistPolozky binds the item grid, and only then
' SetTlacitka sets the buttons. Grd_InitializeRow raises a shortage warning in InfoLabel1, and
' BtnVydejka_Click checks it before VytvorVydejku creates the note, clears the control and raises
' NovaVydejka. The fields iIDObjednavka and iIDOdberatel carry the current order and its customer
' between these steps and the print button.
Imports Core
Imports Core.NETCore.Events
Imports Ixleza.Controls
Imports Core.NETCore.Events.Enums

Public Class pv_Detail

    ''' <summary>
    ''' ID of the displayed order. Any value below 1 means no order: Nacist then shows the empty
    ''' panel, and SetTlacitka disables all buttons.
    ''' </summary>
    Dim iIDObjednavka As Integer = -1

    ''' <summary>
    ''' Customer contact ID read from ID_Kontakt of the order and passed to the print dialog. It is
    ''' reset to -1 when no order is shown.
    ''' </summary>
    Dim iIDOdberatel As Integer = -1



    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Entry point for callers. It hides any earlier shortage warning, remembers the order and
    ''' reloads everything. Passing -1 or 0 clears the view.
    ''' </summary>
    Public Sub Nacist(ByVal IDObjednavka As Integer)
        InfoLabel1.SetInfoText("", 0)
        InfoLabel1.Visible = False
        iIDObjednavka = IDObjednavka
        Nacist()
    End Sub

    ''' <summary>
    ''' Reloads the current order. With no order it blanks the header labels and covers the whole
    ''' control with pnNoItems. Otherwise it hides that panel and fills the header from the order
    ''' row. It then loads the items and only afterwards sets the buttons, because SetTlacitka reads
    ''' the grid's row count.
    ''' </summary>
    Private Sub Nacist()
        InfoLabel1.SetInfoText("", 0)
        InfoLabel1.Visible = False
        If iIDObjednavka < 1 Then
            iIDOdberatel = -1
            LblCislo.Text = ""
            LblDatum.Text = ""
            LblDatumExpedice.Text = ""
            LblOdbNazev.Text = ""
            LblOdbUlice.Text = ""
            LblOdbMesto.Text = ""
            LblOdbStat.Text = ""
            LblPrjNazev.Text = ""
            LblPrjUlice.Text = ""
            LblPrjMesto.Text = ""
            LblPrjStat.Text = ""
            Call SetTlacitka()
            pnNoItems.Location = New Point(0, 0)
            pnNoItems.Size = Me.Size
            pnNoItems.BringToFront()
            pnNoItems.Visible = True
            Exit Sub
        End If
        pnNoItems.Visible = False
        ' The order ID is an Integer, so concatenating it into the SQL adds only digits. The row
        ' is read with nolock, so it can include uncommitted changes made by other sessions.
        Dim cmd As New SqlClient.SqlCommand("SELECT * FROM OBJEDNAVKY with (nolock) " & _
        " WHERE ID=" & iIDObjednavka, Core.NETCore.Database.Connection)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If dr.Read Then
            ' Val of the field concatenated with an empty string turns a database null into 0
            ' instead of throwing. The same pattern protects every field read below.
            iIDOdberatel = Val(dr("ID_Kontakt") & "")
            LblCislo.Text = Trim(dr("Cislo_Objednavky") & "")
            LblDatum.Text = Trim(dr("Datum") & "")
            LblDatumExpedice.Text = Trim(dr("Datum_Expedice") & "")
            Dim Odb As NETCore.Partneri.Partner.PartnerData
            ' Customer and recipient are looked up separately by their own IDs, so a recipient
            ' other than the customer shows its own address. Both lookups use the main trading
            ' currency from settings.
            Odb = NETCore.Partneri.Partner.PartnerInfo(Val(dr("ID_Kontakt") & ""), Setting.SettingForMenaKurz.HlavniObchodniMena)
            LblOdbNazev.Text = Odb.NazevFirmy
            LblOdbUlice.Text = Odb.Adresa_Ulice
            ' Postal code and city share one label, separated by a space, so "11000" and "Praha"
            ' give "11000 Praha".
            LblOdbMesto.Text = Odb.Adesa_PSC & " " & Odb.Adresa_Mesto
            LblOdbStat.Text = Odb.Adresa_Stat
            Dim Prj As NETCore.Partneri.Partner.PartnerData
            Prj = NETCore.Partneri.Partner.PartnerInfo(Val(dr("ID_Prijemce") & ""), Setting.SettingForMenaKurz.HlavniObchodniMena)
            LblPrjNazev.Text = Prj.NazevFirmy
            LblPrjUlice.Text = Prj.Adresa_Ulice
            LblPrjMesto.Text = Prj.Adesa_PSC & " " & Prj.Adresa_Mesto
            LblPrjStat.Text = Prj.Adresa_Stat


            lblZavedl.Text = NETCore.Users.User.JmenoUzivatele(Val(dr("ID_Uzivatel") & ""), "")

            LblPoznamka.Text = Trim(dr("Poznamka") & "")
        End If
        ' The reader is closed before NacistPolozky runs its own query on the same shared
        ' connection.
        NETCore.Database.Close(dr, cmd)
        Call NacistPolozky()
        Call SetTlacitka()
    End Sub

    ''' <summary>
    ''' Loads the order lines that still have something to ship into Grd, with a wait cursor on this
    ''' control and on the main form. DoEvents around the cursor changes lets the cursor repaint
    ''' before and after the blocking query. Errors go to the common error handler, and the cursor
    ''' is restored in either case.
    ''' </summary>
    Private Sub NacistPolozky()
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()
        Dim SQLStr As String
        Dim da As SqlClient.SqlDataAdapter
        Dim ds As DataSet
        Dim view As DataView
        Try
            ' Mnozstvi_Zbyva is ordered minus delivered minus cancelled, with nulls counted as 0:
            ' 10 ordered, 3 delivered and 2 cancelled gives 5. Skladem is the FIFO quantity on the
            ' stock card in the session's warehouse, or 0 when the product has no card there. Only
            ' lines with Mnozstvi_Expedovat above 0 are returned. The first eleven columns are IDs
            ' that Grd_InitializeLayout hides by position, so their order must stay.
            SQLStr = "SELECT " & _
                " OBJEDNAVKY_Polozky.ID , " & _
                "   OBJEDNAVKY_Polozky.ID as ID_Polozka, " & _
                " OBJEDNAVKY_Polozky.ID_Objednavka, " & _
                " OBJEDNAVKY_Polozky.ID_Objednavka_Dodavatele, " & _
                 " OBJEDNAVKY_Polozky.ID_Produkt as    ID_Podprodukt, " & _
                 " std_Produkty.ID as                  ID_Produkt   , " & _
                " SKLAD_Produkty.ID_Dodavatel as      ID_Dodavatel , " & _
                " OBJEDNAVKY_Polozky.ID_MJednotka, " & _
                " OBJEDNAVKY.ID_Typ, " & _
                " OBJEDNAVKY.ID_Kontakt, " & _
                " OBJEDNAVKY_Polozky.ID_SkladKarta , " & _
                " std_Produkty.Kod_Zbozi, " & _
                " SKLAD_Produkty.Kod_Zbozi as Kod_Produktu , " & _
                " Dodavatele.JeDodavatel_Zkratka as Zkratka , " & _
                " std_Produkty.Nazev_Polozky, " & _
                " isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)     as Mnozstvi_Zbyva, " & _
                " isnull(OBJEDNAVKY_Polozky.Mnozstvi_Expedovat,0) as Mnozstvi_Expedovat , " & _
                " isnull(SKLAD_Karty.MJ_FIFO,0.0) as Skladem , " & _
                " std_Produkty.MJednotka_Zkratka  as MJ , " & _
                " OBJEDNAVKY_Polozky.Poznamka" & _
                " FROM  " & _
                " OBJEDNAVKY with (nolock) " & _
                " LEFT JOIN " & _
                " OBJEDNAVKY_Polozky with (nolock) " & _
                " ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka " & _
                " LEFT JOIN " & _
                " SKLAD_Produkty with (nolock) " & _
                " ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & _
                " LEFT OUTER JOIN " & _
                " std_Produkty with (nolock) " & _
                "   ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " & _
                " LEFT OUTER JOIN " & _
                " std_Kontakty Dodavatele with (nolock) " & _
                "   ON SKLAD_Produkty.ID_Dodavatel = Dodavatele.ID " & _
                " LEFT OUTER JOIN " & _
                " (SELECT Count(ID) as cid,ID_PolozkaOdberatele FROM OBJEDNAVKY_Polozky_Vazby GROUP BY ID_PolozkaOdberatele) ObjDod " & _
                " ON ObjDod.ID_PolozkaOdberatele = OBJEDNAVKY_Polozky.ID " & _
                " LEFT JOIN " & _
                " (SELECT ID,ID_Produkt, MJ_FIFO FROM SKLAD_Karty WHERE ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & ") SKLAD_Karty " & _
                " ON OBJEDNAVKY_Polozky.ID_Produkt=SKLAD_Karty.ID_Produkt" & _
                " WHERE " & _
                "   OBJEDNAVKY_Polozky.ID_Objednavka=" & iIDObjednavka & " AND " & _
                "   OBJEDNAVKY_Polozky.Mnozstvi_Expedovat>0 "
            ' Sorts by item name, then supplier abbreviation, then group code. SELECT * over the
            ' inner query keeps the column order that the grid layout depends on.
            SQLStr = "SELECT * from (" & SQLStr & ") DTBLORDER ORDER BY Nazev_Polozky,Zkratka,Kod_Zbozi "
            da = New SqlClient.SqlDataAdapter(SQLStr, NETCore.Database.Connection)
            ds = New DataSet
            view = New DataView
            da.Fill(ds, "Tbl")
            view.Table = ds.Tables(0)

            ' Binding the table makes the grid run Grd_InitializeLayout and then Grd_InitializeRow
            ' for each row.
            Grd.DataSource = view.Table

            NETCore.Database.Close(da)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Formats the item grid each time it is bound. Columns 0 to 10 are the ID columns of the query
    ''' and are hidden by index. The note column is hidden, but its text appears as a one-line blue
    ''' preview under each row. Mnozstvi_Zbyva is hidden even though it still gets a caption and a
    ''' format. Any error is shown in a message box.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, _
    ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
    Handles Grd.InitializeLayout

        Try


            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(8).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(9).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(10).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True
            e.Layout.Bands(0).Columns("Mnozstvi_Zbyva").Hidden = True
            e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Číslo skupiny" & vbCrLf & "(Kat. číslo)"
            e.Layout.Bands(0).Columns("Kod_Produktu").Header.Caption = "Číslo produktu" & vbCrLf & "(interní číslo)"
            e.Layout.Bands(0).Columns("Zkratka").Header.Caption = "Zkratka"
            e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = "Název"
            e.Layout.Bands(0).Columns("Mnozstvi_Zbyva").Header.Caption = "Zbývá" & vbCrLf & "(MJ)"
            e.Layout.Bands(0).Columns("Mnozstvi_Expedovat").Header.Caption = "Expedovat" & vbCrLf & "(MJ)"
            e.Layout.Bands(0).Columns("MJ").Header.Caption = "MJ"
            e.Layout.Bands(0).Columns("Poznamka").Header.Caption = "Poznámka"
            e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
            e.Layout.Bands(0).Columns("Zkratka").Format = ""
            e.Layout.Bands(0).Columns("Nazev_Polozky").Format = ""
            e.Layout.Bands(0).Columns("Mnozstvi_Zbyva").Format = "#0.00"
            e.Layout.Bands(0).Columns("Mnozstvi_Expedovat").Format = "#0.00"
            e.Layout.Bands(0).Columns("Skladem").Format = "#0.00"
            e.Layout.Bands(0).Columns("MJ").Format = ""
            e.Layout.Bands(0).Columns("Poznamka").Format = ""
            e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Mnozstvi_Zbyva").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Mnozstvi_Expedovat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Kod_Zbozi").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("Zkratka").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("Nazev_Polozky").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).Columns("Mnozstvi_Zbyva").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("Mnozstvi_Expedovat").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("Skladem").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("MJ").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).Columns("Poznamka").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            ' These visible positions put the product code first and the unit last among the shown
            ' columns.
            e.Layout.Bands(0).Columns("Kod_Produktu").Header.VisiblePosition = 1
            e.Layout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 2
            e.Layout.Bands(0).Columns("Zkratka").Header.VisiblePosition = 3
            e.Layout.Bands(0).Columns("Nazev_Polozky").Header.VisiblePosition = 4
            e.Layout.Bands(0).Columns("Mnozstvi_Zbyva").Header.VisiblePosition = 5
            e.Layout.Bands(0).Columns("Mnozstvi_Expedovat").Header.VisiblePosition = 6
            e.Layout.Bands(0).Columns("Skladem").Header.VisiblePosition = 7
            e.Layout.Bands(0).Columns("MJ").Header.VisiblePosition = 8
            e.Layout.Bands(0).Columns("Kod_Produktu").Width = 140
            e.Layout.Bands(0).Columns("Kod_Zbozi").Width = 140
            e.Layout.Bands(0).Columns("MJ").Width = 35
            e.Layout.Bands(0).Columns("Zkratka").Width = 65
            e.Layout.Bands(0).Columns("Mnozstvi_Expedovat").Width = 60
            e.Layout.Bands(0).Columns("Skladem").Width = 60
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White


            e.Layout.Bands(0).Override.CellAppearance.FontData.SizeInPoints = 14
        Catch
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    ''' <summary>
    ''' Runs for each bound row. When the quantity to ship exceeds stock, for example 5 against 3 in
    ''' stock, the cell turns crimson and the shortage warning appears. Nothing here hides the
    ''' warning, so a single short row keeps it visible until the next reload. Any error during the
    ''' comparison is ignored, and that row stays unmarked.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, _
    ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) _
    Handles Grd.InitializeRow
        Try

            If e.Row.Cells("Mnozstvi_Expedovat").Value > e.Row.Cells("Skladem").Value Then
                e.Row.Cells("Mnozstvi_Expedovat").Appearance.ForeColor = Color.Crimson
                InfoLabel1.InfoType = InfoLabel.InfoLabelType.warning
                InfoLabel1.SetInfoText("Některé položky nejsou k dipozici v dostatečném množství.", Me.Height)
                InfoLabel1.Visible = True
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' With an order loaded, printing is allowed even without items, while BtnVydejka and
    ''' BtnPrevzit need at least one grid row. With no order, all three buttons are disabled.
    ''' </summary>
    Private Sub SetTlacitka()
        If iIDObjednavka > 0 Then
            If Grd.Rows.Count > 0 Then
                BtnVydejka.Enabled = True
                BtnPrevzit.Enabled = True
            Else
                BtnVydejka.Enabled = False
                BtnPrevzit.Enabled = False
            End If
            BtnTisk.Enabled = True
        Else
            BtnVydejka.Enabled = False
            BtnTisk.Enabled = False
            BtnPrevzit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads only the item grid for the current order, leaving the header and the button states
    ''' as they are.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        NacistPolozky()
    End Sub

    ''' <summary>
    ''' Creates an issue note from the current order while a task notice is shown. It passes the
    ''' session info and whether customer prices should be updated. A result above 0 means success:
    ''' the control is cleared, the stock issue event is published, and the note is optionally
    ''' offered for printing in a modal dialog. NovaVydejka is raised last with the new ID. Any
    ''' other result leaves the order shown and reports nothing to the user.
    ''' </summary>
    Private Sub VytvorVydejku()


        Call NETCore.UserInterface.UI.TaskShow( _
        Nothing, _
        "Vytváření výdejky", _
        "Vytváření výdejky", _
        "Probíhá vytváření skladové výdejky z objednávky číslo : " & LblCislo.Text)

        Dim iID As Integer = -1

        iID = NETCore.Warehouse.Vydejka.CreateFromOrder(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Me.iIDObjednavka, chkUpdatePrice.Checked)


        NETCore.UserInterface.UI.TaskHide()

        If iID > 0 Then
            Call Nacist(-1)
            Core.NETCore.Events.UI.UIPublic.AddEvent(Enums.Events.SkladVydejkaAdd)
            If Me.chkNabizetTiskVydejky.Checked Then
                Dim TisVydejky As New IxleZa.Vydej.Tisk_Vydejka(iID)
                TisVydejky.ShowDialog()
            End If
            RaiseEvent NovaVydejka(iID)
        End If
    End Sub

    ''' <summary>
    ''' Raised with the ID of a newly created issue note, after this control has already been
    ''' cleared.
    ''' </summary>
    Public Event NovaVydejka(ByVal ID As Integer)

    Private Sub BtnVydejka_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnVydejka.Click
        Call Nacist()
        ' The shortage warning is set by Grd_InitializeRow during the reload just above. Any row
        ' whose quantity to ship exceeds stock therefore stops the issue note from being created.
        ' Both Nacist overloads hide the warning before the rows are reloaded.
        If InfoLabel1.Visible Then Exit Sub
        ' The button stays disabled while the note is created. SetTlacitka then sets the final
        ' state; after a success it disables every button, because the order was reset to -1.
        BtnVydejka.Enabled = False
        Call VytvorVydejku()
        BtnVydejka.Enabled = True

        Call SetTlacitka()
    End Sub


    ''' <summary>
    ''' Subscription to application-wide events, handled by eh_eEventHandled. ThisDisposed detaches
    ''' the handler and disposes this object.
    ''' </summary>
    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(True)
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs)
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf eh_eEventHandled
        SystemEvents.Dispose()
    End Sub

    Private Sub eh_eEventHandled(ByVal IDEvent As Enums.Events, ByVal ReceiveType As Enums.EventReceiveType) Handles SystemEvents.GlobalEventHandled
        ' Ignores any event that arrives after the control has been disposed.
        If Me.IsDisposed Then Exit Sub
        Select Case IDEvent
        End Select
    End Sub


    Private Sub BtnTisk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnTisk.Click
        ' Prints the shipping order for the current order, with the parent form as owner and the
        ' customer ID. SetTlacitka keeps this button disabled while no order is loaded.
        Call Printing.UI.PrintDialog(Enums.IDTiskPrototyp.Expedicni_prikaz, iIDObjednavka, "Tisk expedičního příkazu", Me.ParentForm, iIDOdberatel)
    End Sub

    Private Sub UltraButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton1.Click
        ' Full reload of the header and the items, which also hides the shortage warning and
        ' checks it again.
        Call Nacist()
    End Sub

    Private Sub pv_Detail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The default for updating customer prices comes from the global document output setting.
        ' The user can change it before VytvorVydejku reads it.
        Me.chkUpdatePrice.Checked = Core.Config.[Global].Documents.Output.O().UpdateCustomerPriceOnDelivery
    End Sub

End Class
