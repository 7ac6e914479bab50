Imports Ixleza.Controls

Public Class frmZamestnanci

    Inherits IForm

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' CtlZamestnanci1 exists only after InitializeComponent; loads before the form is shown.
        Me.CtlZamestnanci1.Nacist()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

End Class
