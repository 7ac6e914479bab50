''' <summary>
''' Dialog that fills the order-group combo box when it is constructed and closes with OK or Cancel,
''' which ShowDialog returns as its result.
''' </summary>
Public Class frmSetOrderGroup

#Region " --- Uživatelské proměnné --- "

#End Region

#Region " --- Uživatelksé funkce --- "


#End Region

#Region " --- Události formuláře --- "

    Private Sub BtnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOk.Click
        ' Set DialogResult before Close so the form closes carrying OK rather than Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmSetOrderGroup_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    End Sub

#End Region

    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent because cboSkupinaObjednavek is only created there.
        Core.NETCore.Partneri.UI.GetList_SkupinyObjednavek(cboSkupinaObjednavek)
    End Sub

End Class
