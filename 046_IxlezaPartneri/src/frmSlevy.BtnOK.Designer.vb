Partial Class frmSlevy
    Inherits Ixleza.Controls.IForm

    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
End Class
