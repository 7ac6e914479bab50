' A modal picker that loads ID, Kod and Typ rows from UCTO_CIS_ZDPH into Grd, preselects the row
' whose ID matches the constructor argument, and returns the chosen ID in iIDSelected. The OK
' button or a double-click on a row sets DialogResult to OK and closes the form. The Closing
' handler then requires exactly one selected row and stores its ID, or keeps the form open and
' sets -1. Storno closes with Cancel and leaves iIDSelected unchanged.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid

Public Class frmListZDph
    ''' <summary>
    ''' Holds the ID to preselect on entry and the picked ID after an OK close.
    ''' </summary>
    Public iIDSelected As Integer = -1

    Public Sub New(ByVal IDSelected As Integer)

        ' This call is required by the designer.
        InitializeComponent()
        iIDSelected = IDSelected
        ' Runs after InitializeComponent so Grd exists, and after iIDSelected is set so the
        ' preselect loop can match it.
        Nacist()
    End Sub
    Public Sub Nacist()
        Try
            Dim sSQL As String = "SELECT ID, Kod, Typ FROM UCTO_CIS_ZDPH  with (nolock) ORDER BY ID "
            Grd.LoadData(sSQL, True)
            ' Stops at the first matching ID; if no row matches, nothing is selected.
            For i As Integer = 0 To Grd.Rows.Count - 1
                If Grd.Rows(i).Cells("ID").Value = iIDSelected Then
                    Grd.Rows(i).Selected = True
                    Grd.Rows(i).Activate()
                    Exit For
                End If
            Next
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Only an OK close is validated, so Cancel keeps whatever iIDSelected already held.
    ''' </summary>
    Private Sub frmListKodPredmetuPlneni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Select Case Me.DialogResult
            Case System.Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    ' ValidateForm has ensured exactly one selected row, so Rows(0) exists.
                    iIDSelected = CInt(Grd.Selected.Rows(0).Cells("ID").Value)
                Else
                    iIDSelected = -1
                    ' Cancelling the close keeps the dialog open so the user can correct the
                    ' selection.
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
        End If
        Return True
    End Function

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        With e.Layout
            'hodi to do modu Single-Select
            .Override.CellClickAction = CellClickAction.RowSelect
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .Bands(0).ColHeadersVisible = False
            ' Hides the ID column, which is first in the SELECT; its cell values are still read
            ' for matching and the result.
            .Bands(0).Columns(0).Hidden = True
        End With
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grd.DoubleClick
        Dim LastElementEntered As Infragistics.Win.UIElement
        Dim RowInfo As Infragistics.Win.UltraWinGrid.RowUIElement
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid
        grid = sender
        LastElementEntered = grid.DisplayLayout.UIElement.LastElementEntered

        ' Only a double-click on a row or on an element inside one confirms; a click elsewhere
        ' returns without closing.
        If TypeOf LastElementEntered Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            RowInfo = LastElementEntered
        Else
            RowInfo = LastElementEntered.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If RowInfo Is Nothing Then Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
