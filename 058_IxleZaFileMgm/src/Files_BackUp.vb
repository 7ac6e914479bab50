' Shows the backup records stored for one file and restores a chosen one. Nacist loads the ID and
' Datum of every FILES_BackUp row for iIDFile, newest ID first, and binds them to GrdLinky.
' SetTlacitka enables the GetBackUp tool only while exactly one row is selected, and it runs after
' each load and each key or mouse release in the grid. GetBackUp asks for confirmation, restores
' the selected backup by its ID and then reloads the list.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports Core

Public Class Files_BackUp

#Region "promněné"

    ''' <summary>
    ''' Set this before calling Nacist, because it is the only filter in the query.
    ''' </summary>
    Public iIDFile As Integer = -1

#End Region

#Region "subs"

#Region "nacteni"

    Public Sub Nacist()

        Try

            Dim strSQL As String = "SELECT          ID,                Datum from           " _
                                  & "FILES_BackUp where          ID_File=" & iIDFile & " ORDER BY       ID Desc"

            Dim mySqlAdapter As New SqlDataAdapter(strSQL, NETCore.Database.Connection)
            Dim myDataSet As New DataSet()

            mySqlAdapter.Fill(myDataSet, "Tbl")
            ' Marking Datum read-only keeps its grid cells from being edited.
            myDataSet.Tables(0).Columns("Datum").ReadOnly = True

            GrdLinky.SetDataBinding(myDataSet, "Tbl")
            NETCore.Database.Close(mySqlAdapter)
            ' The new binding can change the selection, so the button state is recomputed here.
            SetTlacitka()

        Catch ex As Exception : NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod()) : End Try

    End Sub

#End Region

#Region "udalosti gridu a toolbaru"

    Private Sub GrdLinky_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdLinky.InitializeLayout

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.CellAppearance.BorderColor = Color.LightGray
        e.Layout.Override.RowAppearance.BorderColor = Drawing.Color.LightGray
        e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Bands(0).ColHeadersVisible = False
        ' ID stays hidden but is still read when a backup is restored.
        e.Layout.Bands(0).Columns(0).Hidden = True  'id
        ' The quoted text is a literal prefix, followed by the weekday, the date and the time.
        e.Layout.Bands(0).Columns("Datum").Format = "'Vytvořeno :' dddd dd. MMMM yyyy v HH:mm:ss"
        e.Layout.Bands(0).Columns("Datum").CellAppearance.Image = ImgArchiv.Image

    End Sub

    Private Sub GrdLinky_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdLinky.InitializeRow

        Try

        Catch ex As Exception
        End Try

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick


        Select Case e.Tool.Key

            Case "GetBackUp"

                If UI.MsgboxTranslated(5157, vbYesNo) = vbYes Then

                    ' Rows(0) relies on the tool being enabled only when exactly one row is
                    ' selected.
                    IO.Files.File.RestoreFile(GrdLinky.Selected.Rows(0).Cells("ID").Value)
                    ' Reloading shows the backup list as it is after the restore.
                    Nacist()

                End If
        End Select

    End Sub

    Private Sub GrdLinky_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdLinky.KeyUp
        SetTlacitka()
    End Sub

    Private Sub GrdLinky_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdLinky.MouseUp
        SetTlacitka()
    End Sub

#End Region

    Private Sub SetTlacitka()
        Try

            ' Zero selected rows or several selected rows both disable the tool.
            Select Case GrdLinky.Selected.Rows.Count

                Case 1 : UltraToolbarsManager1.Tools("GetBackUp").SharedProps.Enabled = True
                Case Else : UltraToolbarsManager1.Tools("GetBackUp").SharedProps.Enabled = False

            End Select

        Catch ex As Exception
        End Try
    End Sub

#End Region

End Class
