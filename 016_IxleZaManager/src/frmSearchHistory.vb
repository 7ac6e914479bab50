' Shows the current user's saved search texts in a grid and returns the one they pick. The
' constructor runs Nacist, which fills the grid from GLOBAL_ManagerSearchHistory, selects the
' first row and updates the toolbar. On OK, the closing handler copies the selected row's Text
' cell into Tag for the caller to read. The Delete tool removes all of this user's history and
' calls Nacist again, so the grid and the Delete button's state stay in step with the table.
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface

Public Class frmSearchHistory
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Stays False until the constructor's first load has finished, so the handler at
    ''' txtFind_ValueChanged does not reload while the form is still being built.
    ''' </summary>
    Private Loaded As Boolean = False

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Call Nacist()
        Loaded = True
    End Sub

    Private Sub Nacist()
        ' DoEvents before and after the cursor change lets the wait cursor be drawn before the
        ' query blocks the UI thread.
        Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Windows.Forms.Application.DoEvents()

        Try
            ' Fetches at most 500 entries for the current user, newest first by ID, so the top row
            ' is the latest search.
            Dim Str As String = "SELECT top 500 " & _
                                "       ID, " & _
                                "       Text,  " & _
                                "       Datum  " & _
                                "FROM  " & _
                                "          GLOBAL_ManagerSearchHistory  with (nolock)  " & _
                                "                     " & _
                                "WHERE " & _
                                "         ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & " " & _
                                "ORDER BY " & _
                                "       ID Desc "
            Grd.LoadData(Str, True)
            'set default values
            If Grd.Rows.Count > 0 Then
                ' Selecting and activating the first row means OK returns the latest search
                ' without a click.
                Grd.Rows(0).Selected = True
                Grd.Rows(0).Activate()
            End If
            Set_Tlacitka()
            Grd.Focus()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' This runs after the Try block, so the cursors are reset even when loading fails and the
        ' error has been handled.
        Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub txtFind_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded Then Call Nacist()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

        ' ID is only used for ordering and is hidden. Text and Datum get localized captions.
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("Text").Header.Caption = Translator.LocalizedString(12)
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(13)
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm:ss"

        e.Layout.Bands(0).Columns("Text").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Text").CellAppearance.FontData.Name = "Tahoma"
        e.Layout.Bands(0).Columns("Text").CellAppearance.FontData.SizeInPoints = 10

    End Sub

    Private Sub Get_Nazev_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Select Case Me.DialogResult
            Case DialogResult.OK
                ' Tag receives the Text value only on OK with a selected row. With no selection,
                ' DialogResult is reset to None and a message is shown.
                If Grd.Selected.Rows.Count > 0 Then
                    Me.Tag = Grd.Selected.Rows(0).Cells("Text").Value
                Else
                    Me.DialogResult = DialogResult.None
                    MsgboxTranslated(Translator.LocalizedString(379), MsgBoxStyle.Information, Nothing, "")
                End If
            Case Else
                Me.Text = ""
        End Select

    End Sub

    Private Sub Set_Tlacitka()
        ' Delete is enabled only while the grid has rows. This runs after loading and after grid
        ' key and mouse input.
        If Grd.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Delete" 'vymazat historii
                    ' Removes every history row for the current user, not only the selected one.
                    ' The reload that follows empties the grid and disables Delete.
                    Dim scommand As New SqlCommand("DELETE GLOBAL_ManagerSearchHistory WHERE ID_Uzivatel=@ID_Uzivatel", Database.Connection)
                    scommand.Parameters.AddWithValue("@ID_Uzivatel", CurrentConnection.mdCurrent.User.ID)
                    scommand.ExecuteNonQuery()
                    Database.Close(scommand)
                    Call Nacist()
            End Select
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
End Class
