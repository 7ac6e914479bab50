' Loads all depreciation groups once, in the constructor, into a read-only single-row-select grid
' sorted by Nazev; each selection change copies that row's ID into SelectedID, which is -1 until a
' row is selected.
Namespace Setting.ActiveXControls
''' <summary>
''' Odpisove skupiny majetku (MAJETEK_OdpisoveSkupiny): seznam s delkou odpisovani, sazbami a
''' koeficienty; SelectedID je vybrana skupina (-1 zadna).
''' </summary>
Public Class sctlOdpisoveSkupiny
    Inherits System.Windows.Forms.UserControl

    Private WithEvents Grd As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}

    Public Property SelectedID As Integer = -1

    Public Sub New()
        MyBase.New()
        Me.Controls.Add(Grd)
        Grd.DataSource = NETCore.Database.Tabulka("SELECT ID, Nazev, DelkaOdpisu, SazbaPrvniRok, SazbaDalsiRok, SazbaZvysenaCena, KoefPrvniRok, KoefDalsiRok FROM MAJETEK_OdpisoveSkupiny ORDER BY Nazev")
    End Sub

    Private Sub Grd_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Grd.SelectionChanged
        ' Reads the cell by the column name ID, so the query must keep that column; an empty
        ' selection leaves SelectedID unchanged.
        If Grd.SelectedRows.Count > 0 Then SelectedID = CInt(Grd.SelectedRows(0).Cells("ID").Value)
    End Sub

End Class
End Namespace
