Partial Class ctlPartner
    Inherits System.Windows.Forms.UserControl

    Private WithEvents lblHledani As Ixleza.Controls.ILabel
    Public WithEvents CboUcty As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
