' Shows the saved contact-settings profiles in a grid and lets the user add, edit, delete or
' reload them from a toolbar. Every change that reports success reloads the grid through Nacist.
' Nacist then always resets the toolbar, and that state is also updated whenever the grid
' selection changes. Add and edit both open frmOrderProfile as a dialog, and that dialog does the
' actual saving.
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class frmOrderConfigProfiles

    Private Sub Nacist()

        Try
            Dim sSQL As String

            ' Sorting by ID descending puts the highest IDs first; the tab characters only pad the
            ' query text.
            sSQL = "SELECT" & vbTab & _
            vbTab & "ID , " & _
            vbTab & vbTab & vbTab & "ProfileName " & _
            "FROM" & vbTab & vbTab & "SYSTEM_Kontakty_Settings_Profiles with (nolock) " & _
            "ORDER BY" & vbTab & "ID Desc"
            Grd.LoadData(sSQL, True)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs in Finally so Edit and Delete follow the reloaded selection even if loading
            ' throws.
            SetButtonLayout()
        End Try

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key

            Case "Add"
                ' A new ID is reserved from Database.NewID before the dialog opens, so the grid
                ' reloads only when the dialog returns OK.
                Dim frmAdd As New frmOrderProfile(Database.NewID("SYSTEM_Kontakty_Settings_Profiles"), Ixleza.Controls.Enums.OpenModeList.Add)
                If frmAdd.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
                frmAdd.Dispose()

            Case "Edit"
                Dim Frm As New frmOrderProfile(Grd.SelectedID, Ixleza.Controls.Enums.OpenModeList.Edit)
                If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
                Frm.Dispose()
            Case "Delete"
                Dim cmd As New SqlClient.SqlCommand
                cmd.Connection = Database.Connection
                Try
                    ' The selected ID is passed as a parameter; Database.Close in Finally runs
                    ' whether or not the delete succeeds.
                    cmd.CommandText = "DELETE SYSTEM_Kontakty_Settings_Profiles WHERE ID=@ID"
                    cmd.Parameters.AddWithValue("@ID", Grd.SelectedID)
                    cmd.ExecuteNonQuery()
                    Nacist()
                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
                Finally
                    Database.Close(cmd)
                End Try

            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub

    Private Sub SetButtonLayout()
        ' Edit and Delete act on Grd.SelectedID, so they are enabled only for exactly one selected
        ' row; zero or several rows disable both.
        If Grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Loading in the constructor fills the grid before the form is first shown.
    ''' </summary>
    Public Sub New()

        ' Tento hovor je vyžadován návrhářem.
        InitializeComponent()

        ' Přidejte libovolnou inicializaci za volání InitializeComponent().
        Nacist()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout


        ' ID has a fixed width of 60, so ExtendLastColumn lets ProfileName take the remaining
        ' width.
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        With e.Layout
            With .Bands(0)

                With .Columns("ID")
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Width = 60
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End With

                With .Columns("ProfileName")
                    .Header.Caption = "Název profilu"
                End With


            End With
        End With
    End Sub


    ''' <summary>
    ''' Follows the same path as the toolbar's Edit button when the grid raises its own edit
    ''' request.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Dim Frm As New frmOrderProfile(Grd.SelectedID, Ixleza.Controls.Enums.OpenModeList.Edit)
        If Frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
        Frm.Dispose()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetButtonLayout()
    End Sub
End Class
