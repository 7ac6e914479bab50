' Picker dialog that hands a chosen record ID back through Tag. On load it has the embedded editor
' control load its grid. OK takes the ID from the first selected row and closes with
' DialogResult.OK. Cancel sets Tag to -1 and closes with Cancel.
Imports Core.CoreOld
Imports Core.GuiOld
Imports Core
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports ADODB
Imports System.Windows.Forms
Public Class Get_Vlastnost
    Inherits IForm

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' With nothing selected, a message is shown and the dialog stays open.
        If Synaptic_Cross_Editors_Vlastnosti1.Grd.Selected.Rows.Count > 0 Then
            ' Only the first selected row counts. Val gives 0 for a non-numeric cell.
            Tag = Val(Synaptic_Cross_Editors_Vlastnosti1.Grd.Selected.Rows(0).Cells("ID").Value)
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        Else
            UI.MsgboxTranslated("Není vybrána žádná položka.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
        End If
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' -1 marks that nothing was chosen.
        Tag = -1
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub Get_Vlastnost_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Synaptic_Cross_Editors_Vlastnosti1.Nacist()
    End Sub
End Class
