' Shows one supplier's price-list items in a grid and marks each item by whether its order code
' matched a cross-reference entry of the same supplier, along with the product group reached
' through that entry. A caller picks the supplier with Nacist(ID), or sets IDDodavatel, which only
' clears the Initialized flag. The private Nacist then builds the query, passes it through the
' caption's search and starts an asynchronous grid load. Grid events shape the columns, choose
' each row's verified icon and lock the toolbar and caption while loading. Every toolbar or
' cell-button action that changes data finishes by calling Nacist again, so iIDDodavatel and
' iInitialized are the state they all share.
Imports Core.NETCore.Partneri
Imports Core.NETCore
Imports Ixleza.Controls
Imports Core.NETCore.UI


Public Class Synaptic_Kontakty_Ceniky_Polozky
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Supplier whose items are shown. It is -1 until one is chosen, and it feeds every query and
    ''' the brand/prefix resolution checks.
    ''' </summary>
    Private iIDDodavatel As Integer = -1
    Private Loaded As Boolean = False
    ''' <summary>
    ''' True once a load attempt has run for the current supplier. While it is False, the public
    ''' Nacist reloads even when the ID has not changed.
    ''' </summary>
    Private iInitialized As Boolean = False

    Public Sub New()
        InitializeComponent()
        ' The field names match the column aliases of the query in Nacist, including CisloSkupiny
        ' and ZnackaSkupina from the joined product table, so they must stay in step with that
        ' query.
        Me.IxlezaCaption1.AddSearchColumn("Objednací kód", "Cizi_Kod", True)
        Me.IxlezaCaption1.AddSearchColumn("Výrobce/značka", "Znacka", False)
        Me.IxlezaCaption1.AddSearchColumn("Název položky", "Cizi_Nazev", False)
        Me.IxlezaCaption1.AddSearchColumn("Číslo skupiny", "CisloSkupiny", True)
        Me.IxlezaCaption1.AddSearchColumn("Značka skupiny", "ZnackaSkupina", False)
    End Sub

    Public Property Initialized() As Boolean
        Get
            Return iInitialized
        End Get
        Set(ByVal value As Boolean)
            iInitialized = value
        End Set
    End Property


    ''' <summary>
    ''' Changing the ID does not reload by itself. For example, after IDDodavatel = 5 (previously
    ''' 3), Initialized is False, so a later Nacist(5) passes its check and loads.
    ''' </summary>
    Public Property IDDodavatel() As Integer
        Get
            Return iIDDodavatel
        End Get
        Set(ByVal value As Integer)
            If value <> iIDDodavatel Then
                Initialized = False
            End If
            iIDDodavatel = value
        End Set
    End Property

    ''' <summary>
    ''' Reloads when the ID differs from the current one or the current supplier is not yet
    ''' initialized. Calling it again with the same, already loaded supplier does not refresh the grid.
    ''' </summary>
    Public Sub Nacist(ByVal IDDodavatel As Integer)
        If Me.iIDDodavatel <> IDDodavatel OrElse Not Initialized Then
            Initialized = False
            Me.iIDDodavatel = IDDodavatel
            ' Both fields are set before the reload because the private Nacist reads only
            ' iIDDodavatel.
            Nacist()
        End If
    End Sub
    ''' <summary>
    ''' Reloads the current supplier unconditionally. The Finally sets iInitialized even when
    ''' building or starting the load fails, so the public Nacist will not retry the same ID until
    ''' the ID changes or Initialized is reset.
    ''' </summary>
    Private Sub Nacist()
        Try

            Dim Usep_Prefix As Boolean
            Dim UseBrand As Boolean

            Try

                ' These two per-supplier flags decide whether the cross-reference join must also
                ' match brand and prefix. With brand on and prefix off, a price row with code A1
                ' and brand X matches only cross rows with code A1 and brand X, whatever their
                ' prefix.
                Usep_Prefix = Core.NETCore.Partneri.Dodavatel.UsePrefixResolution(iIDDodavatel)
                UseBrand = Core.NETCore.Partneri.Dodavatel.UseBrandResolution(iIDDodavatel)

                Dim strQryLevel1 As String
                ' The Minicross subquery limits cross entries to this supplier. The LEFT JOINs
                ' keep unmatched price rows, which get OverenyKod 0, IDMinicross -1 and null group
                ' columns. A group appears only through a matched cross row. If several cross rows
                ' match one price row, that row appears once per match. OverenoImg is an empty
                ' placeholder that InitializeRow fills with an icon.
                strQryLevel1 = "SELECT  SYSTEM_Kontakty_Cenik.ID, " & _
                    "	       SYSTEM_Kontakty_Cenik.ID_Kontakt, " & _
                    "           CASE WHEN Minicross.ID is not null THEN 1 ELSE 0 END as OverenyKod , " & _
                    "			Skupiny.ID as IDSkupina, " & _
                    "           isnull(Minicross.ID,-1) as IDMinicross , " & _
                    "	            SYSTEM_Kontakty_Cenik.Prefix, " & _
                    "	            SYSTEM_Kontakty_Cenik.Cizi_Kod, " & _
                    "               SYSTEM_Kontakty_Cenik.Znacka, " & _
                    "	            SYSTEM_Kontakty_Cenik.Cizi_Nazev, " & _
                    "	            SYSTEM_Kontakty_Cenik.Cena, " & _
                    "	            SYSTEM_Kontakty_Cenik.MinMnozstvi, " & _
                    "	            SYSTEM_Kontakty_Cenik.Datum, " & _
                    "	            SYSTEM_Kontakty_Cenik.Datum_Akt , " & _
                    "	            SYSTEM_Kontakty_Cenik.Cizi_vyrobni_cislo , " & _
                    "				'' as OverenoImg, " & _
                    "               Skupiny.Kod_Zbozi as CisloSkupiny , " & _
                    "               Skupiny.TecDoc_BrandName as ZnackaSkupina " & _
                    "FROM			SYSTEM_Kontakty_Cenik with (nolock) " & _
                    "               LEFT JOIN " & _
                    "               (SELECT ID, Cizi_Kod, Znacka,Prefix, ID_Produkt " & _
                    "FROM SYSTEM_Kontakty_Cross with (nolock) " & _
                    "WHERE ID_Kontakt=" & iIDDodavatel & ") Minicross " & _
                    "               ON		Minicross.Cizi_Kod = SYSTEM_Kontakty_Cenik.Cizi_Kod " & _
                    "							" & IIf(UseBrand, " AND Minicross.Znacka = SYSTEM_Kontakty_Cenik.Znacka ", "") & " " & _
                    "							" & IIf(Usep_Prefix, " AND Minicross.Prefix = SYSTEM_Kontakty_Cenik.Prefix  ", "") & " " & _
                    "               LEFT JOIN " & _
                    "               SKLAD_Produkty Skupiny with (nolock) " & _
                    "               ON Skupiny.ID=Minicross.ID_Produkt " & _
                "WHERE			SYSTEM_Kontakty_Cenik.ID_Kontakt=" & iIDDodavatel


                ' The caption's current search settings are applied to the query text before it is
                ' loaded.
                strQryLevel1 = IxlezaCaption1.SQL_GetTextQry(strQryLevel1)
                ' The load is asynchronous, so the layout and row events and
                ' OnAsyncLoadStart/OnAsyncLoadEnd fire after this method has returned.
                Grd.LoadDataAsync(strQryLevel1, True, Me.ParentForm, "Cizi_Kod", "ID")

            Catch ex As Exception
                ' Failures are reported through ErrorHandler and not rethrown, so callers such as
                ' the toolbar handler never see them.
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

            End Try
        Finally
            iInitialized = True


        End Try

    End Sub
    ''' <summary>
    ''' Clicking the group button either edits the row's existing cross entry or creates a new code
    ''' from the row's own values. Both paths reload only when the dialog reports success.
    ''' </summary>
    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton
        Select Case e.Cell.Column.Key
            Case "CisloSkupiny"
                ' Concatenating "" turns a null cell into an empty string, and Val of that is 0.
                ' An unmatched row therefore has IDMinicross -1 and IDSkupina 0, fails both tests
                ' and goes to the add branch. Because the group is joined through the cross row, a
                ' positive IDSkupina comes only with a positive IDMinicross.
                If Val(e.Cell.Row.Cells("IDMinicross").Value & "") > 0 Or Val(e.Cell.Row.Cells("IDSkupina").Value & "") > 0 Then
                    'v minicrossu je kod
                    If Partner.GetNew.SupplierEditCode(Val(e.Cell.Row.Cells("IDMinicross").Value & "")) Then
                        Nacist()
                    End If
                Else
                    'minicrossu kod neni
                    Dim IDProdukerta As Integer = Val(e.Cell.Row.Cells("IDSkupina").Value & "")
                    Dim PrimaryIDProukt As Integer = Produkty.Produkt.GetID(IDProdukerta, iIDDodavatel, True)
                    ' A result greater than 0 counts as success. The code, prefix, brand and name
                    ' are taken trimmed from the clicked row, and null cells are passed as empty
                    ' strings.
                    If Partner.GetNew.SupplierAddCode(iIDDodavatel, Trim(e.Cell.Row.Cells("Cizi_Kod").Value & ""), Trim(e.Cell.Row.Cells("Prefix").Value & ""), Trim(e.Cell.Row.Cells("Znacka").Value & ""), Trim(e.Cell.Row.Cells("Cizi_Nazev").Value & "")) > 0 Then
                        Nacist()
                    End If
                End If

        End Select
    End Sub

    ''' <summary>
    ''' Runs when the grid receives the query's structure, so every column key used here must exist
    ''' in the query. Columns 0 to 4 are hidden by position, which covers ID, ID_Kontakt,
    ''' OverenyKod, IDSkupina and IDMinicross only while the select list keeps that order.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        Me.Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
        Me.Grd.DisplayLayout.Bands(0).Columns("Cizi_vyrobni_cislo").Hidden = True

        e.Layout.Bands(0).Columns("Prefix").Header.Caption = "Prefix"
        e.Layout.Bands(0).Columns("Cizi_Kod").Header.Caption = "Objednací" & vbNewLine & "číslo"
        e.Layout.Bands(0).Columns("Cizi_Nazev").Header.Caption = "Název" & vbNewLine & "(u dodavatele)"
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = "Výrobce/značka" & vbNewLine & "(u dodavatele)"
        e.Layout.Bands(0).Columns("Cena").Header.Caption = "Nákupní" & vbNewLine & "cena"
        e.Layout.Bands(0).Columns("MinMnozstvi").Header.Caption = "Min.odběr" & vbNewLine & "množství"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum" & vbNewLine & "(vytvoření)"
        e.Layout.Bands(0).Columns("Datum_Akt").Header.Caption = "Datum" & vbNewLine & "(aktualizace)"
        e.Layout.Bands(0).Columns("CisloSkupiny").Header.Caption = "Číslo skup." & vbNewLine & "Kat. číslo"
        e.Layout.Bands(0).Columns("ZnackaSkupina").Header.Caption = "Výrobce"
        e.Layout.Bands(0).Columns("Cizi_Vyrobni_cislo").Header.Caption = "Výrobní číslo (dle dodavatele)"

        e.Layout.Bands(0).Columns("Cizi_Kod").Format = ""
        e.Layout.Bands(0).Columns("Cizi_Nazev").Format = ""
        ' Groups the integer digits with literal spaces and always shows three decimals. The
        ' decimal mark follows the current culture.
        e.Layout.Bands(0).Columns("Cena").Format = "# ### ##0.000"
        e.Layout.Bands(0).Columns("MinMnozstvi").Format = "#0.00"
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm"
        e.Layout.Bands(0).Columns("Datum_Akt").Format = "dd.MM.yyyy HH:mm"
        e.Layout.Bands(0).Columns("Cizi_Vyrobni_cislo").Format = ""


        e.Layout.Bands(0).Columns("Cizi_Kod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Cizi_Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MinMnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Datum_Akt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cizi_Vyrobni_cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left


        ' A brand or prefix that this supplier's resolution ignores takes no part in the join in
        ' Nacist, so that column is shown greyed out.
        If Not Core.NETCore.Partneri.Dodavatel.UseBrandResolution(iIDDodavatel) Then
            e.Layout.Bands(0).Columns("Znacka").CellAppearance.ForeColor = Color.DarkGray
        End If
        If Not Core.NETCore.Partneri.Dodavatel.UsePrefixResolution(iIDDodavatel) Then
            e.Layout.Bands(0).Columns("Prefix").CellAppearance.ForeColor = Color.DarkGray
        End If

        e.Layout.Bands(0).Columns("Prefix").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cizi_Kod").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Znacka").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        e.Layout.Bands(0).Columns("Prefix").Width = 40
        e.Layout.Bands(0).Columns("Cizi_Kod").Width = 80
        e.Layout.Bands(0).Columns("Znacka").Width = 80
        e.Layout.Bands(0).Columns("Cizi_Nazev").Width = 120
        e.Layout.Bands(0).Columns("Cizi_Vyrobni_cislo").Width = 80


        ' The header carries the check icon in place of text. Each cell gets its checked or
        ' unchecked image in InitializeRow. The width is fixed at 24 and filtering is turned off
        ' because the column holds only an icon.
        With e.Layout.Bands(0).Columns("OverenoImg")
            .Header.Caption = ""
            .Header.Appearance.Image = My.Resources.check_active_16
            .Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .Header.Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False


            .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .Width = 24
            .MaxWidth = 24
            .LockedWidth = True
            .MinWidth = 24
            .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
        End With
        ' The group number is shown as an always-visible button that triggers Grd_ClickCellButton.
        ' The translated NullText labels rows that have no group yet, which are exactly the rows
        ' whose click takes the add branch.
        With e.Layout.Bands(0).Columns("CisloSkupiny")
            .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle


            .NullText = TSaver.TranslateObject("UNIVERSAL", "SETNEWSUPPLIERCODE", "(nastavit)")
            .CellButtonAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .CellButtonAppearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.False


        End With

        ' The saved layout is applied last, so anything it restores overrides the defaults set
        ' above.
        Me.IxlezaCaption1.GridLayout.LoadVzhled(Me.Grd, "CENIK_DODAVATELE_POLOZKY_7_1_944")

    End Sub

    ''' <summary>
    ''' Runs for each loaded row. The two shared appearances are created on the first row and reused
    ''' after that. An OverenyKod of 1, meaning a matched cross entry, gets the active check image,
    ''' and any other value gets the inactive one.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            If Not Grd.DisplayLayout.Appearances.Exists("APChecked") Then
                Dim AP As New Infragistics.Win.Appearance("APChecked")
                AP.Image = My.Resources.check_active_16
                Grd.DisplayLayout.Appearances.Add(AP)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("APUnChecked") Then
                Dim AP As New Infragistics.Win.Appearance("APUnChecked")
                AP.Image = My.Resources.check_inactive_16_b
                Grd.DisplayLayout.Appearances.Add(AP)
            End If
            If Val(e.Row.Cells("OverenyKod").Value & "") = 1 Then
                e.Row.Cells("OverenoImg").Appearance = Grd.DisplayLayout.Appearances("APChecked")
            Else
                e.Row.Cells("OverenoImg").Appearance = Grd.DisplayLayout.Appearances("APUnChecked")
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Enables the four row-dependent tools only while at least one row is selected. It is called
    ''' on selection change and after each load finishes.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("EditSupplierCode").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("DeleteSupplierCode").SharedProps.Enabled = True

        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("EditSupplierCode").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("DeleteSupplierCode").SharedProps.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Dispatches toolbar commands by key. Any exception raised here is shown to the user as a
    ''' message box built from Err.Description.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    Add()
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
                Case "DeleteAll"
                    ' The grid reloads whichever way the user answers.
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit všechny položky ceníku dodavatele?", MsgBoxStyle.Question Or MsgBoxStyle.Exclamation Or MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        Core.NETCore.Partneri.Dodavatel.Cenik.Clear(iIDDodavatel)
                    End If
                    Nacist()
                Case "Export"
                    Export()
                Case "Import"
                    Import()
                Case "RefreshProducts"
                    ' The dialog opens only when the user holds the permission with the number
                    ' passed here, and the grid is not reloaded afterwards.
                    If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7804) Then
                        Dim fAktualizaceCenProduktu As New AktualizaceCenProduktu(iIDDodavatel)
                        fAktualizaceCenProduktu.ShowDialog()
                    End If
                Case "Aktualizovat"
                    Nacist()
                Case "EditSupplierCode"
                    ' Unlike the cell button, which uses Or, this branch needs both IDs to be
                    ' positive before it edits. Otherwise it creates a code from the selected
                    ' row's values.
                    If Grd.SelectedID("IDMinicross") > 0 And Grd.SelectedID("IDSkupina") > 0 Then
                        'v minicrossu je kod
                        If Partner.GetNew.SupplierEditCode(Grd.SelectedID("IDMinicross")) Then
                            Nacist()
                        End If
                    Else
                        'minicrossu kod neni
                        Dim IDProdukerta As Integer = Grd.SelectedID("IDSkupina")
                        Dim PrimaryIDProukt As Integer = Produkty.Produkt.GetID(IDProdukerta, iIDDodavatel, True)
                        If Partner.GetNew.SupplierAddCode(iIDDodavatel, Grd.SelectedValue("Cizi_Kod"), Grd.SelectedValue("Prefix"), Grd.SelectedValue("Znacka"), Grd.SelectedValue("Cizi_Nazev")) > 0 Then
                            Nacist()
                        End If
                    End If
                Case "DeleteSupplierCode"
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané položky minicrossu?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, "") = MsgBoxResult.Yes Then
                        Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow
                        For Each Row In Me.Grd.Selected.Rows
                            ' Rows without a matched cross entry are skipped. Each matched entry
                            ' is deleted by its own ID, and the grid reloads once after the loop.
                            If Val(Row.Cells("IDMinicross").Value & "") > 0 And Val(Row.Cells("IDSkupina").Value & "") > 0 Then
                                Prevodniky.Minicross.Delete(Row.Cells("IDMinicross").Value)
                            End If
                        Next
                        Nacist()
                    End If
            End Select
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    Private Sub mn_Novy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add()
    End Sub

    Private Sub mn_Otevrit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit()
    End Sub

    Private Sub mn_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub
    ''' <summary>
    ''' A new ID is reserved in SYSTEM_Kontakty_Cenik before the dialog opens. The dialog gets True
    ''' here and False in Edit, and the grid reloads only when it closes with OK.
    ''' </summary>
    Private Sub Add()
        Dim ID As Integer = Core.NETCore.Database.NewID("SYSTEM_Kontakty_Cenik")
        Dim frmKontakty As New Add_Cenik_Polozka(ID, iIDDodavatel, True)
        If frmKontakty.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Edit()
        Try
            ' Opens the first selected row. When nothing is selected, the exception is caught and
            ' nothing happens.
            Dim frmKontakty As New Add_Cenik_Polozka(Me.Grd.Selected.Rows(0).Cells("ID").Value, iIDDodavatel, False)
            If frmKontakty.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' One command object is reused for every selected ID, with its parameters cleared each time,
    ''' and a single reload follows. The Finally releases the command through Database.Close whether
    ''' or not a delete fails.
    ''' </summary>
    Private Sub Delete()
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        Dim cmdQry As New SqlClient.SqlCommand
        cmdQry.Connection = Core.NETCore.Database.Connection
        Try
            For Each ID As Integer In Me.Grd.SelectedIDs

                cmdQry.CommandText = "DELETE SYSTEM_Kontakty_Cenik where ID=@ID"
                cmdQry.Parameters.Clear()
                cmdQry.Parameters.AddWithValue("@ID", ID)
                cmdQry.ExecuteNonQuery()
            Next
            Nacist()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            Database.Close(cmdQry)
        End Try
    End Sub

    Private Sub Export()
        ' The group column is switched to the default style for the export and then restored to an
        ' always-visible button, so the exported data holds ordinary cell values.
        Me.Grd.DisplayLayout.Bands(0).Columns("CisloSkupiny").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default
        Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

        Me.Grd.DisplayLayout.Bands(0).Columns("CisloSkupiny").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Me.Grd.DisplayLayout.Bands(0).Columns("CisloSkupiny").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button

    End Sub
    ''' <summary>
    ''' The grid reloads after the import dialog closes, whatever its result.
    ''' </summary>
    Private Sub Import()
        Dim frmImportOdberatele As New ImportCenik(iIDDodavatel)
        frmImportOdberatele.ShowDialog()
        Nacist()
    End Sub

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' A new search reloads the grid, and Nacist applies the caption's search settings to the
    ''' query.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Call Edit()
    End Sub

    ''' <summary>
    ''' Re-enables the toolbar and caption that were locked at load start and refreshes the tool
    ''' states for the new selection.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Me.UltraToolbarsManager1.Enabled = True
        Me.IxlezaCaption1.Enabled = True
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Locks the toolbar and search caption while rows are still arriving, so no action or new
    ''' search runs against a partly loaded grid.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        Me.UltraToolbarsManager1.Enabled = False
        Me.IxlezaCaption1.Enabled = False

    End Sub

    ''' <summary>
    ''' With more than one page, an info panel warns that filtering and sorting cover only the
    ''' current page. It is closed once the result fits on one page.
    ''' </summary>
    Private Sub IxleZaGrid1_OnPageCountChanged(ByVal Pages As Integer) Handles Grd.OnPageCountChanged
        If Grd.Pager.PageCount > 1 Then
            Me.IxlezaInfoPanel1.InitInfoPanel("Zobrazení obsahuje více stran.", "Filtrování a řazení pracuje pouze s aktuální stranou", Core.IxlezaInfoPanel.LabelTypes.Warning, False)
        Else
            Me.IxlezaInfoPanel1.CloseInfoPanel()
        End If
    End Sub

End Class
