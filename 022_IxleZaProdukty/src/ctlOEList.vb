''' <summary>
''' A user control that lists the OE entries of one group, the group ID given to Nacist, in a grid,
''' with toolbar Add, Edit, Delete and Refresh. Nacist must run first: it stores the group ID that
''' Refresh, Add and Edit reuse. Add and Edit open frmOE as a child form through the parent form's
''' ChildManager. ChildClose then refreshes the affected row by the child's ID and open mode.
''' SetTlacitka keeps the toolbar buttons in step with the grid selection.
''' </summary>
Public Class ctlOEList
    Implements Ixleza.Controls.IFormControlInterface

    Private IDSkupina As Integer
    ''' <summary>
    ''' Nacist sets this in its Finally block, so it becomes True even when loading failed.
    ''' </summary>
    Public isInitialized As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub Nacist(ByVal IDSkupina As Integer)

        Me.IDSkupina = IDSkupina

        ' The column names ID and BarCode must match those used in grd_InitializeLayout. A null OE
        ' comes back as an empty string.
        Dim sSQL As String = "SELECT ID, ISNULL(OE,'') as BarCode FROM SKLAD_Produkty_OE WITH (NOLOCK) WHERE IDSkupina=" & Me.IDSkupina

        Try

            Grd.LoadData(sSQL, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' This runs on success and failure alike, so the buttons always reflect the grid's
            ' current rows.
            Me.SetTlacitka()
            Me.isInitialized = True
        End Try
    End Sub


    Private Sub Add()
        ' The new row's ID is allocated before the form opens. ChildClose uses that ID with the
        ' Create mode to add the row to the grid.
        Dim form As New frmOE(Core.NETCore.Database.NewID("SKLAD_Produkty_OE"), Me.IDSkupina, Ixleza.Controls.Enums.OpenModeList.Create)
        ' The cast requires the hosting form to implement IForm.
        CType(Me.ParentForm, Ixleza.Controls.IForm).ChildManager.ShowForm(form)
    End Sub

    Private Sub Edit()
        Dim form As New frmOE(Me.Grd.SelectedID, Me.IDSkupina, Ixleza.Controls.Enums.OpenModeList.Edit)
        CType(Me.ParentForm, Ixleza.Controls.IForm).ChildManager.ShowForm(form)
    End Sub

    Private Sub Delete()
        Dim command As New Core.IxlezaSQLCommand
        Try
            ' Nothing is deleted unless the user answers Yes. Each selected ID then gets its own
            ' DELETE statement on the same command.
            If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

                For Each Id As Integer In Grd.SelectedIDs
                    command.CommandText = "DELETE SKLAD_Produkty_OE where ID=" & Id
                    command.ExecuteNonQuery()
                Next
                Grd.RefreshRowsSelected(Core.IxlezaGridAsyncUpdater.RowRefreshMode.Edit)
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' This runs whether the user confirmed, declined or hit an error.
            Core.NETCore.Database.Close(command)
        End Try
    End Sub

    ''' <summary>
    ''' Edit works on the single SelectedID, so it is enabled only for exactly one selected row. For
    ''' example, 0 rows disables both buttons, 1 row enables both, and 3 rows enable only Delete.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.Grd.Selected.Rows.Count > 0 Then
            If Me.Grd.Selected.Rows.Count = 1 Then
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            End If
        Else
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Me.Add()
            Case "Edit"
                Me.Edit()
            Case "Delete"
                Me.Delete()
            Case "Refresh"
                ' Refresh reloads the grid using the group ID stored by the last Nacist call.
                Me.Nacist(Me.IDSkupina)
        End Select
    End Sub
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            ' A double-click opens the editor only when exactly one row is selected. Any exception
            ' is ignored.
            If Grd.Selected.Rows.Count = 1 Then
                Edit()
            End If
        Catch

        End Try
    End Sub

    Private Sub grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Me.SetTlacitka()
    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        ' Extended selection lets users pick several rows, which Delete and the multi-row case in
        ' SetTlacitka rely on.
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Vertical
        e.Layout.Bands(0).ColHeadersVisible = False
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("BarCode").Header.Caption = Translator.LocalizedString(966)

    End Sub


    Public Sub ChildClose(ByRef f As Ixleza.Controls.IForm, ByVal r As System.Windows.Forms.DialogResult) Implements Ixleza.Controls.IFormControlInterface.ChildClose
        ' A child closed with any result other than OK leaves the grid unchanged. On OK, a Create
        ' form adds its row, and any other mode refreshes the existing row.
        If r = DialogResult.OK Then

            If f.OpenMode = Ixleza.Controls.Enums.OpenModeList.Create Then
                Me.Grd.RefreshRows(f.ID, Core.IxlezaGridAsyncUpdater.RowRefreshMode.Add, True)
            Else
                Me.Grd.RefreshRows(f.ID, Core.IxlezaGridAsyncUpdater.RowRefreshMode.Edit, True)
            End If

        End If
    End Sub
End Class
