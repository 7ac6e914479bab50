' Shows the SHOP_CustomLinks table in a grid and lets the user add, edit, delete and reload
' entries from a toolbar. Nacist builds the SELECT, passes it through the caption control and
' starts an asynchronous grid load. While a load runs, the caption and toolbar are disabled. When
' it ends, focus returns to the grid and the Edit and Delete tools are enabled according to the
' row selection. Each add, edit or delete that succeeds ends with a call to Nacist, so the grid
' always shows the table's current state.
#Region " Imports "
Imports Core.NETCore.Eshop
Imports Core.NETCore.GeneralTypes
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Core.NETCore.UI
Imports Core
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls

#End Region

Public Class ctlCustomLinks

#Region "Init"

#Region "Methods"

    ''' <summary>
    ''' Public entry point for reloading from outside; it only delegates to Nacist.
    ''' </summary>
    Public Sub sRefresh()
        Nacist()
    End Sub

#End Region

#End Region

#Region "Nacteni"

    ''' <summary>
    ''' Blocking the caption and toolbar keeps a second load or a tool action from starting against
    ''' rows that are still arriving.
    ''' </summary>
    Sub BGLoader_AsyncOperationBegin() Handles IxleZaGrid1.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' A reload can change or clear the selection, so the Edit and Delete tools are re-evaluated
    ''' here after the grid regains focus.
    ''' </summary>
    Sub BGLoader_AsyncOperationEnd() Handles IxleZaGrid1.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        IxleZaGrid1.Select()
        IxleZaGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode)
        Set_Tlacitka()
    End Sub

    Public Sub Nacist()
        Try
            ' The three flag columns come from Translator.TSQLYesNo. Grd_InitializeLayout looks
            ' columns up by the names NewWindow, RegisteredOnly and IsCatalog, so the expressions
            ' must yield those column names.
            Dim SQL = "SELECT ID, " & _
                      "       Name, " & _
                      "       [Desc], " & _
                      "       Link, " & _
                      "       " & Translator.TSQLYesNo(GetType(SHOP_CustomLinks), "NewWindow") & ", " & _
                      "       " & Translator.TSQLYesNo(GetType(SHOP_CustomLinks), "RegisteredOnly") & ", " & _
                      "       " & Translator.TSQLYesNo(GetType(SHOP_CustomLinks), "IsCatalog") & ", " & _
                      "       LinkType " & _
                      "FROM   SHOP_CustomLinks "

            ' The caption control receives the base query, and whatever it returns replaces it as
            ' the query the grid runs.
            SQL = IxlezaCaption1.SQL_GetTextQry(SQL)
            ' If the parent form does not implement IForm, the cast throws and the Catch below
            ' reports it.
            IxleZaGrid1.LoadDataAsync(SQL, True, CType(Me.ParentForm, IForm))
        Catch ex As Exception
            ' Failures are reported with the current method's info and are not rethrown, so
            ' callers such as the toolbar handler never see them.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally

        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        ' ID stays in the row data even though it is hidden, because Edit and Delete read it from
        ' the selected row.
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("LinkType").Hidden = True

        e.Layout.Bands(0).Columns("Name").Header.Caption = "Název"
        e.Layout.Bands(0).Columns("Desc").Header.Caption = "Popis"
        e.Layout.Bands(0).Columns("Link").Header.Caption = "Odkaz"
        e.Layout.Bands(0).Columns("NewWindow").Header.Caption = "Otevřít" & vbNewLine & "v novém okně"
        e.Layout.Bands(0).Columns("RegisteredOnly").Header.Caption = "Pouze" & vbNewLine & "registrovaní"
        e.Layout.Bands(0).Columns("IsCatalog").Header.Caption = "Katalogový" & vbNewLine & "odkaz"

        e.Layout.Bands(0).Columns("Name").Width = 250
        e.Layout.Bands(0).Columns("Desc").Width = 400
        e.Layout.Bands(0).Columns("Link").Width = 300
        e.Layout.Bands(0).Columns("NewWindow").Width = 120
        e.Layout.Bands(0).Columns("RegisteredOnly").Width = 120
        e.Layout.Bands(0).Columns("IsCatalog").Width = 120

        e.Layout.Bands(0).Columns("NewWindow").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("NewWindow").Header.Appearance.TextHAlign = HAlign.Center

        e.Layout.Bands(0).Columns("RegisteredOnly").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("RegisteredOnly").Header.Appearance.TextHAlign = HAlign.Center

        e.Layout.Bands(0).Columns("IsCatalog").Header.Appearance.TextHAlign = HAlign.Center

        ' The format of the two flag columns is cleared here, while IsCatalog keeps whatever
        ' format it already has.
        e.Layout.Bands(0).Columns("NewWindow").Format = ""
        e.Layout.Bands(0).Columns("RegisteredOnly").Format = ""
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        Try

        Catch
        End Try
    End Sub
#End Region

#Region "Toolbars"

#Region "Vseobecne"
    Private Sub IxleZaGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles IxleZaGrid1.KeyDown
        Call Set_Tlacitka()
    End Sub

    Private Sub IxleZaGrid1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles IxleZaGrid1.MouseUp
        Call Set_Tlacitka()
    End Sub

    Private Sub Set_Tlacitka()
        ' Edit and Delete both work on a selected row, so the tools are usable only while at least
        ' one row is selected.
        If IxleZaGrid1.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

#End Region

#Region "Zmena polozky"
    Private Sub Add()
        Dim frm As New frmCustomLinksEdit
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call Nacist()
        End If
    End Sub

    Private Sub Edit()
        ' Only the first selected row is used, even when several are selected.
        Dim frm As New frmCustomLinksEdit(CType(IxleZaGrid1.Selected.Rows(0).Cells("ID").Value, Integer))
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Call Nacist()
        End If
    End Sub

    Private Sub Delete()
        ' Any answer other than Yes, including Cancel, leaves the link untouched.
        If UI.MsgboxTranslated("Opravdu chcete smazat tento odkaz?", MsgBoxStyle.YesNoCancel, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        ' The row is deleted by the ID of the first selected row, and the grid is then reloaded so
        ' the removed row disappears.
        EshopInterface.CustomLinksDelete(CType(IxleZaGrid1.Selected.Rows(0).Cells("ID").Value, Integer))
        Call Nacist()
    End Sub

    ''' <summary>
    ''' Handles the ToolClick event of the UltraToolbarsManager1 control.
    ''' </summary>
    ''' <param name="sender">The source of the event.</param>
    ''' <param name="e">The <see cref="Infragistics.Win.UltraWinToolbars.ToolClickEventArgs"/> instance containing the event data.</param>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' An exception from Add, Edit or Delete is caught here and shown to the user as
        ' Err.Description in a message box.
        Try
            Select Case e.Tool.Key
                Case "Add" : Add()
                Case "Delete" : Delete()
                Case "Edit" : Edit()
                Case "Refresh" : Call Nacist()
            End Select
        Catch
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' The grid's own edit request opens the same dialog as the Edit tool, but it does not go
    ''' through the tool's enabled state.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Call Edit()
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        Call Set_Tlacitka()
    End Sub

#End Region

#End Region


End Class
