' Shows one supplier's price list in an Infragistics grid and joins each row to that supplier's
' cross-reference entries, so the user can see whether a supplier code is matched to a stock
' product and can create or edit that match. Nearly every action ends in the private Nacist.
' Nacist builds the query for the current supplier, lets the caption control rewrite it with the
' search text, and starts an asynchronous grid load. The async start and end events disable the
' toolbar and caption while loading, then re-enable them and recompute button state. iIDDodavatel
' is the shared state: changing it clears Initialized, and every Nacist run sets Initialized back
' to True.
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore.UI
Imports Core.CRemoteFunctions
Imports Core.Enums
Imports Ixleza.Controls
Imports Core.CExtentedProperties
Imports Core.CProdukty
Imports Core.NETCore.Produkty
Imports Core.NETCore.Stranky
Imports Core.NETCore.Partneri.Dodavatel
Public Class ctlPriceListEP

    ''' <summary>
    ''' Starts at -1, meaning no supplier is chosen, until the IDDodavatel setter or Nacist(Integer)
    ''' assigns one. Every query, delete, dialog and resolution lookup in this control uses this
    ''' value.
    ''' </summary>
    Dim iIDDodavatel As Integer = -1
#Region "Konstruktory"
    ''' <summary>
    ''' Registers the caption's searchable columns. The second argument is a column alias produced
    ''' by Nacist's SELECT, so renaming an alias there requires the same change here.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        IxlezaCaption1.AddSearchColumn("Objednací kód", "Cizi_Kod", True)
        IxlezaCaption1.AddSearchColumn("Výrobce/značka", "Znacka", False)
        IxlezaCaption1.AddSearchColumn("Název položky", "Cizi_Nazev", False)

        IxlezaCaption1.AddSearchColumn("Číslo skupiny", "CisloSkupiny", True)
        IxlezaCaption1.AddSearchColumn("Značka skupiny", "ZnackaSkupina", False)

    End Sub
