Partial Class FrmInterniDoklad
    Inherits Ixleza.Controls.IForm

    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Public WithEvents Label12 As Ixleza.Controls.ILabel
    Public WithEvents Label28 As Ixleza.Controls.ILabel
    Public WithEvents Label14 As Ixleza.Controls.ILabel
    Public WithEvents Label21 As Ixleza.Controls.ILabel
    Public WithEvents Label16 As Ixleza.Controls.ILabel
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Public WithEvents Label15 As Ixleza.Controls.ILabel
    Public WithEvents Label13 As Ixleza.Controls.ILabel
    Public WithEvents Label26 As Ixleza.Controls.ILabel
End Class
