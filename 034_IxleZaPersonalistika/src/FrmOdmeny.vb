Public Class FrmOdmeny


    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        Yearbook.Months_FillCombo(cboMonth, Now.Month)
        ' Changing the year raises cboYear_ValueChanged, so the list loads once even before Init
        ' is called.
        cboYear.Value = Now.Year

        ' Add any initialization after the InitializeComponent() call.
        AX_Odmeny1.Init(-1, -1, Core.CurrentConnection.mdCurrent.User.IsSupervisor, False)

        AX_Odmeny1.Nacist()
    End Sub



    Private Sub cboMonth_ValueChanged(sender As Object, e As EventArgs) Handles cboMonth.ValueChanged
        ' DropDownList allows only listed items, so DataValue always comes from Months_FillCombo.
        AX_Odmeny1.Mesic_ = CInt(cboMonth.SelectedItem.DataValue)
        AX_Odmeny1.Nacist()
    End Sub

    Private Sub cboYear_ValueChanged(sender As Object, e As EventArgs) Handles cboYear.ValueChanged
        AX_Odmeny1.Rok_ = CInt(cboYear.Value)
        AX_Odmeny1.Nacist()
    End Sub
End Class
