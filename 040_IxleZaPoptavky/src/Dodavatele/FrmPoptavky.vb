Namespace Dodavatele
Public Class FrmPoptavky

    ''' <summary>
    ''' Poptavky1 exists only after InitializeComponent, so Nacist must follow it.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        Me.Poptavky1.Nacist()
    End Sub

    Private Sub Poptavky1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Poptavky1.Load

    End Sub
End Class
End Namespace
