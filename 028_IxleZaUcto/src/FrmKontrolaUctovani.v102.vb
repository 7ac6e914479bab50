' Keeps three detail panels, Ucto_Denik_Likvidace1, Ucto_Denik_Zustatky1 and Ucto_Denik_DPH1, in
' step with the row chosen in the Seznam_Doklady1 list. Each panel is paired with a checkbox and a
' refresh button. While the checkbox is checked, the panel reloads on every selection change and
' its button is disabled. While it is unchecked, the button is enabled and the panel reloads only
' when clicked. Every load passes the ID cell of the first selected row together with
' TypVazbyDeniku.FinancniCeny.
Imports Core
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.NETCore.Accounting
Imports Infragistics.Win.UltraWinGrid
Partial Public Class FrmKontrolaUctovani
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' ID comes from the list's SelectionChange event. Only panels whose checkbox is checked are
    ''' reloaded, so an unchecked panel keeps showing the earlier selection until its refresh button
    ''' is clicked.
    ''' </summary>
    Private Sub Seznam_Doklady1_SelectionChange(ByVal ID As Integer) Handles Seznam_Doklady1.SelectionChange
        If chkZauctovani.Checked Then
            Ucto_Denik_Likvidace1.Nacist(ID, Enums.TypVazbyDeniku.FinancniCeny)
        End If
        If chkZustatky.Checked Then
            Ucto_Denik_Zustatky1.Nacist(ID, Enums.TypVazbyDeniku.FinancniCeny)
        End If
        If chkDPH.Checked Then
            Ucto_Denik_DPH1.Nacist(ID, Enums.TypVazbyDeniku.FinancniCeny)
        End If
    End Sub

    Public Sub New()

        InitializeComponent()
        ' Must run after InitializeComponent, which creates Seznam_Doklady1 and the panels its
        ' selection events drive.
        Seznam_Doklady1.Nacist()
    End Sub

    Private Sub chkZauctovani_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZauctovani.CheckedChanged
        If chkZauctovani.Checked Then
            btnRefLikvidace.Enabled = False
        Else
            btnRefLikvidace.Enabled = True
        End If
        ' Checking the box loads the panel at once for the current selection, so the user need not
        ' reselect a row. With no row selected nothing loads, and with several selected only
        ' Rows(0) is used.
        If Seznam_Doklady1.Grd.Selected.Rows.Count > 0 AndAlso chkZauctovani.Checked Then
            Ucto_Denik_Likvidace1.Nacist(CInt(Seznam_Doklady1.Grd.Selected.Rows(0).Cells("ID").Value), Enums.TypVazbyDeniku.FinancniCeny)
        End If
    End Sub

    Private Sub chkZustatky_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZustatky.CheckedChanged
        If chkZustatky.Checked Then
            btnRefZustatky.Enabled = False
        Else
            btnRefZustatky.Enabled = True
        End If
        If Seznam_Doklady1.Grd.Selected.Rows.Count > 0 AndAlso chkZustatky.Checked Then
            Ucto_Denik_Zustatky1.Nacist(CInt(Seznam_Doklady1.Grd.Selected.Rows(0).Cells("ID").Value), Enums.TypVazbyDeniku.FinancniCeny)
        End If
    End Sub


    Private Sub chkDPH_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDPH.CheckedChanged
        If chkDPH.Checked Then
            btnRefDPH.Enabled = False
        Else
            btnRefDPH.Enabled = True
        End If
        ' Follows the same pattern as the other two checkbox handlers, applied to the DPH panel.
        If Seznam_Doklady1.Grd.Selected.Rows.Count > 0 AndAlso chkDPH.Checked Then
            Ucto_Denik_DPH1.Nacist(CInt(Seznam_Doklady1.Grd.Selected.Rows(0).Cells("ID").Value), Enums.TypVazbyDeniku.FinancniCeny)
        End If
    End Sub

    Private Sub btnRefZustatky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefZustatky.Click
        ' A manual refresh does nothing when no row is selected. It works whatever the checkbox
        ' state, though the button is only enabled while the box is unchecked.
        If Seznam_Doklady1.Grd.Selected.Rows.Count > 0 Then
            Ucto_Denik_Zustatky1.Nacist(CInt(Seznam_Doklady1.Grd.Selected.Rows(0).Cells("ID").Value), Enums.TypVazbyDeniku.FinancniCeny)
        End If
    End Sub

    Private Sub btnRefLikvidace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefLikvidace.Click
        If Seznam_Doklady1.Grd.Selected.Rows.Count > 0 Then
            Ucto_Denik_Likvidace1.Nacist(CInt(Seznam_Doklady1.Grd.Selected.Rows(0).Cells("ID").Value), Enums.TypVazbyDeniku.FinancniCeny)
        End If
    End Sub

    Private Sub btnRefDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefDPH.Click
        If Seznam_Doklady1.Grd.Selected.Rows.Count > 0 Then
            Ucto_Denik_DPH1.Nacist(CInt(Seznam_Doklady1.Grd.Selected.Rows(0).Cells("ID").Value), Enums.TypVazbyDeniku.FinancniCeny)
        End If
    End Sub

    Private Sub Ucto_Denik_DPH1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ucto_Denik_DPH1.Load

    End Sub
End Class
