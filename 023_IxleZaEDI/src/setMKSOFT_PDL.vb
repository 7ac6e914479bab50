' Loads the export settings for received documents in MKSoft format into text boxes when the form
' is constructed, and writes them back to Settings only when OK is pressed; Storno closes the form
' without writing them. The form also manages a grid of per-contact posting rules read from
' EDI_SETTINGS_MKSOFT_Predkontace and joined to contact names. The toolbar's Add, Edit, Delete and
' Refresh tools and a grid double click act on these rows, and each one reloads the grid after a
' confirmed change. SetTlacitka keeps the toolbar in step with the number of selected rows after
' each reload and selection change.
Imports Ixleza.Controls
Public Class setMKSOFT_PDL
  Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.
    Nacist()
  End Sub
  ''' <summary>
  ''' Each Settings property read here is written back by Ulozit from the same text box, so a field
  ''' added to one method must be added to the other or it will not round-trip.
  ''' </summary>
  Private Sub Nacist()
    txtTypDokladuTuzemsko.Text = Settings.Export.MKSoft.PrijateDoklady.TypDokladuTuzemsko
    txtTypDokladuZahranicni.Text = Settings.Export.MKSoft.PrijateDoklady.TypDokladuZahranicni
    txtKonstaSymbolTuzemsko.Text = Settings.Export.MKSoft.PrijateDoklady.KonstSymbolTuzemsko
    txtKonstaSymbolZahranicni.Text = Settings.Export.MKSoft.PrijateDoklady.KonstSymbolZahranicni
    txtDefaultFolder.Text = Settings.Export.MKSoft.PrijateDoklady.DefaultExportFolder


    'Predkontace pro tuzemsko
    txtTuzemskoZakladDane_MD.Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceTuzemskoZakladDane_MD
    txtTuzemskoZakladDane_DL.Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceTuzemskoZakladDane_DL
    txtTuzemskoDPH_MD.Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceTuzemskoDPH_MD
    txtTuzemskoDPH_DL.Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceTuzemskoDPH_DL
    txtTuzemskoDPH_Typ.Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceTuzemskoDPH_Typ

    'Predkontace pro zahranici
    txtZahraniciZakladDane_MD.Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniZakladDane_MD
    txtZahraniciZakladDane_DL.Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniZakladDane_DL
    txtZahraniciDPH_MD.Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniDPH_MD
    txtZahraniciDPH_DL.Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniDPH_DL
    txtZahraniciDPH_Typ.Text = Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniDPH_Typ


    'Nactu seznam predkontaci
    NacistPredkontace()
  End Sub
  ''' <summary>
  ''' The LEFT JOIN keeps rules whose IDKontakt matches no contact; their Nazev is NULL, and an
  ''' ascending sort in SQL Server places NULLs first. If the query fails, the error goes to the
  ''' handler, the grid keeps its old data and the toolbar state is not recalculated.
  ''' </summary>
  Private Sub NacistPredkontace()
    Try
      Dim sql As String = "SELECT EDI_SETTINGS_MKSOFT_Predkontace.ID," & _
                          "EDI_SETTINGS_MKSOFT_Predkontace.IDKontakt, " & _
                          "EDI_SETTINGS_MKSOFT_Predkontace.ZakladDane_MD, " & _
                          "EDI_SETTINGS_MKSOFT_Predkontace.ZakladDane_DL, " & _
                          "EDI_SETTINGS_MKSOFT_Predkontace.DPH_MD, " & _
                          "EDI_SETTINGS_MKSOFT_Predkontace.DPH_DL, " & _
                          "EDI_SETTINGS_MKSOFT_Predkontace.DPH_Typ, " & _
                          "v_KONTAKTY_Nazev.Nazev " & _
                          "FROM EDI_SETTINGS_MKSOFT_Predkontace LEFT JOIN V_KONTAKTY_NAZEV ON EDI_SETTINGS_MKSOFT_Predkontace.IDKontakt=v_KONTAKTY_Nazev.ID "
      sql = sql & "  ORDER BY Nazev ASC"
      Dim da As New SqlClient.SqlDataAdapter(sql, Core.NETCore.Database.Connection)
      Dim dt As New DataTable
      da.Fill(dt)
      ' Binding raises grd_InitializeLayout, which looks up columns by the aliases this SELECT
      ' produces, so renaming a selected column breaks the captions there.
      grd.DataSource = dt
      Core.NETCore.Database.Close(da)
      SetTlacitka()
      Return
    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
    End Try
  End Sub
  ''' <summary>
  ''' The three checks cover every selection count: 0 enables only Add, 1 enables all three, and
  ''' more than one, for example 3 rows, enables Add and Delete but not Edit, since Edit opens only
  ''' the first selected row.
  ''' </summary>
  Private Sub SetTlacitka()
    If grd.Selected.Rows.Count = 0 Then
      UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
      UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
    End If


    If grd.Selected.Rows.Count = 1 Then
      UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
      UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
      UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
    End If

    If grd.Selected.Rows.Count > 1 Then
      UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
      UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
      UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
    End If
  End Sub

  ''' <summary>
  ''' Only BtnOK calls this. Posting-rule rows are not touched here, because Delete writes to the
  ''' database directly.
  ''' </summary>
  Private Sub Ulozit()
    Settings.Export.MKSoft.PrijateDoklady.TypDokladuTuzemsko = txtTypDokladuTuzemsko.Text
    Settings.Export.MKSoft.PrijateDoklady.TypDokladuZahranicni = txtTypDokladuZahranicni.Text
    Settings.Export.MKSoft.PrijateDoklady.DefaultExportFolder = txtDefaultFolder.Text
    Settings.Export.MKSoft.PrijateDoklady.KonstSymbolTuzemsko = txtKonstaSymbolTuzemsko.Text
    Settings.Export.MKSoft.PrijateDoklady.KonstSymbolZahranicni = txtKonstaSymbolZahranicni.Text

    Settings.Export.MKSoft.PrijateDoklady.PredkontaceTuzemskoZakladDane_MD = txtTuzemskoZakladDane_MD.Text
    Settings.Export.MKSoft.PrijateDoklady.PredkontaceTuzemskoZakladDane_DL = txtTuzemskoZakladDane_DL.Text
    Settings.Export.MKSoft.PrijateDoklady.PredkontaceTuzemskoDPH_MD = txtTuzemskoDPH_MD.Text
    Settings.Export.MKSoft.PrijateDoklady.PredkontaceTuzemskoDPH_DL = txtTuzemskoDPH_DL.Text
    Settings.Export.MKSoft.PrijateDoklady.PredkontaceTuzemskoDPH_Typ = txtTuzemskoDPH_Typ.Text

    Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniZakladDane_MD = txtZahraniciZakladDane_MD.Text
    Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniZakladDane_DL = txtZahraniciZakladDane_DL.Text
    Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniDPH_MD = txtZahraniciDPH_MD.Text
    Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniDPH_DL = txtZahraniciDPH_DL.Text
    Settings.Export.MKSoft.PrijateDoklady.PredkontaceZahranicniDPH_Typ = txtZahraniciDPH_Typ.Text
  End Sub
