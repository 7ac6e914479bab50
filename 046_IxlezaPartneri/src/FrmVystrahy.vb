Public Class FrmVystrahy
    Inherits Ixleza.Controls.IForm

    Public Sub New(ByVal IDKontakt As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(IDKontakt)
        ' Copies the partner name just set on the header, so keep this order.
        Me.TextDescription = Me.ICaptionEditForm1.Description
        Me.CtlVystraha1.Nacist(IDKontakt)
    End Sub

End Class
