' Handles the events of a supplier and competitor price comparison form. It colours
' competitor-margin cells in the result grid by sign and runs the toolbar's export and
' column-chooser tools. It also sets or clears the primary supplier, fills the product group,
' subgroup and assortment combos in cascade, and applies preset ranges to the turnover dates. Most
' checkbox and list-selection events do nothing but call SetTlacitka, so that method runs again
' after every filter change.
Imports System.Runtime.InteropServices
Imports Core.NETCore.Specific
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Math
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Produkty

Partial Public Class frmAdvancedComparator
    Inherits Global.Ixleza.Controls.IForm

    ''' <summary>
    ''' Value type holding an integer ID and two strings. Because it is a structure, assigning it
    ''' copies all three fields.
    ''' </summary>
    Public Structure Konkurence
        Public ID As Integer
        Public Dodavatel As String
        Public TableKey As String
    End Structure

    ''' <summary>
    ''' Numbers compared against each grid column's Tag in GrdResult_InitializeRow. A missing or
    ''' non-numeric Tag gives Val = 0, which matches no member, so that column gets no special
    ''' handling.
    ''' </summary>
    Public Enum ColumnType
        _NA = -1
        NakupniCena = 1
        PultovaCena = 2
        PultovaMarze = 3
        KonkurencniCena = 8
        KonkurencniMarze = 9
    End Enum

    ''' <summary>
    ''' Runs for each grid row and only restyles cells whose column Tag parses to 9
    ''' (KonkurencniMarze). The Try wraps the whole loop, so one exception stops the remaining cells
    ''' of that row and is then ignored.
    ''' </summary>
    Private Sub GrdResult_InitializeRow(ByVal sender As Object, ByVal e As Global.Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdResult.InitializeRow
        Try
            For Each col As UltraGridCell In e.Row.Cells
                ' Appending "" turns a Nothing Tag into an empty string, so Val returns 0 instead
                ' of failing. A Tag of "9" becomes ColumnType.KonkurencniMarze.
                Dim coltype As ColumnType = Val(CType(col.Column, UltraGridColumn).Tag & "")
                If coltype = ColumnType.KonkurencniMarze Then
                    ' A negative value gets "RowAppearanceUp" and a positive one gets
                    ' "RowAppearanceDown". A zero value matches neither branch and keeps its
                    ' current appearance.
                    If cSysnum(col.Value & "") < 0 Then
                        col.Appearance = Me.GrdResult.DisplayLayout.Appearances("RowAppearanceUp")
                    ElseIf cSysnum(col.Value & "") > 0 Then
                        col.Appearance = Me.GrdResult.DisplayLayout.Appearances("RowAppearanceDown")
                    End If
                End If
            Next
        Catch
        End Try
    End Sub

    Private Sub btnAddPrimaryDodavatel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPrimaryDodavatel.Click
        ' Needs at least one selected item in lstDodavatele, and only the first one is used. The
        ' label's Tag stores the supplier's "ID" sub-item, and its Text shows the item value with
        ' the "Nazev" sub-item.
        Me.lblPrimarniDodavatel.Tag = Me.lstDodavatele.SelectedItems(0).SubItems("ID").Value
        Me.lblPrimarniDodavatel.Text = Me.lstDodavatele.SelectedItems(0).Value & " - " & Me.lstDodavatele.SelectedItems(0).SubItems("Nazev").Value
        ' Refresh_Dodavatele_Konkurence runs before SetTlacitka, so SetTlacitka sees the lists as
        ' they are after the refresh.
        Refresh_Dodavatele_Konkurence()
        SetTlacitka()
    End Sub

    Private Sub btnRemovePrimaryDodavatel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemovePrimaryDodavatel.Click
        ' -1 in the Tag marks that no primary supplier is set. The text is cleared to match.
        Me.lblPrimarniDodavatel.Tag = -1
        Me.lblPrimarniDodavatel.Text = ""
        Refresh_Dodavatele_Konkurence()
        SetTlacitka()
    End Sub

    Private Sub lstDodavatele_ItemSelectionChanged(ByVal sender As Object, ByVal e As Global.Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstDodavatele.ItemSelectionChanged
        SetTlacitka()
    End Sub

    Private Sub lstDodavatele_Vybrani_ItemSelectionChanged(ByVal sender As Object, ByVal e As Global.Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstDodavatele_Vybrani.ItemSelectionChanged
        SetTlacitka()
    End Sub

    Private Sub chkObratkovost_Stredisko_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkObratkovost_Stredisko.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkObratkovost_Sklad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkObratkovost_Sklad.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Global.Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                ' Passes the whole result grid to the shared exporter.
                Exporting.DataExporter.ExportGrid(GrdResult)
            Case "Columns"
                ' The Czech string is the title of the column chooser dialog.
                GrdResult.ShowColumnChooser("Výběr sloupců")
        End Select
    End Sub

    Private Sub chkMinMax_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMinMax.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chk_MinMax_OmezitSklad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk_MinMax_OmezitSklad.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkViewArchiv_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkViewArchiv.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkOmezitSortiment_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOmezitSkupinu.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' No Handles clause, so this runs only if it is attached to an event somewhere else.
    ''' </summary>
    Private Sub chkOmezitProduktPodskupinu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub cboProduktSkupiny_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduktSkupiny.SelectionChangeCommitted
        ' Ignores commits made before Loaded is True.
        If Not Loaded Then Exit Sub
        If cboProduktSkupiny.Text.Length > 0 Then
            ' Reloads the subgroup combo for the chosen group's DataValue. An empty combo text
            ' skips the reload, so the old subgroups stay.
            Struktura.GetList_Podskupiny(Me.cboProduktPodskupiny, -1, CInt(cboProduktSkupiny.SelectedItem.DataValue), "")
        End If
    End Sub

    Private Sub cboProduktPodskupiny_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduktPodskupiny.SelectionChangeCommitted
        If Not Loaded Then Exit Sub
        If cboProduktPodskupiny.Text.Length > 0 Then
            ' Second step of the cascade: the assortment combo is refilled from the chosen
            ' subgroup's DataValue.
            Struktura.GetList_Sortimenty(Me.cboSortimenty, -1, CInt(cboProduktPodskupiny.SelectedItem.DataValue))
        End If
    End Sub

    Private Sub chkOmezitPodSkupinu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOmezitPodSkupinu.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkOmezitSortiment_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOmezitSortiment.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkStavySkladu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStavySkladu.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkStavySkladu_OmezitNaSklad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStavySkladu_OmezitNaSklad.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkOmezitNazev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOmezitNazev.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub UltraCheckEditor1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOmezitSkupinuKodu.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkOmezitZnacku_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOmezitZnacku.CheckedChanged
        SetTlacitka()
    End Sub


    ''' <summary>
    ''' Each preset key moves the start date back from the current time. "1T" goes back 7 days, and
    ''' the others go back 1, 3, 6 or 12 months. AddMonths uses the target month's last day when the
    ''' current day doesn't exist there.
    ''' </summary>
    Private Sub dtObratyDo_EditorButtonClick(ByVal sender As System.Object, ByVal e As Global.Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles dtObratyDo.EditorButtonClick
        Select Case e.Button.Key
            Case "1T"
                dtObratyOd.Value = Now.AddDays(-7)
            Case "1M"
                dtObratyOd.Value = Now.AddMonths(-1)
            Case "3M"
                dtObratyOd.Value = Now.AddMonths(-3)
            Case "6M"
                dtObratyOd.Value = Now.AddMonths(-6)
            Case "12M"
                dtObratyOd.Value = Now.AddMonths(-12)
        End Select
        ' The end date is reset to Now after any button, including keys that match no Case.
        dtObratyDo.Value = Now
    End Sub
End Class
