' Shows a grid of the individual fixed prices stored for one partner in SYSTEM_Kontakty_Indivceny,
' each tied either to a single product or to a whole group, and provides add, edit, delete,
' import, export and minimum-margin switching. The public Nacist stores the partner ID, and the
' private Nacist builds the query, runs it through the caption/search control, loads the grid and
' then refreshes the toolbar. Every action that changes data calls the private Nacist again to
' reload. iIDPartner is the shared state, so the public Nacist must run before Add or Import are
' used.
Imports Core

Public Class Kontakty_IndivCeny
    ''' <summary>
    ''' Stays -1 until the public Nacist sets it; the query, Add and Import all use this value.
    ''' </summary>
    Dim iIDPartner As Integer = -1

    ''' <summary>
    ''' Entry point for the host form: remembers the partner and loads its prices right away.
    ''' </summary>
    Public Sub Nacist(ByVal IDPartner As Integer)
        iIDPartner = IDPartner

        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            Dim STR As String = ""

            ' Column order matters: the first four columns (ID, ID_Produkt, ID_Skupina, NaSkupinu)
            ' are hidden by index in Grd_InitializeLayout. When NaSkupinu is non-zero, the group's
            ' purchase price is used and Dodavatel shows 'Na skupinu'; otherwise the product's
            ' price and its supplier's abbreviation are used. Marze is the markup over purchase
            ' price, for example purchase 80 and Cena 100 give 100 / 80 * (100 - 80) = 25. A
            ' purchase price of 0 yields 100 instead of dividing by zero. The currency
            ' abbreviation is embedded as a literal text column.
            STR = "SELECT     SYSTEM_Kontakty_Indivceny.ID,  " & vbTab & vbTab & vbTab &
                "Produkty.ID AS ID_Produkt,  " & vbTab & vbTab & vbTab &
                "Skupiny.ID AS ID_Skupina,  " & vbTab & vbTab & vbTab &
                "SYSTEM_Kontakty_Indivceny.NaSkupinu , " & vbTab & vbTab & vbTab &
                "Skupiny.Kod_Zbozi ,  " & vbTab & vbTab & vbTab &
                "Skupiny.TecDoc_BrandName as Vyrobce, " & vbTab & vbTab & vbTab &
                "CASE WHEN isnull(SYSTEM_Kontakty_Indivceny.NaSkupinu,0) = 0 THEN Dodavatel.JeDodavatel_Zkratka ELSE 'Na skupinu'  END AS Dodavatel,  " & vbTab & vbTab & vbTab &
                "SKLAD_CIS_Nazvy.Nazev as Nazev_Polozky ,  " & vbTab & vbTab & vbTab &
                "CASE WHEN isnull(SYSTEM_Kontakty_Indivceny.NaSkupinu,0)=0 THEN isnull(Produkty.Cena_Nakupni,0.00) ELSE isnull(Skupiny.Cena_Nakupni,0.00) END as CenaNakup, " & vbTab & vbTab & vbTab &
                "CASE WHEN (CASE WHEN isnull(SYSTEM_Kontakty_Indivceny.NaSkupinu,0)=0 THEN isnull(Produkty.Cena_Nakupni,0.00) ELSE isnull(Skupiny.Cena_Nakupni,0.00) END) = 0 THEN 100 ELSE  100 / (CASE WHEN isnull(SYSTEM_Kontakty_Indivceny.NaSkupinu,0)=0 THEN isnull(Produkty.Cena_Nakupni,0.00) ELSE isnull(Skupiny.Cena_Nakupni,0.00) END) *  (SYSTEM_Kontakty_Indivceny.Cena - (CASE WHEN isnull(SYSTEM_Kontakty_Indivceny.NaSkupinu,0)=0 THEN isnull(Produkty.Cena_Nakupni,0.00) ELSE isnull(Skupiny.Cena_Nakupni,0.00) END)) END  as Marze ,  " & vbTab & vbTab & vbTab &
                "SYSTEM_Kontakty_Indivceny.Cena, " & vbTab & vbTab & vbTab &
                "'" & Core.NETCore.WorldRegions.Currency.Currency.Zkratka & "' as Mena, " & vbTab & vbTab & vbTab &
                "CASE WHEN isnull(VypnoutMinMarzi,0) = 1 THEN 'Vypnuto' ELSE 'Zapnuto' END as MinMarze FROM" & vbTab & vbTab &
                "SYSTEM_Kontakty_Indivceny with (nolock) " & vbTab & vbTab & vbTab &
                "LEFT JOIN " & vbTab & vbTab & vbTab &
                "SKLAD_Produkty Produkty with (nolock)  ON SYSTEM_Kontakty_Indivceny.ID_Podprodukt = Produkty.ID  " & vbTab & vbTab & vbTab &
                "LEFT JOIN " & vbTab & vbTab & vbTab &
                "SKLAD_Produkty Skupiny  with (nolock)  ON SYSTEM_Kontakty_Indivceny.ID_Skupina = Skupiny.ID  " & vbTab & vbTab & vbTab &
                "LEFT JOIN " & vbTab & vbTab & vbTab &
                "SYSTEM_Kontakty Dodavatel with (nolock) ON Produkty.ID_Dodavatel = Dodavatel.ID " & vbTab & vbTab & vbTab &
                "LEFT JOIN " & vbTab & vbTab & vbTab &
                "SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev WHERE      SYSTEM_Kontakty_Indivceny.ID_Kontakt=" & iIDPartner & " " & vbTab & vbTab & vbTab & vbTab & vbTab
            ' Hands the query to the caption control, whose search columns were registered in New,
            ' and loads the text it returns.
            STR = IxlezaCaptionSublist1.SQL_GetTextQry(STR)

            Grd.LoadData(STR, True)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs even when loading fails, so Edit and Delete always match the current selection.
            Set_Tlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Columns are addressed by the aliases from the SELECT in Nacist, so renaming an alias there
    ''' breaks this handler.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Indexes 0 to 3 follow the SELECT order, so adding a column before NaSkupinu would expose
        ' or hide the wrong columns.
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True

        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Číslo skupiny (kat číslo)"
        Grd.DisplayLayout.Bands(0).Columns("Vyrobce").Header.Caption = "Výrobce/značka"
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Header.Caption = "Název"
        Grd.DisplayLayout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"
        Grd.DisplayLayout.Bands(0).Columns("CenaNakup").Header.Caption = "Nákupní" & vbNewLine & "cena"
        Grd.DisplayLayout.Bands(0).Columns("Marze").Header.Caption = "Marže" & vbNewLine & "(%)"
        Grd.DisplayLayout.Bands(0).Columns("Cena").Header.Caption = "Pevná cena"
        Grd.DisplayLayout.Bands(0).Columns("Cena").Header.Caption = "Pevná cena"
        Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = "Měna"
        Grd.DisplayLayout.Bands(0).Columns("MinMarze").Header.Caption = "Ochrana" & vbNewLine & "marže"

        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Width = 80
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Width = 210
        Grd.DisplayLayout.Bands(0).Columns("Vyrobce").Width = 80
        Grd.DisplayLayout.Bands(0).Columns("Dodavatel").Width = 80
        Grd.DisplayLayout.Bands(0).Columns("CenaNakup").Width = 80
        Grd.DisplayLayout.Bands(0).Columns("Marze").Width = 80
        Grd.DisplayLayout.Bands(0).Columns("Cena").Width = 80
        Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 80

        Grd.DisplayLayout.Bands(0).Columns("MinMarze").Width = 90


        Grd.DisplayLayout.Bands(0).Columns("Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Literal spaces in the pattern separate digit groups; Marze below uses a plain
        ' two-decimal format.
        Grd.DisplayLayout.Bands(0).Columns("Cena").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Cena").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Grd.DisplayLayout.Bands(0).Columns("CenaNakup").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("CenaNakup").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("CenaNakup").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

        Grd.DisplayLayout.Bands(0).Columns("Marze").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Marze").Format = "#0.00"
        Grd.DisplayLayout.Bands(0).Columns("Marze").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

    End Sub


    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Edit and Delete are enabled only while at least one row is selected; Edit reads
    ''' Selected.Rows(0) and depends on this guard.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keyboard navigation can change the selection, so the button state is re-evaluated.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Mouse clicks can change the selection, so the button state is re-evaluated.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Reacts only when the double-click landed inside a row. Clicks on headers or empty grid space
    ''' find no RowUIElement and exit.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim Col As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)

        Dim selected = Col.DisplayLayout.UIElement.LastElementEntered
        Dim _rowElem As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf (selected) Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            _rowElem = selected
        Else
            ' The element under the pointer is often a cell or text element, so the search walks
            ' up to the enclosing row; Nothing means the pointer was outside any row.
            _rowElem = selected.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If _rowElem Is Nothing Then
                Exit Sub
            End If
        End If

        Try
            ' Edit opens the first selected row, not the row element located above.
            Edit()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub TxtFind_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        ' Character code 13 is Enter, which triggers a reload.
        If Asc(e.KeyChar) = 13 Then
            Nacist()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub Add()
        ' Passes a newly generated ID and the partner to the dialog; the grid reloads only when
        ' the dialog returns OK.
        Dim Form As New Add_IndivCena(NETCore.Database.NewID("SYSTEM_Kontakty_Indivceny"), iIDPartner, True)
        If Form.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Edit()
        ' Takes the ID of the first selected row only, even when several rows are selected.
        Dim Form As New Add_IndivCena(Grd.Selected.Rows(0).Cells("ID").Value, iIDPartner, False)
        If Form.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Delete()
        ' The confirmation text comes from the translator, so the prompt follows the user's
        ' language.
        If MsgBox("" & Translator.LocalizedString(543) & "", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Try
                ' Deletes one row per command with a parameterized ID. The Catch sits outside the
                ' loop, so the first failure stops the remaining deletions.
                For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                    Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_Indivceny WHERE ID=@ID", NETCore.Database.Connection)
                    Try
                        cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
                        cmd.ExecuteNonQuery()
                    Finally
                        ' Runs for each row, so every command is closed even when its delete
                        ' throws.
                        NETCore.Database.Close(cmd)
                    End Try
                Next
            Catch ex As Exception
                NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            End Try
            ' Reloads after both full and partial success, so the grid reflects what is actually
            ' left in the database.
            Nacist()
        End If
    End Sub

    Private Sub AxFindBar1_Find(ByVal e As AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' Keys must match the tool keys defined in UltraToolbarsManager1; an unknown key does nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Add()

            Case "Edit"
                Edit()

            Case "Delete"
                Delete()

            Case "Import"
                ' Reloads whatever the import dialog returns, because rows may already have been
                ' written.
                Dim Form As New IndivCenyImport(iIDPartner)
                Form.ShowDialog()
                Nacist()

            Case "Aktualizovat"
                Nacist()

            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Grd)

            Case "MinMarzeVyp"
                ' Sets the flag for each selected ID, then reloads so the MinMarze column shows
                ' Vypnuto.
                For Each iID As Integer In Grd.SelectedIDs
                    NETCore.Ceny.Prodejni.ZvlastniCenik.CheckMinimumProfit(iID) = False
                Next
                Nacist()

            Case "MinMarzeZap"
                ' Sets the flag for each selected ID, then reloads so the MinMarze column shows
                ' Zapnuto.
                For Each iID As Integer In Grd.SelectedIDs
                    NETCore.Ceny.Prodejni.ZvlastniCenik.CheckMinimumProfit(iID) = True
                Next
                Nacist()
        End Select
    End Sub


    ''' <summary>
    ''' A search in the caption control re-runs the whole query through Nacist.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' The second argument of each call must equal a column alias in the query ("Kod_Zbozi",
        ' "Nazev_Polozky"); the first is the caption shown to the user.
        IxlezaCaptionSublist1.AddSearchColumn("Skladové číslo", "Kod_Zbozi")
        IxlezaCaptionSublist1.AddSearchColumn("Název položky", "Nazev_Polozky")

    End Sub

End Class
