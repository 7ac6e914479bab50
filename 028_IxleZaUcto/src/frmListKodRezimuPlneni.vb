' Shows a pick-list dialog that loads the ID, Kod and Typ columns from UCTO_CIS_Rezim_Plneni into
' a grid and highlights the row matching the ID passed to the constructor. The OK button or a
' double-click on a row closes the dialog with OK. The Closing handler then checks that exactly
' one row is selected and copies its ID into iIDSelected. Callers read iIDSelected after the
' dialog closes.
Imports System.ComponentModel
Imports Infragistics
Imports Ixleza.Controls

Public Class frmListKodRezimuPlneni
    ''' <summary>
    ''' Stays -1 unless the dialog closes with OK and exactly one row selected.
    ''' </summary>
    Public iIDSelected As Integer = -1
    Private iIDPreselected As Integer = -1
    Sub New(IDSelected As Integer)
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        iIDPreselected = IDSelected
        ' Runs after iIDPreselected is assigned, because Nacist uses it to choose the row to
        ' highlight.
        Call Nacist()
    End Sub

    Sub Nacist()
        Try
            Dim strQuery = "SELECT ID, Kod, Typ FROM UCTO_CIS_Rezim_Plneni  with (nolock) ORDER BY ID "
            Me.Grd.LoadData(strQuery, True)

            ' Stops at the first row whose ID matches. If none matches, for example with the
            ' default -1, no row is selected.
            For idx = 0 To Grd.Rows.Count - 1
                If Me.Grd.Rows(idx).Cells("ID").Value = iIDPreselected Then
                    Me.Grd.Rows(idx).Selected = True
                    Me.Grd.Rows(idx).Activate()
                    Exit For
                End If
            Next

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    Private Sub frmListKodPredmetuPlneni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case System.Windows.Forms.DialogResult.OK
                ' A failed check cancels the close, so the dialog stays open for a new choice.
                ' Closing with Cancel skips this block and leaves iIDSelected as it was.
                If Me.ValidateForm() Then
                    iIDSelected = CInt(Grd.Selected.Rows(0).Cells("ID").Value)
                Else
                    iIDSelected = -1
                    e.Cancel = True
                End If
        End Select
    End Sub

    Private Function ValidateForm() As Boolean
        If Grd.Selected.Rows.Count = 0 Then
            UI.MsgboxTranslated("Není vybrán kód !", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        ElseIf Grd.Selected.Rows.Count > 1 Then
            UI.MsgboxTranslated("Je možné vybrat pouze jeden kód !", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If
        Return True
    End Function

    Private Sub Grd_InitializeLayout(sender As Object, e As Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.AutoFitStyle = Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).ColHeadersVisible = False
        ' Column 0 is ID, the first column in the query, so only Kod and Typ are visible.
        e.Layout.Bands(0).Columns(0).Hidden = True
    End Sub

    Private Sub Grd_DoubleClick(sender As Object, e As EventArgs) Handles Grd.DoubleClick
        Dim gr As Win.UltraWinGrid.UltraGrid = DirectCast(sender, Win.UltraWinGrid.UltraGrid)
        Dim UIElement As Win.UIElement = gr.DisplayLayout.UIElement.LastElementEntered

        Dim rowuie As Win.UltraWinGrid.RowUIElement
        If TypeOf UIElement Is Win.UltraWinGrid.RowUIElement Then
            rowuie = DirectCast(UIElement, Win.UltraWinGrid.RowUIElement)
        Else
            rowuie = DirectCast(UIElement.GetAncestor(GetType(Win.UltraWinGrid.RowUIElement)), Win.UltraWinGrid.RowUIElement)
            ' A double-click on a header or on empty grid area has no row ancestor, so the dialog
            ' stays open.
            If rowuie Is Nothing Then Exit Sub
        End If   ' poklepani na radek

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub


    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
