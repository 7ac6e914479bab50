Partial Class Add_NakladovyList
    Inherits Ixleza.Controls.IForm

    Friend WithEvents CboDoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents AX_ObchodniPripad1 As Core.AX_ObchodniPripad
    Friend WithEvents Label48 As Ixleza.Controls.ILabel
End Class