#Region "Tlacitka dole"
  Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
    Ulozit()
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  ''' <summary>
  ''' Text box changes are discarded here, but rows already deleted from the grid stay deleted in
  ''' the database.
  ''' </summary>
  Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub
#End Region

#Region "ToolBar"
  Private Sub Add()
    ' A new ID is requested from the database helper and passed with True, where Edit passes
    ' False. The grid is reloaded only if the dialog returns OK.
    Dim f As New EditPredkontace(Core.NETCore.Database.NewID("EDI_SETTINGS_MKSOFT_Predkontace"), True)
    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
      NacistPredkontace()
    End If
  End Sub
  Private Sub Edit()
    ' Only the first selected row is opened, and its ID cell is converted with CInt. With no row
    ' selected, Rows(0) throws; the toolbar disables Edit in that state, and the double-click
    ' handler discards the exception.
    Dim f As New EditPredkontace(CInt(grd.Selected.Rows(0).Cells("ID").Value), False)
    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
      NacistPredkontace()
    End If
  End Sub

  Private Sub Delete()
    ' The prompt includes the selection size, so three selected rows show "Počet : 3".
    If Ixleza.Controls.UI.MsgboxTranslated("Odstranit vybrané záznamy?" & vbNewLine & "Počet : " & grd.Selected.Rows.Count, MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
      For i As Integer = 0 To grd.Selected.Rows.Count - 1
        ' Each row is deleted with its own parameterized command, one after another. The grid is
        ' rebound only after the loop, so the selected rows stay valid while it runs.
        Dim c As New SqlClient.SqlCommand("DELETE FROM EDI_SETTINGS_MKSOFT_Predkontace WHERE ID=@ID", Core.NETCore.Database.Connection)
        c.Parameters.AddWithValue("@ID", grd.Selected.Rows(i).Cells("ID").Value)
        c.ExecuteNonQuery()
        Core.NETCore.Database.Close(c)
      Next
      NacistPredkontace()
    End If
  End Sub

  ''' <summary>
  ''' These keys must match the toolbar's tool keys, which SetTlacitka also uses to enable and
  ''' disable tools.
  ''' </summary>
  Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
    Select Case e.Tool.Key
      Case "Add"
        Add()
      Case "Edit"
        Edit()
      Case "Delete"
        Delete()
      Case "Refresh"
        NacistPredkontace()
    End Select
  End Sub
#End Region

  Private Sub grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grd.AfterSelectChange
    SetTlacitka()
  End Sub

  ''' <summary>
  ''' A double click on an empty area or with no selection makes Edit throw, and the empty Catch
  ''' discards it.
  ''' </summary>
  Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
    Try
      Edit()
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' Any exception, such as a column name missing from the data, is swallowed, and every layout
  ''' setting after the failing line is skipped. Predkontace is checked with Exists because
  ''' NacistPredkontace does not select it, while the other columns are assumed to exist.
  ''' </summary>
  Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
    Try
      e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
      e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
      e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
      e.Layout.Override.DefaultRowHeight = 4
      e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
      e.Layout.Grid.Height = 0
      e.Layout.Override.CellSpacing = 0
      e.Layout.Override.CellPadding = 0
      e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.White
      e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.White
      e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
      e.Layout.Bands(0).ColHeadersVisible = True
      e.Layout.Bands(0).ColHeaderLines = 1
      e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

      ' ID is hidden but stays in the data source, because Edit and Delete read it from the
      ' selected rows.
      e.Layout.Bands(0).Columns("ID").Hidden = True
      e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 1
      If e.Layout.Bands(0).Columns.Exists("Predkontace") Then e.Layout.Bands(0).Columns("Predkontace").Header.VisiblePosition = 2

      e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Dodavatel"
      e.Layout.Bands(0).Columns("ZakladDane_MD").Header.Caption = "Základ daně" & vbNewLine & "Účet Má dáti"
      e.Layout.Bands(0).Columns("ZakladDane_DL").Header.Caption = "Základ daně" & vbNewLine & "Účet Dal"
      e.Layout.Bands(0).Columns("DPH_MD").Header.Caption = "DPH" & vbNewLine & "Účet Má dáti"
      e.Layout.Bands(0).Columns("DPH_DL").Header.Caption = "DPH" & vbNewLine & "Účet Dal"
      e.Layout.Bands(0).Columns("DPH_Typ").Header.Caption = "DPH" & vbNewLine & "Typ"
    Catch ex As Exception

    End Try
  End Sub

  ''' <summary>
  ''' The dialog starts in the folder already entered when that folder exists, and otherwise in the
  ''' application's directory. The text box changes only on OK, and Using disposes the dialog
  ''' afterwards.
  ''' </summary>
  Private Sub btnSelectFolder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectFolder.Click
    Using fbd As New FolderBrowserDialog
    If IO.Directory.Exists(txtDefaultFolder.Text) Then
      fbd.SelectedPath = txtDefaultFolder.Text
    Else
      fbd.SelectedPath = My.Application.Info.DirectoryPath
    End If

    If fbd.ShowDialog = Windows.Forms.DialogResult.OK Then
      txtDefaultFolder.Text = fbd.SelectedPath
    End If
    End Using
  End Sub
End Class
