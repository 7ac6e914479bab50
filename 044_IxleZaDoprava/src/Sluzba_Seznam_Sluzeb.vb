' Lets the user pick one service when a code matches several: the caller runs Nacist with the code
' text and then shows the dialog. Nacist loads all services whose code contains that text and
' selects the first row. OK or a double-click stores the selected ID in Tag and closes with OK.
' Storno closes with Cancel and leaves Tag unset.
Imports System.Data.SqlClient

''' <summary>
''' Vyber sluzby (karta SKLAD_Produkty s Je_Sluzba), kdyz kodu v Synaptic_Vydej_Sluzba odpovida vic
''' sluzeb: seznam sluzeb s kodem obsahujicim zadany text. OK (nebo dvojklik na radek) vrati ID
''' vybrane sluzby v Tag; Grd nese vybrany radek se sloupci Je_Sluzba a Cena_IndividualniNastaveni.
''' </summary>
Public Class Sluzba_Seznam_Sluzeb
    Inherits Ixleza.Controls.IForm

    Public WithEvents Grd As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Dock = DockStyle.Fill}
    Private WithEvents BtnOK As New Button With {.Text = "OK", .Dock = DockStyle.Right}
    Private WithEvents BtnStorno As New Button With {.Text = "Storno", .Dock = DockStyle.Right}

    Public Sub New()
        Dim Tlacitka As New Panel With {.Dock = DockStyle.Bottom, .Height = 28}
        Tlacitka.Controls.Add(BtnOK)
        Tlacitka.Controls.Add(BtnStorno)
        Controls.Add(Grd)
        Controls.Add(Tlacitka)
        Text = "Služby"
        Size = New Size(560, 360)
        StartPosition = FormStartPosition.CenterParent
    End Sub

    ''' <summary>Nacte sluzby, jejichz kod obsahuje KodZbozi.</summary>
    Public Sub Nacist(ByVal KodZbozi As String)
        Dim ds As New DataSet
        ' Only products with a positive Je_Sluzba are listed. The name comes from SKLAD_CIS_Nazvy
        ' through a left join, so it is NULL when ID_Nazev has no row.
        Using da As New SqlDataAdapter("SELECT P.ID, P.Kod_Zbozi, N.Nazev, P.Nazev_2, P.Je_Sluzba, P.Cena_IndividualniNastaveni FROM SKLAD_Produkty P WITH (NOLOCK) LEFT JOIN SKLAD_CIS_Nazvy N ON N.ID=P.ID_Nazev WHERE isnull(P.Je_Sluzba,0)>0 AND P.Kod_Zbozi like @KodZbozi ORDER BY P.Kod_Zbozi", Core.NETCore.Database.Connection)
            ' Wrapping in "%" makes this a contains match: "AB" finds "AB1" and "XAB". An empty
            ' text lists every service, and any % or _ typed in the code acts as a LIKE wildcard.
            da.SelectCommand.Parameters.AddWithValue("@KodZbozi", "%" & KodZbozi & "%")
            da.Fill(ds, "Tbl")
            Core.NETCore.Database.Close(da)
        End Using
        Grd.SetDataBinding(ds, "Tbl")
        ' The first row is preselected so OK works at once when only one service is listed.
        If Grd.Rows.Count > 0 Then Grd.Rows(0).Selected = True
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        ' These columns are only hidden and stay in the bound data, so Vybrat can still read ID
        ' and the caller can read the other two from the selected row.
        For Each Sloupec As String In {"ID", "Je_Sluzba", "Cena_IndividualniNastaveni"}
            e.Layout.Bands(0).Columns(Sloupec).Hidden = True
        Next
    End Sub

    ''' <summary>
    ''' One handler serves both the OK click and a double-click on the grid. With no row selected
    ''' the dialog stays open.
    ''' </summary>
    Private Sub Vybrat() Handles BtnOK.Click, Grd.DoubleClick
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        ' Tag receives the cell value as Object; the caller has to convert it to a number.
        Tag = Grd.Selected.Rows(0).Cells("ID").Value
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStorno.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub
End Class
