' Lists product images together with their product code, maker and name in a grid, previews the
' selected image and offers toolbar actions to delete, export, import and refresh. LoadForm is the
' single reload path: it shows the total stored size, hands the grid its query and then resets the
' toolbar. It runs at construction, after deletions, on Refresh and after sizes are recalculated.
' Selection changes in the grid drive both the Delete button state and the preview pane.
Imports Infragistics.Win.UltraWinGrid
Imports Core
Imports Core.NETCore.UserInterface

Public Class frmObrazky
    Private Sub LoadForm()
        Try

            Me.LblCelkem.Text = ReformatBytes(Images.BinaryImagesProducts.ImageSize)

            ' The WHERE on Skupiny.ID turns the first LEFT JOIN into an inner one, so images whose
            ' product row is missing are not listed. The column order matters: the layout handler
            ' hides columns 0 and 1 by position, expecting ID and IDSkupina there.
            Dim query As String = _
                    "SELECT" & _
                    "		SKLAD_Produkty_Obrazky.ID , " & _
                    "					Skupiny.ID as IDSkupina , " & _
                    "					Skupiny.Kod_Zbozi as KodSkupiny , " & _
                    "					Skupiny.TecDoc_BrandName as NazevVyrobce, " & _
                    "					ltrim(isnull(Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'')) as NazevSkupiny,  " & _
                    "					SKLAD_Produkty_Obrazky.Obrazek_Nazev, " & _
                    "					SKLAD_Produkty_Obrazky.Obrazek_Soubor, " & _
                    "					SKLAD_Produkty_Obrazky.Obrazek_Pripona, " & _
                    "					SKLAD_Produkty_Obrazky.SortIndex, " & _
                    "					SKLAD_Produkty_Obrazky.DateCreated, " & _
                    "					SKLAD_Produkty_Obrazky.SyncID, " & _
                    "					SKLAD_Produkty_Obrazky.ImageSize / 1024 as ImageSize" & _
                    " FROM" & _
                    "			SKLAD_Produkty_Obrazky with (nolock)  " & _
                    "					LEFT JOIN " & _
                    "					SKLAD_Produkty Skupiny with (nolock)  " & _
                    "					ON SKLAD_Produkty_Obrazky.ID_Produkt=Skupiny.ID " & _
                    "					LEFT JOIN " & _
                    "					SKLAD_CIS_Nazvy Nazvy with (nolock)  ON Skupiny.ID_Nazev=Nazvy.ID" & _
                    " WHERE" & _
                    "		Skupiny.ID is not null " & _
                    "	" & _
                    "ORDER BY" & _
                    "	Skupiny.Kod_Zbozi "

            ' SetButtonLayout in Finally runs whether or not this call throws, so the Delete state
            ' is refreshed even on failure.
            IxleZaGrid1.LoadDataAsync(query, True, Me.Owner)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            SetButtonLayout()
        End Try
    End Sub

    Private Function ReformatBytes(ByVal b As Long) As String

        ' VB's / yields a Double and the Long assignment rounds it with banker's rounding, so 1536
        ' bytes becomes 2 KB and 2560 bytes also becomes 2 KB.
        Dim kb As Long = b / 1024

        ' The thresholds match the divisions by 1024, so MB and GB never show below one: 1500 KB
        ' shows as "1.46 MB" and 2 000 000 KB as "1.91 GB".
        If kb < 1024 Then
            Return Format(kb, "#0") & " KB"
        ElseIf kb >= 1024 And kb < 1024 * 1024 Then
            ' kb / 1024 is a Double here, so the two decimals are real, not rounded away.
            Return Format(kb / 1024, "#0.00") & " MB"
        ElseIf kb >= 1024 * 1024 Then
            Return Format(kb / 1024 / 1024, "#0.00") & " GB"
        End If

        Return Format(kb, "#0.00") & " KB"
    End Function
    ''' <summary>
    ''' InitializeComponent must run first because LoadForm writes to the label, grid and toolbar it
    ''' creates.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        LoadForm()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key

            Case "Delete"
                If MsgBox("Opravdu odstranit?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                Try
                    ' Images are deleted one at a time. If one deletion throws, the earlier ones
                    ' stay deleted and the reload below is skipped.
                    For Each item As Integer In IxleZaGrid1.SelectedIDs
                        Images.BinaryImagesProducts.Delete(item)
                    Next
                    LoadForm()

                Catch ex As Exception
                    Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                End Try
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
            Case "ExportImages"
                ' The dialog receives the total row count and the selected IDs. It is modal, so
                ' disposing right after ShowDialog is fine.
                Dim Frm As New Export_Obrazky(IxleZaGrid1.Rows.Count, IxleZaGrid1.SelectedIDs)
                Frm.ShowDialog()
                Frm.Dispose()
            Case "Import"
                Dim Frm As New Import_Obrazky()
                ' Nothing here reloads the grid after an import, so new images appear only after
                ' Refresh.
                FormManager.Show(Frm, Me)
            Case "Refresh"
                LoadForm()
            Case "UpdateSize"
                ' Sizes are recalculated before reloading so that both the total label and the KB
                ' column reflect the new values.
                Core.Images.BinaryImagesProducts.UpdateSize()
                LoadForm()
        End Select
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            ' These columns are hidden by index, so they must stay first in the query.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns("KodSkupiny").Header.Caption = "Číslo skupiny" & vbNewLine & "(kat. číslo)"
            .Columns("NazevVyrobce").Header.Caption = "Výrobce"

            .Columns("NazevSkupiny").Header.Caption = "Název" & vbNewLine & "položky"

            .Columns("Obrazek_Nazev").Header.Caption = "Název" & vbNewLine & "obrázku"
            .Columns("Obrazek_Soubor").Header.Caption = "Soubor"
            .Columns("Obrazek_Pripona").Header.Caption = "Typ" & vbNewLine & "(přípona)"
            .Columns("SortIndex").Header.Caption = "Sort" & vbNewLine & "index"
            .Columns("DateCreated").Header.Caption = "Datum" & vbNewLine & "vložení"
            .Columns("SyncID").Header.Caption = "Sync ID"
            .Columns("ImageSize").Header.Caption = "Velikost" & vbNewLine & "(KB)"

            With .Columns("ImageSize")
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "# ##0"
            End With

            With .Columns("DateCreated")
                .Format = "dd.MM.yyyy HH:mm"
            End With
        End With

    End Sub

    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit

    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
        ShowPreview()
    End Sub

    Private Sub ShowPreview()
        ' A SelectedID of zero or less is treated as no selection and clears the preview.
        If IxleZaGrid1.SelectedID > 0 Then
            ' The previous image is disposed only after the PictureBox holds the new one, so the
            ' control never draws a disposed image.
            Dim oldImage As Image = Me.imgPreview.Image
            Me.imgPreview.Image = Core.Images.BinaryImagesProducts.GetImage(IxleZaGrid1.SelectedID)
            If oldImage IsNot Nothing Then oldImage.Dispose()

            ' The per-image size goes through the same byte-to-unit formatting as the total,
            ' followed by name and extension.
            Me.lblImageInfo.Text = "Velikost: " & ReformatBytes(Core.Images.BinaryImagesProducts.ImageSize(IxleZaGrid1.SelectedID)) & vbNewLine & _
                IxleZaGrid1.SelectedValue("Obrazek_Nazev") & "." & _
                IxleZaGrid1.SelectedValue("Obrazek_Pripona")

        Else
            Me.imgPreview.Image = Nothing
            Me.lblImageInfo.Text = ""
        End If
    End Sub
    Public Sub SetButtonLayout()
        ' Delete is enabled exactly when at least one row is selected.
        If IxleZaGrid1.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

End Class
