Public Class FrmSeznamPripadu

  ''' <summary>
  ''' Lists all business cases, with no selection check or dialog result.
  ''' </summary>
  Public Sub New()
    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    'Add any initialization after the InitializeComponent() call

    Me.Pripady1.Nacist()

  End Sub

#Region " UI Events"
  Private Sub FrmSeznamPripadu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

  End Sub
#End Region

End Class
