' Shows the action log for one file in a grid and lets the user restore a file from a chosen log
' entry. A caller sets iIDFile and then calls Nacist, which queries FILES_Protokol for that file,
' fills a DataSet and binds it to GrdLinky with the newest entry first. Binding raises
' InitializeLayout, which hides the ID columns and formats the action and date columns. The
' "GetBackUp" tool confirms with the user, restores using the selected row's ID and then calls
' Nacist again to reload the grid.
Partial Public Class Files_Protocol

    ''' <summary>
    ''' Nacist reads this value when building its query, so set it first; left at -1, the query
    ''' filters on ID_File=-1.
    ''' </summary>
    Public iIDFile% = -1

    Sub Nacist()
        Try
            ' The file ID is concatenated into the text, so for 42 the filter reads "where
            ' ID_File=42". Because of the LEFT OUTER JOINs, a log row with no matching user or
            ' action still appears, with an empty Uzivatel or Akce.
            Dim Sql_ = "SELECT " & _
            "         FILES_Protokol.ID, " & _
            "               FILES_Protokol.ID_Akce, " & _
            "               FILES_Protokol.ID_File, " & _
            "               FILES_Protokol.ID_Uzivatel, " & _
            "               Akce, " & _
            "               Datum, " & _
            "               Uzivatel" & _
            " from           FILES_Protokol " & _
            "               	LEFT OUTER JOIN" & _
            "               std_Uzivatele ON FILES_Protokol.ID_Uzivatel=std_Uzivatele.ID " & _
            "               	LEFT OUTER JOIN" & _
            "               FILES_CIS_Akce ON FILES_Protokol.ID_Akce=FILES_CIS_Akce.ID " & _
            "where          ID_File=" & iIDFile & _
            " ORDER BY       FILES_Protokol.ID Desc "
            Dim oDA As New System.Data.SqlClient.SqlDataAdapter(Sql_, Core.NETCore.Database.Connection)
            Dim oDS As New DataSet
            oDA.Fill(oDS, "Tbl")
            ' This is set after Fill and before binding, so date cells in the grid cannot be
            ' edited.
            oDS.Tables(0).Columns("Datum").ReadOnly = True
            GrdLinky.SetDataBinding(oDS, "Tbl")
            Core.NETCore.Database.Close(oDA)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub GrdLinky_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdLinky.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.CellAppearance.BorderColor = Color.LightGray
        e.Layout.Override.RowAppearance.BorderColor = Color.LightGray
        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).ColHeadersVisible = True
        ' Columns 0 to 3 are ID, ID_Akce, ID_File and ID_Uzivatel in SELECT order, so reordering
        ' the query changes which columns are hidden.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns("Akce").Width = 40
        ' Every row shows the same image in the Akce column.
        e.Layout.Bands(0).Columns("Akce").CellAppearance.Image = ImgArchiv.Image
        ' This shows weekday name, two-digit day, month name, four-digit year, a literal "v" and
        ' 24-hour time.
        e.Layout.Bands(0).Columns("Datum").Format = "dddd dd. MMMM yyyy v HH:mm:ss"
    End Sub

    Private Sub GrdLinky_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdLinky.InitializeRow
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the "GetBackUp" key does anything; other tool keys fall through the Select Case.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "GetBackUp"
                If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(126), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    ' This expects at least one selected row and uses the first one. Its ID is the
                    ' FILES_Protokol row ID from the query, not the file ID.
                    Core.IO.Files.File.RestoreFile(CInt(GrdLinky.Selected.Rows(0).Cells("ID").Value))
                    Nacist()
                End If
        End Select
    End Sub

    Private Sub GrdLinky_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdLinky.KeyUp
        ' Key release and mouse release both go through SetTlacitka, so a selection change from
        ' either input takes the same path.
        SetTlacitka()
    End Sub

    Private Sub GrdLinky_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdLinky.MouseUp
        SetTlacitka()
    End Sub

    Private Sub SetTlacitka()

        Try

        Catch ex As Exception

        End Try
    End Sub
End Class
