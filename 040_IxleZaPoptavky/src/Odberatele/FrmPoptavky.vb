' Form whose constructor builds its controls, sets both caption texts through TRL and then calls
' Poptavky1.Nacist, so the list is filled before the form is shown.
Namespace Odberatele
Public Class FrmPoptavky
    '*****************************************************************************
    ' Nacteni formu
    Private Sub Poptavky1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Poptavky1.Load

    End Sub

    Public Sub New()
        InitializeComponent()
        AxCaption1.Caption = TRL("Poptávky zákazníků")
        AxCaption1.Description = TRL("Seznam poptávek zákazníků")

        ' Poptavky1 exists only after InitializeComponent has run.
        Me.Poptavky1.Nacist()
    End Sub
End Class
End Namespace
