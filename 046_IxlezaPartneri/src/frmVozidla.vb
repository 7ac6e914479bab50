Public Class frmVozidla
    Public Sub New(ByVal IDPartner As Integer, ByVal AcceptButton As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The caption shows the partner's name, which is also copied into TextDescription.
        ICaptionEditForm1.Description = Core.NETCore.Partneri.Partner.Nazev(IDPartner)
        Me.TextDescription = ICaptionEditForm1.Description

        CtlVozidla1.Nacist(IDPartner)

        ' Find opens this form with True so that a pick can return OK.
        AcceptButtonVisible = AcceptButton
        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
