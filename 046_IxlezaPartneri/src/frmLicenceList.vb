Public Class frmLicenceList
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Nacist must follow InitializeComponent, which creates the list control.
    ''' </summary>
    Sub New(ByVal IDPartner As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        CtlLicenceSetList1.Nacist(IDPartner)
    End Sub

End Class
