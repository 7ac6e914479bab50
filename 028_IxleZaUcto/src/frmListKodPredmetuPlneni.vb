''' <summary>
''' Shows the codes from UCTO_CIS_Predmet_Plneni (ID, Kod, Typ) in a grid, preselects the row whose
''' ID was passed in, and hands back the chosen ID through iIDSelected. The constructor loads the
''' grid. OK, Cancel or a double-click on a row sets DialogResult and closes the form. On OK, the
''' Closing handler requires exactly one selected row and stops the close otherwise, so callers read
''' iIDSelected after the dialog returns.
''' </summary>
Public Class frmListKodPredmetuPlneni

    ''' <summary>
    ''' -1 means no selection. The field is both the preselection input and the result, and it is
    ''' reset to -1 when OK fails validation.
    ''' </summary>
    Public iIDSelected As Integer = -1

    Public Sub New(ByVal IDSelected As Integer)

        ' Tento kod volá Windows Form Designer.
        InitializeComponent()

        ' Naplnění

        iIDSelected = IDSelected

        ' Must run after InitializeComponent, because it fills Grd.
        Nacist()

    End Sub

    Public Sub Nacist()

        Try

            Dim strSql As String = "SELECT ID, Kod, Typ FROM UCTO_CIS_Predmet_Plneni  with (nolock) ORDER BY ID "

            Grd.LoadData(strSql, True)

            For i As Integer = 0 To Grd.Rows.Count - 1

                ' Stops at the first matching row; when no ID matches (for example -1), no row is
                ' selected.
                If Grd.Rows(i).Cells("ID").Value = iIDSelected Then
                    Grd.Rows(i).Selected = True
                    Grd.Rows(i).Activate()
                    Return
                End If

            Next


        Catch ex As Exception

            ' Load errors are reported here instead of thrown, so the form still opens.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

    End Sub

    Private Sub frmListKodPredmetuPlneni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Select Case Me.DialogResult

            Case Windows.Forms.DialogResult.OK

                If ValidateForm() Then
                    ' Rows(0) is the only selected row, since ValidateForm returns True only for a
                    ' count of one.
                    iIDSelected = Grd.Selected.Rows(0).Cells("ID").Value
                Else
                    iIDSelected = -1
                    ' Keeps the form open so the user can correct the selection; a Cancel close
                    ' skips this branch and leaves iIDSelected unchanged.
                    e.Cancel = True
                End If


        End Select

    End Sub

    Private Function ValidateForm() As Boolean

        If Grd.Selected.Rows.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán kód !", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        ElseIf Grd.Selected.Rows.Count > 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Je možné vybrat pouze jeden kód !", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        Else
            Return True
        End If

    End Function


    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' Select row on click
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        e.Layout.Bands(0).ColHeadersVisible = False
        ' Column 0 is ID in the SELECT order, so it is hidden and only Kod and Typ are shown.
        e.Layout.Bands(0).Columns(0).Hidden = True

    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        ' The element under the mouse; a double-click outside any row finds no row ancestor and
        ' returns without closing.
        Dim element As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim row As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf element Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            row = CType(element, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            row = CType(element.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If row Is Nothing Then Return
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
