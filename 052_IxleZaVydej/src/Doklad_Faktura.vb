#Region " Class Doklad_Faktura "
Partial Public Class Doklad_Faktura
    Inherits Ixleza.Controls.IForm


End Class
#End Region
