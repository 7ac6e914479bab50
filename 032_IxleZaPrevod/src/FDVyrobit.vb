' Lets the user choose an item that has a bill of materials, check whether a given quantity of it
' can be made from stock in one warehouse, and then produce it or order its production. The upper
' grid lists such items and is reloaded whenever the code filter, the below-minimum checkbox or
' the refresh tool changes. Selecting a row stores its ID in iIDSkupina and calls ValidateProduce,
' which rebuilds the component grid, the summary labels and both action buttons. Both actions call
' ValidateProduce before and after their work, and every query depends on the shared iIDSkupina
' and iIDSklad.
Imports Core
Imports Core.DatabaseAdapter
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Vyroba
Imports Core.NETCore.Warehouse
Imports Core.NETCore.WorldRegions

Public Class FDVyrobit
    ''' <summary>
    ''' ID of the item whose components are shown and validated; -1 until one is chosen, and
    ''' ValidateProduce treats any value not above zero as no selection.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    ''' <summary>
    ''' Warehouse set once by the constructor; every stock subquery and every production call is
    ''' limited to it.
    ''' </summary>
    Private iIDSklad As Integer = -1
    Public Sub New(ByVal IDVyrobek As Integer, ByVal IDSklad As Integer)
        InitializeComponent()
        iIDSkupina = IDVyrobek
        iIDSklad = IDSklad
        ' The list is filled before validation, so the grid is populated even when the caller
        ' passes -1; ValidateProduce then shows tab 0 and queries components for ID -1.
        NacistSeznamVyrobku()
        ValidateProduce()
    End Sub

    ''' <summary>
    ''' Lists items that occur as ID_Celek in SKLAD_Produkty_Kusovnik and have ID_Level 1, with
    ''' stock and reservations summed over all cards in this warehouse whose product has the item as
    ''' ID_Parent. Missing stock, reservation or minimum values become 0.00 through isnull, so an
    ''' item without cards shows zeros rather than blanks.
    ''' </summary>
    Private Sub NacistSeznamVyrobku()
        Try
            Dim Sql As String
            ' The code filter is a prefix match, so typing AB adds Kod_Zbozi Like 'AB%', with
            ' single quotes in the text doubled. The below-minimum filter keeps, for example,
            ' stock 3.00 against minimum 5.00; an item with no minimum row is compared with 0.00.
            Sql = "SELECT		Skupiny.ID, " &
                        "			Skupiny.Kod_Zbozi , " &
                        "			Skupiny.TecDoc_BrandName as Vyrobce , " &
                        "			Nazvy.Nazev, " &
                        "			isnull(StavSkladu.Skladem,0.00) as Skladem, " &
                        "			isnull(Minima.MJ_Min,0.00) as MJ_Min , " &
                        "			isnull(StavSkladu.Rezervace,0.00) as Rezervace " &
                        "FROM		(SELECT DISTINCT ID_Celek FROM SKLAD_Produkty_Kusovnik) Vyrobky " &
                        "			JOIN " &
                        "			SKLAD_Produkty Skupiny with (nolock) on Vyrobky.ID_Celek=Skupiny.ID " &
                        "			LEFT JOIN " &
                        "			SKLAD_CIS_Nazvy Nazvy on Nazvy.id=Skupiny.ID_Nazev " &
                        "			LEFT JOIN " &
                        "			(SELECT SUM(isnull(MJ_FIFO,0.00)) as Skladem, sum(isnull(MJ_Rezervace,0.00)) as Rezervace, Produkty.ID_Parent" &
                            " FROM SKLAD_Karty Karty with (nolock) JOIN SKLAD_Produkty Produkty with (nolock) on Produkty.ID=Karty.ID_Produkt" &
                            " WHERE Karty.ID_Sklad=" & iIDSklad &
                         " GROUP BY Produkty.ID_Parent) StavSkladu " &
                        "			ON StavSkladu.ID_Parent=Vyrobky.ID_Celek " &
                        "			LEFT JOIN " &
                        "			v_SKLAD_MinMax_Group_Season Minima ON Minima.ID_Skupina = Vyrobky.ID_Celek AND Minima.ID_Sklad=" & iIDSklad & " " &
                        "WHERE		Skupiny.ID_Level=1 " &
                        "			" & IIf(txtHledaniDodavatele.Text.Length > 0, " AND Skupiny.Kod_Zbozi Like '" & Replace(txtHledaniDodavatele.Text, "'", "''") & "%' ", "") & " " &
                        "			" & IIf(chkPodMinimem.Checked, " AND isnull(StavSkladu.Skladem,0.00) <  isnull(Minima.MJ_Min,0.00) ", "") & " " &
                        "ORDER BY	Skupiny.Kod_Zbozi	"
            grdVrobky.LoadData(Sql, True)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Column 0 is Skupiny.ID and stays in the grid, hidden; the three quantity columns are
    ''' right-aligned with two decimals, and only the brand column keeps row filtering.
    ''' </summary>
    Private Sub grdVrobky_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grdVrobky.InitializeLayout
        Dim gridLayout As Infragistics.Win.UltraWinGrid.UltraGridLayout = e.Layout
        gridLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        gridLayout.Bands(0).Columns(0).Hidden = True
        With gridLayout.Bands(0).Columns("Kod_Zbozi")
            .Header.Caption = "Kat. číslo"
            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        End With
        With gridLayout.Bands(0).Columns("Vyrobce")
            .Header.Caption = "Značka"
        End With
        With gridLayout.Bands(0).Columns("Nazev")
            .Header.Caption = "Název"
            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        End With
        With gridLayout.Bands(0).Columns("Skladem")
            .Header.Caption = "Skladem"
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Format = "#0.00"
            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        End With
        With gridLayout.Bands(0).Columns("MJ_Min")
            .Header.Caption = "Minimum"
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Format = "#0.00"
            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        End With
        With gridLayout.Bands(0).Columns("Rezervace")
            .Header.Caption = "Rezervace"
            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Format = "#0.00"
            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        End With
    End Sub

    Private Sub grdVrobky_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grdVrobky.InitializeRow

    End Sub

    Private Sub grdVrobky_OnEdit() Handles grdVrobky.OnEdit

    End Sub

    ''' <summary>
    ''' The selected item becomes the current one for all later queries and actions and is
    ''' revalidated with the current quantity; focus then moves to the quantity with its text
    ''' selected, so a new amount can be typed at once.
    ''' </summary>
    Private Sub grdVrobky_OnSelectionChange() Handles grdVrobky.OnSelectionChange
        iIDSkupina = grdVrobky.SelectedID
        ValidateProduce()
        nmMnozstvi.Focus()
        nmMnozstvi.SelectAll()
    End Sub

    ''' <summary>
    ''' Rebuilds everything that depends on the current item, quantity and warehouse: the two-level
    ''' component grid, the stock, reservation, unit and name labels, the result message and the
    ''' enabled state of btnVyrobit and btnObjednat. On an exception, ErrorHandler is called and
    ''' controls keep whatever was set before it.
    ''' </summary>
    Private Sub ValidateProduce()
        Try
            ' Tab 1 is shown once a real item is chosen; 0 or -1 falls back to tab 0.
            If iIDSkupina > 0 Then
                Me.ITabControl1.Tabs(1).Selected = True
            Else
                Me.ITabControl1.Tabs(0).Selected = True
            End If

            Dim sSQl2 As String = ""
            Dim sSQL1 As String
            ' Two fixed header rows, one per component type, with IDs taken from
            ' enumKomponentaTyp; they form band 0 of the component grid.
            sSQL1 = "SELECT   " & Core.DatabaseAdapter.enumKomponentaTyp.Zbozi & " as ID , 'Potřeba zboží/materiálu (katalogové karty)' as Nazev" & _
                    "        UNION SELECT   " & Core.DatabaseAdapter.enumKomponentaTyp.Sluzby & " as ID , 'Dodatečné páce/služby (nezbožové karty)' as Nazev         "

            ' One row per bill-of-materials line of the current item, with ID_Typ exposed as
            ' ID_Parent so each line sits under its type's header. Potreba is the per-unit
            ' Mnozstvi times the entered quantity, and Dispozice is stock minus reservations here.
            ' State is 1 for goods only when Dispozice covers Potreba: Mnozstvi 2 and quantity 5
            ' need 10, so 8 available gives 0. Goods with no stock rows get a NULL Dispozice and
            ' so 0; service lines and other types are always 1.
            sSQl2 = "SELECT     SKLAD_Produkty_Kusovnik.ID, " &
                            "            SKLAD_Produkty_Kusovnik.ID_Typ as ID_Parent, " &
                            "            SKLAD_Produkty_Kusovnik.ID_Dil , " &
                            "            CASE WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & Core.DatabaseAdapter.enumKomponentaTyp.Zbozi & " THEN CASE WHEN Sklady.Skladem >= SKLAD_Produkty_Kusovnik.Mnozstvi * " & Database.cSQLnum(nmMnozstvi.Value) & " THEN 1 ELSE 0 END WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & Core.DatabaseAdapter.enumKomponentaTyp.Sluzby & " THEN 1 ELSE 1 END as State, " &
                            "           	CASE WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & Core.DatabaseAdapter.enumKomponentaTyp.Zbozi & " THEN std_Produkty.Kod_Zbozi WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & Core.DatabaseAdapter.enumKomponentaTyp.Sluzby & " THEN KS.Kod_Zbozi ELSE 'N/A' END as Kod_Zbozi, " &
                            "           	CASE WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & Core.DatabaseAdapter.enumKomponentaTyp.Zbozi & " THEN Skupiny.TecDoc_BrandName WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & Core.DatabaseAdapter.enumKomponentaTyp.Sluzby & " THEN '' ELSE '' END as Znacka, " &
                            "           	CASE WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & Core.DatabaseAdapter.enumKomponentaTyp.Zbozi & " THEN std_Produkty.Nazev_Polozky WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & Core.DatabaseAdapter.enumKomponentaTyp.Sluzby & " THEN KS.Nazev_Polozky ELSE 'N/A' END as Nazev_polozky, " &
                            "           	SKLAD_Produkty_Kusovnik.Mnozstvi * " & Database.cSQLnum(nmMnozstvi.Value) & " as Potreba, " &
                            "            CASE WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & Core.DatabaseAdapter.enumKomponentaTyp.Zbozi & " THEN Sklady.Skladem WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & Core.DatabaseAdapter.enumKomponentaTyp.Sluzby & " THEN NULL ELSE Null END as Dispozice, " &
                            "           	CASE WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & Core.DatabaseAdapter.enumKomponentaTyp.Zbozi & " THEN std_Produkty.MJednotka_Zkratka WHEN SKLAD_Produkty_Kusovnik.ID_Typ=" & Core.DatabaseAdapter.enumKomponentaTyp.Sluzby & " THEN KS.MJednotka_Zkratka ELSE 'N/A' END as MJednotka_Zkratka, " &
                            "			'' as StateImg  " &
                            "FROM       SKLAD_Produkty_Kusovnik " &
                            "			LEFT JOIN " &
                            "			SKLAD_Produkty Skupiny ON Skupiny.ID=SKLAD_Produkty_Kusovnik.ID_Dil " &
                            "           LEFT JOIN " &
                            "           std_Produkty ON SKLAD_Produkty_Kusovnik.ID_Dil=std_Produkty.ID " &
                            "           LEFT JOIN " &
                            "           std_Produkty PD ON SKLAD_Produkty_Kusovnik.ID_Dil=PD.ID " &
                            "           LEFT  JOIN " &
                            "           std_Produkty KS ON SKLAD_Produkty_Kusovnik.ID_Dil=KS.ID " &
                            "			LEFT JOIN " &
                            "			(SELECT SUM(MJ_Fifo) - Sum(isnull(MJ_Rezervace,0.00)) as Skladem , SKLAD_Produkty.ID_Parent " &
                            "               FROM SKLAD_Karty JOIN SKLAD_Produkty on SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID " &
                            "               WHERE  SKLAD_Karty.ID_Sklad=" & iIDSklad &
                            "              GROUP BY SKLAD_Produkty.ID_Parent) Sklady on SKLADY.ID_PArent=PD.ID" &
                            "              WHERE      SKLAD_Produkty_Kusovnik.ID_Celek=" & iIDSkupina & "             "

            Dim ds As New DataSet
            Dim da As New SqlClient.SqlDataAdapter(sSQL1, Database.Connection)
            Dim da2 As New SqlClient.SqlDataAdapter(sSQl2, Database.Connection)
            da.Fill(ds, "TblTop")
            da2.Fill(ds, "Tbl1")

            ' Links each component row to its header by ID_Parent; the constraints this overload
            ' creates make Add throw when a line's ID_Typ matches neither header, which ends in
            ' the catch before binding.
            ds.Relations.Add(ds.Tables("TblTop").Columns("ID"), ds.Tables("Tbl1").Columns("ID_Parent"))

            ' Binding to TblTop makes the headers band 0 and the related components band 1, the
            ' shape that both IxleZaGrid1 layout handlers expect.
            IxleZaGrid1.SetDataBinding(ds, "TblTop")
            Database.Close(da)
            Database.Close(da2)
            ' Both headers are expanded so components are visible without clicking; this relies on
            ' sSQL1 returning its two rows.
            IxleZaGrid1.Rows(0).Expanded = True
            IxleZaGrid1.Rows(1).Expanded = True

            ' Stock and reservation of the selected item in this warehouse, with two decimals; the
            ' unit text is copied into all three unit labels below.
            lblSkladem.Text = Format(Core.NETCore.Warehouse.SkladoveKarty.Skupina.MJSkladem(iIDSkupina, iIDSklad, False, False, True), "#0.00")
            lblRezervace.Text = Format(Core.NETCore.Warehouse.SkladoveKarty.Skupina.MJRezervace(iIDSkupina, iIDSklad), "#0.00")

            lblMJ.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Produkty.Skupina.MernaJednotka_Zakladni(iIDSkupina), 3)
            lblMJ2.Text = lblMJ.Text
            lblMJ3.Text = lblMJ.Text
            lblMena.Text = Currency.Currency.Zkratka

            lblVyrobek.Text = Produkty.Skupina.KodSkupiny(iIDSkupina) & " - " & Produkty.Skupina.Znacka(iIDSkupina)
            lblNazev.Text = Produkty.Skupina.Nazev(iIDSkupina)

            Dim Valid As ValidateResult = Vyroba.Produce.ValidateProduce(iIDSkupina, iIDSklad, nmMnozstvi.Value, nmCena.Value)
            ' The button is disabled first and re-enabled only for StateOK, so any other state,
            ' listed or not, leaves production unavailable. On StateOK the price field is
            ' overwritten with the validated unit price, which the next calls then use.
            btnVyrobit.Enabled = False
            Select Case Valid.State
                Case ValidateResult.ValidateStates.StateOK
                    lblResult.Text = "V pořádku"
                    btnVyrobit.Enabled = True
                    nmCena.Value = Valid.UnitPrice
                    lblResult.Appearance.Image = My.Resources.check_active_16
                Case ValidateResult.ValidateStates.ErrNoPrimarySupplier
                    lblResult.Text = "Není nastaven primární dodavatel"
                    lblResult.Appearance.Image = My.Resources.warning__2_

                Case ValidateResult.ValidateStates.ErrSkladMissing
                    lblResult.Text = "Pro některé položky není dostatečná zásoba"
                    lblResult.Appearance.Image = My.Resources.warning__2_
                Case ValidateResult.ValidateStates.ErrOther
                    lblResult.Text = "Jiná chyba"
                    lblResult.Appearance.Image = My.Resources.warning__2_
                Case Else
                    lblResult.Text = "Stav není k dispozici"
                    lblResult.Appearance.Image = My.Resources.warning__2_
            End Select
            ' Ordering is allowed exactly when producing is.
            btnObjednat.Enabled = btnVyrobit.Enabled

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Band 0 shows only the type captions as borderless grey rows without headers; band 1 hides
    ''' its first four columns (ID, ID_Parent, ID_Dil and State), so State is seen only through the
    ''' StateImg icon.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
            .InterBandSpacing = 0
            .Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            With .Bands(0)
                .Columns(0).Hidden = True
                .HeaderVisible = False
                .ColHeadersVisible = False
                .Indentation = 0
                .Override.RowSpacingBefore = 0
                .Override.RowSpacingAfter = 0
                .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
                .Override.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                .Override.CellAppearance.FontData.SizeInPoints = 11
                .Override.CellAppearance.BackColor = System.Drawing.Color.WhiteSmoke
            End With
            With .Bands(1)
                .Indentation = 0
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True
                .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
                .Override.RowAlternateAppearance.BackColor = System.Drawing.Color.White

                With .Columns("Kod_Zbozi")
                    .Header.Caption = "číslo skupiny"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With
                With .Columns("Znacka")
                    .Header.Caption = "Výrobce"
                End With
                With .Columns("Nazev_Polozky")
                    .Header.Caption = "Název (popis)"
                End With
                With .Columns("Potreba")
                    .Header.Caption = "Potřeba"
                    .Width = 70
                    .MaxWidth = 70
                    .MinWidth = 70
                    .LockedWidth = True
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"

                End With
                With .Columns("Dispozice")
                    .Header.Caption = "Dispozice"
                    .Width = 70
                    .MaxWidth = 70
                    .MinWidth = 70
                    .LockedWidth = True
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                End With
                With .Columns("MJednotka_Zkratka")
                    .Header.Caption = ""
                    .Width = 30
                    .MaxWidth = 30
                    .MinWidth = 30
                    .LockedWidth = True
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                End With
                With .Columns("StateImg")
                    .Header.Caption = ""
                    .Width = 30
                    .MaxWidth = 30
                    .MinWidth = 30
                    .LockedWidth = True
                    .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                End With
            End With
        End With
    End Sub

    ''' <summary>
    ''' Only component rows in band 1 get an icon; the two named appearances are created once on the
    ''' layout and then shared by every row, so repeated row initialisation adds no duplicates.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        If e.Row.Band.Index = 1 Then
            'vytvorit a pridat aparence s obrazkem 
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("APChecked") Then
                Dim ap As New Infragistics.Win.Appearance("APChecked")
                ap.Image = My.Resources.check_active_16
                IxleZaGrid1.DisplayLayout.Appearances.Add(ap)
            End If

            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("APUnChecked") Then
                Dim ap2 As New Infragistics.Win.Appearance("APUnChecked")
                ap2.Image = My.Resources.warning__2_
                IxleZaGrid1.DisplayLayout.Appearances.Add(ap2)
            End If

            ' Appending an empty string turns a DBNull State into text that Val reads as 0, so
            ' such a row gets the warning icon.
            If Val(e.Row.Cells("State").Value & "") = 1 Then
                e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("APChecked")
            Else
                e.Row.Cells("StateImg").Appearance = IxleZaGrid1.DisplayLayout.Appearances("APUnChecked")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the warehouse card of the component in this warehouse, only for rows whose ID_Parent
    ''' is 1 and whose ID_Dil is positive.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        If IxleZaGrid1.SelectedID("ID_Parent") = 1 Then
            'pozice na kusovnik
            Dim IDMat As Integer = IxleZaGrid1.SelectedID("ID_Dil")
            If IDMat > 0 Then
                Dim frm = SkladoveKarty.Skupina.GetNew.Open(IDMat, iIDSklad)
            End If
        End If
    End Sub

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        ValidateProduce()
    End Sub

    ''' <summary>
    ''' The form stays disabled for the whole operation and is re-enabled in Finally even on error.
    ''' ValidateProduce runs first so grid, labels and price are current; since it may replace
    ''' nmCena with the validated unit price, the second validation and FullProduce use that price.
    ''' After success the screen is refreshed and DialogResult OK is set, which closes the form when
    ''' shown as a dialog.
    ''' </summary>
    Private Sub btnVyrobit_Click(sender As Object, e As EventArgs) Handles btnVyrobit.Click
        Try
            Me.Enabled = False
            ValidateProduce()
            Dim Valid As ValidateResult = Vyroba.Produce.ValidateProduce(iIDSkupina, iIDSklad, nmMnozstvi.Value, nmCena.Value)
            If Valid.State = ValidateResult.ValidateStates.StateOK Then
                Dim res As ProduceResult = Vyroba.Produce.FullProduce(iIDSkupina, iIDSklad, nmMnozstvi.Value, nmCena.Value)
                ValidateProduce()
                MsgBox("Hotovo.", MsgBoxStyle.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MsgBox("Výrobu nelze provést", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Me.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Same sequence as btnVyrobit_Click, but calls OrderProduce; the message and DialogResult
    ''' follow whenever no exception is thrown.
    ''' </summary>
    Private Sub btnObjednat_Click(sender As Object, e As EventArgs) Handles btnObjednat.Click
        Try
            Me.Enabled = False
            ValidateProduce()
            Dim Valid As ValidateResult = Vyroba.Produce.ValidateProduce(iIDSkupina, iIDSklad, nmMnozstvi.Value, nmCena.Value)
            If Valid.State = ValidateResult.ValidateStates.StateOK Then
                Dim res As ProduceResult = Vyroba.Produce.OrderProduce(iIDSkupina, iIDSklad, nmMnozstvi.Value, nmCena.Value)
                ValidateProduce()
                MsgBox("Hotovo.", MsgBoxStyle.Information)
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                MsgBox("Výrobu nelze provést", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Me.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' These three buttons open the product card, the warehouse card for this warehouse and the
    ''' reservations view, all for the item currently in iIDSkupina.
    ''' </summary>
    Private Sub btnKarta_Click(sender As Object, e As EventArgs) Handles btnKarta.Click
        Produkty.Skupina.GetNew.Open(iIDSkupina)
    End Sub

    Private Sub btnSkladKarta_Click(sender As Object, e As EventArgs) Handles btnSkladKarta.Click
        SkladoveKarty.Skupina.GetNew.Open(iIDSkupina, iIDSklad)
    End Sub

    Private Sub btnRezervace_Click(sender As Object, e As EventArgs) Handles btnRezervace.Click
        SkladoveKarty.Skupina.GetNew.ShowUI_Rezervace(iIDSkupina)
    End Sub

    ''' <summary>
    ''' Every change of the filter text reruns the list query.
    ''' </summary>
    Private Sub txtHledaniDodavatele_ValueChanged(sender As Object, e As EventArgs) Handles txtHledaniDodavatele.ValueChanged
        NacistSeznamVyrobku()
    End Sub

    ''' <summary>
    ''' Export works on the item list, not the component grid; Aktualizovat reloads only the list
    ''' and does not rerun validation.
    ''' </summary>
    Private Sub IToolbar1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(grdVrobky)
            Case "Aktualizovat"
                NacistSeznamVyrobku()
        End Select
    End Sub

    ''' <summary>
    ''' Toggling the checkbox reloads the list with or without the below-minimum condition.
    ''' </summary>
    Private Sub chkPodMinimem_CheckedChanged(sender As Object, e As EventArgs) Handles chkPodMinimem.CheckedChanged
        NacistSeznamVyrobku()
    End Sub
End Class
