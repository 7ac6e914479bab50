' Previews the day rows of one attendance print batch, identified by GUID in
' PERSONALISTIKA_VykazPrace_Detaily_Print, with the worked hours summed, and queues the chosen
' template for printing. The constructor only builds the layout. Nacist fills the template and
' printer lists and binds the rows, and it has to run before Print, which reads the selected
' template and printer from those lists. The selection formula in Print filters the same table by
' the same GUID, so the printout covers the previewed rows.
Imports Infragistics.Win.UltraWinEditors

''' <summary>
''' Tisk docházky zaměstnance za měsíc (AX_DochazkaDetail.Print): ukáže denní řádky tisku
''' označené GUID (NETCore.Dochazka.Print) s odpracovanými hodinami a pošle tiskopis vybraný ze
''' skupiny tiskopisů personalistiky na tiskárnu; tiskne tiskový server (Core.Printing.Print).
''' </summary>
Public Class Tisk_Dochazka
    Inherits Ixleza.Controls.IForm

    ''' <summary>Skupina tiskopisů personalistiky (výkazy práce a docházka).</summary>
    Public Const PrintGroup As Integer = 34

    ''' <summary>
    ''' Key of the print batch: both the preview query and the print selection filter on it.
    ''' </summary>
    Private ReadOnly GUID As String
    Friend WithEvents Grd As New Infragistics.Win.UltraWinGrid.UltraGrid With {.Name = "Grd", .Dock = DockStyle.Fill}
    Friend WithEvents CboDokument As New UltraComboEditor With {.Name = "CboDokument", .Width = 220}
    Friend WithEvents CboTiskarna As New UltraComboEditor With {.Name = "CboTiskarna", .Width = 180}
    Friend WithEvents nm_Kopie As New NumericUpDown With {.Name = "nm_Kopie", .Minimum = 1, .Maximum = 99, .Value = 1, .Width = 50}
    Friend WithEvents BtnTisk As New Ixleza.Controls.IStandardButton With {.Name = "BtnTisk", .Text = "Tisk", .Width = 80}
    Friend WithEvents BtnStorno As New Ixleza.Controls.IStandardButton With {.Name = "BtnStorno", .Text = "Storno", .Width = 80}

    Public Sub New(ByVal GUID As String)
        MyBase.New()
        Me.GUID = GUID
        Text = "Tisk docházky"
        Size = New Size(700, 500)
        StartPosition = FormStartPosition.CenterParent
        Dim Dole As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 32}
        Dole.Controls.AddRange(New Control() {CboDokument, CboTiskarna, nm_Kopie, BtnTisk, BtnStorno})
        Controls.Add(Grd)
        Controls.Add(Dole)
    End Sub

    ''' <summary>Načte tiskopisy, tiskárny a řádky tisku.</summary>
    Public Sub Nacist()
        ' Loads only the templates of group 34.
        Core.Printing.UI.GetList_AvailableDocs(PrintGroup, CboDokument, -1, False, True)
        Core.Printing.UI.GetList_Printers(CboTiskarna, "")
        Dim da As New SqlClient.SqlDataAdapter("SELECT Datum, TypDne, Prichod, Odchod, Odpracovano FROM PERSONALISTIKA_VykazPrace_Detaily_Print WHERE Guid=@Guid ORDER BY Datum", Core.NETCore.Database.Connection)
        da.SelectCommand.Parameters.AddWithValue("@Guid", GUID)
        Dim ds As New DataSet
        da.Fill(ds, "tbl")
        ' The adapter is closed once filled. The rows stay in the DataSet that the grid is bound
        ' to.
        Core.NETCore.Database.Close(da)
        Grd.SetDataBinding(ds, "tbl")
        BtnTisk.Enabled = CboDokument.Items.Count > 0
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Prichod").Format = "HH:mm"
        e.Layout.Bands(0).Columns("Odchod").Format = "HH:mm"
        ' Clearing first keeps a new layout from adding a second sum of Odpracovano.
        e.Layout.Bands(0).Summaries.Clear()
        e.Layout.Bands(0).Summaries.Add("Odpracovano", Infragistics.Win.UltraWinGrid.SummaryType.Sum, e.Layout.Bands(0).Columns("Odpracovano"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
    End Sub

    ''' <summary>Zařadí tiskopis s řádky tohoto tisku do tiskové fronty.</summary>
    Public Sub Print()
        ' The GUID goes between double quotes in the formula, for example
        ' {PERSONALISTIKA_VykazPrace_Detaily_Print.Guid} = "abc".
        Dim Vyber As String = "{PERSONALISTIKA_VykazPrace_Detaily_Print.Guid} = """ & GUID & """"
        Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Docházka", Vyber, "", "", "", "", Core.CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value)
    End Sub

    Private Sub BtnTisk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnTisk.Click
        Print()
        ' Setting DialogResult closes the form after the job is queued.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStorno.Click
        DialogResult = DialogResult.Cancel
    End Sub

End Class
