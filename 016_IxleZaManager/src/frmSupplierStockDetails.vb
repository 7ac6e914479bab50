' Shows a supplier stock detail form that loads its embedded control from the product group ID and
' an optional configuration list.
Imports Ixleza.Controls.UI
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Core.NETCore.File
Imports Core.NETCore.Application
Imports Core.NETCore.UI
Imports Core.Shared
Imports Core.NETCore.DB

Public Class frmSupplierStockDetails
    Inherits Ixleza.Controls.IForm

    Sub New(ByVal IDSkupina As Integer, Optional ByVal arrConfig As List(Of frmListProducts.dataArr) = Nothing)
        MyBase.New()
        InitializeComponent()

        Manager_MJDodavatele1.Nacist(IDSkupina, arrConfig)

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' The DialogResult is cleared before closing, so Cancel never reports a result.
        MyBase.DialogResult = Windows.Forms.DialogResult.None
        MyBase.Close()
    End Sub

End Class