#End Region
#Region "Vlastnosti"
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' False after a supplier change and True after any Nacist attempt. It becomes True even when
    ''' loading failed, because it is set in a Finally block.
    ''' </summary>
    Dim iInitialized As Boolean = False
    ''' <summary>
    ''' Inicializace stranky
    ''' </summary>
    ''' <remarks></remarks>
    Public Property Initialized() As Boolean
        Get
            Return iInitialized
        End Get
        Set(ByVal Value As Boolean)
            iInitialized = Value
        End Set
    End Property
    ''' <summary>
    ''' iD Dodavatele
    ''' </summary>
    ''' <remarks></remarks>
    Public Property IDDodavatel() As Integer
        Get
            Return iIDDodavatel
        End Get
        Set(ByVal Value As Integer)
            ' Only a different value marks the page stale. The setter never loads data itself, so
            ' the caller still has to trigger a load.
            If Value <> iIDDodavatel Then
                Initialized = False
            End If
            iIDDodavatel = Value

        End Set
    End Property
    ''' <summary>
    ''' nacteni ID dodavatele
    ''' </summary>
    ''' <param name="IDDodavatel"></param>
    ''' <remarks></remarks>
    Public Sub Nacist(ByVal IDDodavatel As Integer)
        ' Reloads only when the ID differs. Calling this with 12 while 12 is loaded does nothing,
        ' and so does calling it after the IDDodavatel property has already been set to the same
        ' number. Refreshing the current supplier goes through the private overload instead.
        If iIDDodavatel <> IDDodavatel Then

            Initialized = False
            iIDDodavatel = IDDodavatel
            Nacist()
        End If

    End Sub

    ''' <summary>
    ''' Central reload used by every handler below. The outer Try/Finally marks the page initialized
    ''' even if the inner block throws. The inner Catch reports the error through ErrorHandler
    ''' instead of propagating it.
    ''' </summary>
    Private Sub Nacist()
        Try

            Dim SQL As String
            Dim UseBrandResolution As Boolean
            Dim UsePrefixResolution As Boolean
            Try
                ' These two supplier settings control how strictly a price row must match a cross
                ' entry. The code must always match; the brand and the prefix must also match only
                ' when their setting is on.
                UsePrefixResolution = NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(iIDDodavatel)
                UseBrandResolution = NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(iIDDodavatel)

                ' The first LEFT JOIN uses a subquery limited to this supplier's
                ' SYSTEM_Kontakty_Cross rows, and it keeps every price row even when nothing
                ' matches. A matched row gets OverenyKod 1 and the cross ID in IDMinicross. An
                ' unmatched row gets 0 and -1, and its product columns come back null. Example:
                ' with brand resolution on and prefix resolution off, a row with code X1 and brand
                ' A joins only cross rows that have X1 and A. A price row that matches several
                ' cross rows appears once per match. OverenoImg is an empty placeholder that
                ' InitializeRow fills with an icon.
                SQL = "SELECT  SYSTEM_Kontakty_CenikEP.ID, " & _
                    "	       SYSTEM_Kontakty_CenikEP.ID_Kontakt,  " & _
                    "          CASE WHEN Minicross.ID is not null THEN 1 ELSE 0 END as OverenyKod , " & _
                    "			Skupiny.ID as IDSkupina,  " & _
                    "          isnull(Minicross.ID,-1) as IDMinicross , " & _
                    "	            SYSTEM_Kontakty_CenikEP.Prefix, " & _
                    "	            SYSTEM_Kontakty_CenikEP.Cizi_Kod,  " & _
                    "              SYSTEM_Kontakty_CenikEP.Znacka, " & _
                    "	            SYSTEM_Kontakty_CenikEP.Cizi_Nazev, " & _
                    "	            SYSTEM_Kontakty_CenikEP.Cena, " & _
                    "	            SYSTEM_Kontakty_CenikEP.MinMnozstvi, " & _
                    "	            SYSTEM_Kontakty_CenikEP.Datum, " & _
                    "	            SYSTEM_Kontakty_CenikEP.Datum_Akt , " & _
                    "	            SYSTEM_Kontakty_CenikEP.Cizi_vyrobni_cislo , " & _
                    "				'' as OverenoImg,  " & _
                    "              Skupiny.Kod_Zbozi as CisloSkupiny , " & _
                    "               Skupiny.TecDoc_BrandName as ZnackaSkupina" & _
                    " FROM			SYSTEM_Kontakty_CenikEP with (nolock)  " & _
                    "              LEFT JOIN  " & _
                    "              (SELECT ID, Cizi_Kod, Znacka,Prefix, ID_Produkt FROM SYSTEM_Kontakty_Cross with (nolock) WHERE ID_Kontakt=" & CStr(iIDDodavatel) & ") Minicross " & _
                    "               ON		Minicross.Cizi_Kod = SYSTEM_Kontakty_CenikEP.Cizi_Kod " & _
                    "							" & IIf(UseBrandResolution, " AND Minicross.Znacka = SYSTEM_Kontakty_CenikEP.Znacka ", "") & _
                    " " & _
                    "							" & IIf(UsePrefixResolution, " AND Minicross.Prefix = SYSTEM_Kontakty_CenikEP.Prefix  ", "") & _
                    " " & _
                    "               LEFT JOIN " & _
                    "               SKLAD_Produkty Skupiny with (nolock) " & _
                    "               ON Skupiny.ID=Minicross.ID_Produkt " & _
                    "WHERE			SYSTEM_Kontakty_CenikEP.ID_Kontakt=" & iIDDodavatel
                ' The caption control receives the complete query and returns the one actually
                ' run. The search columns registered in the constructor must therefore exist in
                ' this SELECT.
                SQL = IxlezaCaption1.SQL_GetTextQry(SQL)

                ' The load is asynchronous, so the grid may still be empty when Nacist returns.
                ' The OnAsyncLoadStart and OnAsyncLoadEnd handlers bracket the load and lock and
                ' unlock the UI.
                Grd.LoadDataAsync(SQL, True, Me.ParentForm, "Cizi_Kod", "ID")
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        Finally
            iInitialized = True
        End Try
    End Sub

    ''' <summary>
    ''' Fires when the CisloSkupiny cell, which InitializeLayout styles as a button, is clicked. It
    ''' either edits the existing cross entry or creates a new one from the row.
    ''' </summary>
    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton
        Select Case e.Cell.Column.Key
            Case "CisloSkupiny"
                'Podminka pokud je skupina a existuje minicross.
                If Val(e.Cell.Row.Cells("IDMinicross").Value & "") > 0 Or Val(e.Cell.Row.Cells("IDSkupina").Value & "") > 0 Then

                    ' Reloads only when the edit call reports True, so a cancelled edit leaves the
                    ' grid untouched.
                    If NETCore.Partneri.Partner.GetNew.SupplierEditCode(Val(e.Cell.Row.Cells("IDMinicross").Value & "")) Then
                        Nacist()
                    End If

                Else 'Pokud neexistuje Minicross 

                    'nacteni ID skupiny z radku 
                    Dim SkupinaID As Integer = Val(e.Cell.Row.Cells("IDSkupina").Value & "")
                    'predani skupinaID, idDodavatele lze kdyz je jediny Produkt jediny primarni a jediny aktivni
                    Dim SkupinaProductID As Integer = NETCore.Produkty.Produkt.GetID(SkupinaID, iIDDodavatel, True)

                    'Pokud funkce vrati cislo vetsi nez nula je vse OK.
                    If NETCore.Partneri.Partner.GetNew.SupplierAddCode(iIDDodavatel, Trim(e.Cell.Row.Cells("Cizi_Kod").Value & ""), _
                                                                    Trim(e.Cell.Row.Cells("Prefix").Value & ""), _
                                                                    Trim(e.Cell.Row.Cells("Znacka").Value & ""), _
                                                                    Trim(e.Cell.Row.Cells("Cizi_Nazev").Value & "")) > 0 Then

                        'Prekresleni gridu
                        Nacist()
                    End If

                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout after a data load. It hides the key columns and sets
    ''' captions, formats, widths, the status icon column and the button column.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Hides the first five columns by position. In the SELECT order these are ID, ID_Kontakt,
        ' OverenyKod, IDSkupina and IDMinicross, so reordering the query changes which columns
        ' disappear.
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Cizi_vyrobni_cislo").Hidden = True

        ' MULTILINE HEADER CAPTIONS
        e.Layout.Bands(0).Columns("Prefix").Header.Caption = "Prefix"
        ' The vbCrLf inside a caption relies on ColHeaderLines = 2 set above to show as a two-line
        ' header.
        e.Layout.Bands(0).Columns("Cizi_Kod").Header.Caption = "Objednací" & Microsoft.VisualBasic.vbCrLf & "číslo"
        e.Layout.Bands(0).Columns("Cizi_Nazev").Header.Caption = "Název" & Microsoft.VisualBasic.vbCrLf & "(u dodavatele)"
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = "Výrobce/značka" & Microsoft.VisualBasic.vbCrLf & "(u dodavatele)"
        e.Layout.Bands(0).Columns("Cena").Header.Caption = "MOC"
        e.Layout.Bands(0).Columns("MinMnozstvi").Header.Caption = "Min.odběr" & Microsoft.VisualBasic.vbCrLf & "množství"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum" & Microsoft.VisualBasic.vbCrLf & "(vytvoření)"
        e.Layout.Bands(0).Columns("Datum_Akt").Header.Caption = "Datum" & Microsoft.VisualBasic.vbCrLf & "(aktualizace)"
        e.Layout.Bands(0).Columns("CisloSkupiny").Header.Caption = "Číslo skup." & Microsoft.VisualBasic.vbCrLf & "Kat. číslo"
        e.Layout.Bands(0).Columns("ZnackaSkupina").Header.Caption = "Výrobce"
        e.Layout.Bands(0).Columns("Cizi_Vyrobni_cislo").Header.Caption = "Výrobní číslo (dle dodavatele)"
        ' FORMAT COLUMNS
        e.Layout.Bands(0).Columns("Cizi_Kod").Format = ""
        e.Layout.Bands(0).Columns("Cizi_Nazev").Format = ""
        ' Price uses three decimals with space-grouped thousands. Dates show minutes but no
        ' seconds.
        e.Layout.Bands(0).Columns("Cena").Format = "# ### ##0.000"
        e.Layout.Bands(0).Columns("MinMnozstvi").Format = "#0.00"
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm"
        e.Layout.Bands(0).Columns("Datum_Akt").Format = "dd.MM.yyyy HH:mm"
        e.Layout.Bands(0).Columns("Cizi_Vyrobni_cislo").Format = ""

        ' ALLIGN COLUMNS
        e.Layout.Bands(0).Columns("Cizi_Kod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Cizi_Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("MinMnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Datum_Akt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cizi_Vyrobni_cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        ' Brand and prefix text is grayed when that field does not take part in matching for this
        ' supplier. Each layout initialization looks both settings up again.
        If Not NETCore.Partneri.Dodavatel.Dodavatel.UseBrandResolution(iIDDodavatel) Then
            e.Layout.Bands(0).Columns("Znacka").CellAppearance.ForeColor = Color.DarkGray
        End If
        If Not NETCore.Partneri.Dodavatel.Dodavatel.UsePrefixResolution(iIDDodavatel) Then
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

        ' SKUPINOVA CISLA
        With e.Layout.Bands(0).Columns("OverenoImg")
            ' Icon-only status column. The header shows the check image, each cell's image is
            ' assigned in InitializeRow, and width is locked at 24 so auto-fit does not stretch
            ' it.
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

        ' Showing the button always lets ClickCellButton fire on every row. NullText shows a
        ' translated placeholder on unmatched rows, where CisloSkupiny is null.
        With e.Layout.Bands(0).Columns("CisloSkupiny")
            .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
            .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            .CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            .CellButtonAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .NullText = TSaver.TranslateObject("UNIVERSAL", "SETNEWSUPPLIERCODE", "(nastavit)")
            .CellButtonAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            .CellButtonAppearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.False
        End With

        ' Called after all defaults above, so whatever stored layout it applies comes last.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "CENIK_MOC_DODAVATELE_POLOZKY_7_1_944")
    End Sub

    ''' <summary>
    ''' Runs for each row as the grid creates it. The two named appearances are created once, on the
    ''' first row, and shared by every row afterwards.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Not (Grd.DisplayLayout.Appearances.Exists("APChecked")) Then
                Dim newAp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("APChecked")
                'Nastaveni image property
                newAp.Image = My.Resources.check_active_16
                Grd.DisplayLayout.Appearances.Add(newAp)
            End If

            If Not (Grd.DisplayLayout.Appearances.Exists("APUnChecked")) Then
                Dim newAp As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("APUnChecked")
                'Nastaveni image property
                newAp.Image = My.Resources.check_inactive_16_b
                Grd.DisplayLayout.Appearances.Add(newAp)
            End If

            ' OverenyKod 1 gets the active check. A 0 or a null, which becomes "" and then Val 0,
            ' gets the inactive one. The empty Catch means any failure here simply leaves that row
            ' without an icon.
            If Val(e.Row.Cells("OverenyKod").Value & "") = 1 Then
                e.Row.Cells("OverenoImg").Appearance = Grd.DisplayLayout.Appearances("APChecked")
            Else
                e.Row.Cells("OverenoImg").Appearance = Grd.DisplayLayout.Appearances("APUnChecked")
            End If

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Set_Tlacitka()
        ' The four row-dependent tools follow whether any row is selected. Add, Import, Export,
        ' DeleteAll and refresh are not affected. This method is called on selection change and at
        ' the end of each load.
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("EditSupplierCode").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("DeleteSupplierCode").SharedProps.Enabled = True

        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("EditSupplierCode").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("DeleteSupplierCode").SharedProps.Enabled = False

        End If
    End Sub
    ''' <summary>
    ''' Kliknuti na tlacitko toolbaru
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick 'Kliknuti na tlacitko toolbaru
        ' Any exception from the tool handlers is shown to the user as a message with
        ' Err.Description.
        Try
            Select Case e.Tool.Key
                Case "Add"
                    Add()
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
                Case "DeleteAll"
                    ' Clears the whole price list of the current supplier after confirmation, then
                    ' reloads it.
                    If MsgboxTranslated("Opravdu odstranit všechny položky MO ceníku?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                        NETCore.Partneri.Dodavatel.CenikEP.Clear(iIDDodavatel)
                        Nacist()
                    End If
                Case "Export"
                    Export()
                Case "Import"
                    Import()
                Case "Aktualizovat"
                    Nacist()
                Case "EditSupplierCode"

                    'Podminka pokud je skupina a existuje minicross.
                    If Grd.SelectedID("IDMinicross") > 0 Or Grd.SelectedID("IDSkupina") > 0 Then

                        If NETCore.Partneri.Partner.GetNew.SupplierEditCode(Grd.SelectedID("IDMinicross")) Then
                            Nacist()
                        End If

                    Else 'Pokud neexistuje Minicross 
                        'nacteni ID skupiny z radku 
                        Dim SkupinaID As Integer = Grd.SelectedID("IDSkupina")

                        'nacteni ID skupiny z radku 
                        Dim SkupinaProductID As Integer = NETCore.Produkty.Produkt.GetID(SkupinaID, iIDDodavatel, True)

                        If NETCore.Partneri.Partner.GetNew.SupplierAddCode(iIDDodavatel, Grd.SelectedValue("Cizi_Kod"), Grd.SelectedValue("Prefix"), Grd.SelectedValue("Znacka"), Grd.SelectedValue("Cizi_Nazev")) > 0 Then
                            Nacist()
                        End If
                    End If

                Case "DeleteSupplierCode"
                    ' Removes cross entries for the selected rows. Only rows where both
                    ' IDMinicross and IDSkupina are positive are deleted. The grid reloads once
                    ' after the loop, not after each deletion.
                    If MsgboxTranslated("Opravdu odstranit vybrané položky minicrossu?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                        For Each aRow As Infragistics.Win.UltraWinGrid.UltraGridRow In Grd.Selected.Rows
                            If Val(aRow.Cells("IDMinicross").Value & "") > 0 And Val(aRow.Cells("IDSkupina").Value & "") > 0 Then
                                NETCore.Prevodniky.Minicross.Delete(aRow.Cells("IDMinicross").Value)

                            End If
                        Next
                        Nacist()
                    End If

            End Select
        Catch ex As Exception
            MsgboxTranslated(Err.Description)
        End Try
    End Sub

#End Region
#Region "Tlacitka"
    Private Sub mn_Novy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add()
    End Sub

    Private Sub mn_Otevrit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit()
    End Sub
    ''' <summary>
    ''' nacteni z db
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mn_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    '///////////////////////////////////////////////////////////////////////////////////////////////////
#End Region

#Region "Udalosti"
    ''' <summary>
    ''' The new row ID is requested from the database before the dialog opens. The grid reloads only
    ''' when the dialog returns OK.
    ''' </summary>
    Private Sub Add()
        Dim Frm As New frmPriceListEPItem(NETCore.Database.NewID("SYSTEM_Kontakty_CenikEP"), IDDodavatel, True)
        If Frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Edit()


        ' Uses the supplier from the field, not the property. Both hold the same value.
        Try
            ' Opens the selected row by its ID; any exception here is reported.
            Dim Frm As New frmPriceListEPItem(Grd.SelectedID, iIDDodavatel, False)
            If Frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' odstraneni ceny materialu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Delete()
        ' Stops unless the user confirms. The message text comes from a localized string table.
        If MsgboxTranslated(Translator.LocalizedString(294), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        Dim Cmd As New Data.SqlClient.SqlCommand
        Cmd.Connection = NETCore.Database.Connection

        Try
            ' One command object is reused for a separate DELETE per selected ID. If one delete
            ' throws, the loop stops: earlier rows stay deleted and the grid is not reloaded. The
            ' Finally block closes the command in every case.
            For Each x As Integer In Grd.SelectedIDs
                Cmd.CommandText = "DELETE SYSTEM_Kontakty_CenikEP where ID=" & x
                Cmd.ExecuteNonQuery()
            Next
            ' A single reload after all deletes refreshes the grid once.
            Nacist()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(Cmd)
        End Try

    End Sub

    Private Sub Export()
        ' The group-number column is switched to Default style for the export and restored to an
        ' always-visible Button afterwards. If ExportGrid throws, the restore lines do not run and
        ' the column keeps the Default style.
        Grd.DisplayLayout.Bands(0).Columns("CisloSkupiny").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Default
        NETCore.Exporting.DataExporter.ExportGrid(Grd)
        Grd.DisplayLayout.Bands(0).Columns("CisloSkupiny").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Grd.DisplayLayout.Bands(0).Columns("CisloSkupiny").Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button

    End Sub

    Private Sub Import()
        ' The grid reloads after the import dialog closes, whatever result the dialog returned.
        Dim Frm As New frmPriceListEPImport(iIDDodavatel)
        Frm.ShowDialog()
        Nacist()
    End Sub

    ''' <summary>
    ''' hledani v db
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        ' A search only reruns Nacist; the caption applies the search text when it rewrites the
        ' query.
        Nacist()
    End Sub
    ''' <summary>
    ''' zmena data gridu
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub
    ''' <summary>
    ''' Provedeni nacteni
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        ' Re-enables what OnAsyncLoadStart disabled, then recomputes toolbar state for the new
        ' selection.
        UltraToolbarsManager1.Enabled = True
        IxlezaCaption1.Enabled = True
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' spusteni nacteni
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        ' Disables the toolbar and search caption so no new load or action can start during a
        ' load.
        UltraToolbarsManager1.Enabled = False
        IxlezaCaption1.Enabled = False
    End Sub
    Private Sub IxleZaGrid1_OnPageCountChanged(ByVal Pages As Integer) Handles Grd.OnPageCountChanged
        ' Shows a warning panel when the grid has more than one page and closes it otherwise. The
        ' warning text says filtering and sorting apply only to the current page.
        If Grd.Pager.PageCount > 1 Then
            IxlezaInfoPanel1.InitInfoPanel("Zobrazení obsahuje více stran.", "Filtrování a řazení pracuje pouze s aktuální stranou", IxlezaInfoPanel.LabelTypes.WarningLabel, False)
        Else
            IxlezaInfoPanel1.CloseInfoPanel()
        End If
    End Sub

#End Region

End Class
