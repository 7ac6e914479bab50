' Dialog that fills AX_Provozovny1 for a given IDSidlo and returns the first selected row's ID in
' Tag with OK, or closes with Cancel.
Option Explicit On

Imports Ixleza.Controls
Public Class Get_Provozovna
    ''' <summary>
    ''' Passes the ID straight to AX_Provozovny1, which fills the grid that the OK handler reads
    ''' from.
    ''' </summary>
    Public Sub Nacist(ByVal IDSidlo As Integer)
        Me.AX_Provozovny1.Nacist(IDSidlo)
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If Me.AX_Provozovny1.Grd.Selected.Rows.Count > 0 Then
            ' Val turns the ID cell into a Double, so an empty or non-numeric cell gives 0.
            Me.Tag = Val(Me.AX_Provozovny1.Grd.Selected.Rows(0).Cells("ID").Value)
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            ' With no row selected, the dialog stays open and only shows a message.
            UI.MsgboxTranslated("<LS:649#>", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Get_Provozovna_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any focus error is skipped, so loading never fails over focus.
        On Error Resume Next
        Me.AX_Provozovny1.Grd.Focus()
    End Sub

    Private Sub Get_Provozovna_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Refocusing on every activation puts keyboard input back on the grid.
        On Error Resume Next
        Me.AX_Provozovny1.Grd.Focus()
    End Sub
End Class
