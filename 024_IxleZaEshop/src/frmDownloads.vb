' Shows the SHOP_DOWNLOADS rows in a grid and lets the user add, edit, delete and reload them
' through toolbar tools. Load calls Nacist, which builds the base query, passes it through the
' search bar's SQL_GetTextQry and starts an asynchronous grid load. The load start and end events
' lock and unlock the search bar and toolbar, and the end handler moves to the first row and calls
' Set_Tlacitka. Edit and Delete act on the ID of the first selected row, and Set_Tlacitka enables
' them only while a row is selected. Add and Edit reload after the dialog returns OK, and Delete
' reloads after a confirmed delete.
Imports Core.NETCore.Primitives
Imports Core.NETCore.UI
Imports Core.NETCore.Eshop
Imports System.Data.SqlClient
Imports Ixleza.Controls.UI
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Public Class frmDownloads
    Public Sub New()

        InitializeComponent()


        ' Makes FileName a searchable column under a translated label, on the same bar whose
        ' SQL_GetTextQry receives the base query in Nacist.
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Soubor"), "FileName")

    End Sub
    Private Sub frmDownloads_Load(sender As Object, e As EventArgs) Handles Me.Load
        Nacist()
    End Sub
    Private Sub BGLoader_AsyncOperationBegin() Handles IxleZaGrid1.OnAsyncLoadStart
        ' Locking both bars keeps a search or tool click from starting another action while the
        ' grid is still loading.
        IFormMainBar1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub
    Private Sub BGLoader_AsyncOperationEnd() Handles IxleZaGrid1.OnAsyncLoadEnd
        IFormMainBar1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        ' Focus and first-row movement come from code, not from a key or mouse event, so
        ' Set_Tlacitka is called afterwards to match the tools to the resulting selection.
        IxleZaGrid1.Select()

        IxleZaGrid1.PerformAction(UltraGridAction.FirstRowInGrid)

        Set_Tlacitka()

    End Sub

    Public Sub Nacist()


        Try

            Dim t As String

            ' The tabs keep the listed names separated, including the tab before FROM after
            ' ValidTo. These column names must match the keys in Grd_InitializeLayout.
            t = "SELECT ID," & vbTab & vbTab & vbTab & vbTab &
                       "       FileTitle," & vbTab & vbTab &
                       "       FileGroup," & vbTab & vbTab &
                       "       FileDescription," & vbTab &
                       "       FileName," & vbTab & vbTab & vbTab &
                       "       ValidFrom," & vbTab & vbTab &
                       "       ValidTo" & vbTab & vbTab & vbTab &
                "FROM   SHOP_DOWNLOADS" & vbTab


            t = Me.IFormMainBar1.SQL_GetTextQry(t)


            ' Only errors raised while the query is built or the load is started reach the Catch
            ' below. The load itself reports back through OnAsyncLoadStart and OnAsyncLoadEnd.
            Me.IxleZaGrid1.LoadDataAsync(t, True, Me.ParentForm)

        Catch ex As Exception
            Global.Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        Finally
        End Try

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, _
                                     ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
               Handles IxleZaGrid1.InitializeLayout

        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        ' ID stays in the layout but hidden because Edit and Delete read it from the selected row.
        e.Layout.Bands(0).Columns.Item("ID").Hidden = True
        e.Layout.Bands(0).Columns.Item("FileTitle").Header.Caption = "Název"
        e.Layout.Bands(0).Columns.Item("FileGroup").Header.Caption = "Název skupiny"
        e.Layout.Bands(0).Columns.Item("FileDescription").Header.Caption = "Popis"
        e.Layout.Bands(0).Columns.Item("FileName").Header.Caption = "Soubor"
        e.Layout.Bands(0).Columns.Item("ValidFrom").Header.Caption = "Platnost od"
        e.Layout.Bands(0).Columns.Item("ValidTo").Header.Caption = "Platnost do"

        e.Layout.Bands(0).Columns.Item("FileTitle").Width = 250
        e.Layout.Bands(0).Columns.Item("FileGroup").Width = 250
        e.Layout.Bands(0).Columns.Item("FileDescription").Width = 300
        e.Layout.Bands(0).Columns.Item("FileName").Width = 300
        e.Layout.Bands(0).Columns.Item("ValidFrom").Width = 100
        e.Layout.Bands(0).Columns.Item("ValidTo").Width = 100

        e.Layout.Bands(0).Columns.Item("ValidFrom").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns.Item("ValidTo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

    End Sub

    Private Sub Grd_InitializeRow(sender As Object, e As InitializeRowEventArgs) _
        Handles IxleZaGrid1.InitializeRow
        Try


        Catch ex As Exception
        End Try
    End Sub

    Private Sub IxleZaGrid1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles IxleZaGrid1.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub IxleZaGrid1_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles IxleZaGrid1.MouseUp
        Set_Tlacitka()
    End Sub
    Private Sub Set_Tlacitka()
        ' Edit and Delete index Rows(0), so both tools stay disabled while nothing is selected.
        If IxleZaGrid1.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If

    End Sub
    Private Sub Add()
        Dim frm As New frmDownloadsEdit

        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub
    Private Sub Edit()
        ' With several rows selected, only the first one's ID is passed to the dialog.
        Dim frm As New frmDownloadsEdit(IxleZaGrid1.Selected.Rows(0).Cells("ID").Value)

        If frm.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub
    Private Sub Delete()

        ' Any answer other than Yes, including No and Cancel, leaves the data untouched.
        If MsgboxTranslated("Opravdu chcete smazat tento soubor?", MsgBoxStyle.YesNoCancel) <> MsgBoxResult.Yes Then
            Return
        End If
        EshopInterface.DownloadsDelete(IxleZaGrid1.Selected.Rows(0).Cells("ID").Value)
        Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As ToolClickEventArgs) _
        Handles UltraToolbarsManager1.ToolClick
        Try
            ' Unknown tool keys are ignored. An exception from any branch is shown as a message
            ' using Err.Description.
            Select Case e.Tool.Key
                Case "Add"
                    Add()
                Case "Delete"
                    Delete()
                Case "Edit"
                    Edit()
                Case "Refresh"
                    Nacist()
            End Select


        Catch
            MsgboxTranslated(Err.Description)
        End Try
    End Sub

    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        ' A grid edit request opens the same dialog as the Edit tool.
        Edit()
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        Set_Tlacitka()
    End Sub
End Class
