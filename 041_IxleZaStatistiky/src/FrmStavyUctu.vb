Public Class FrmStavyUctu

   Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
      ' Balances load only on this click, never when the form opens.
      Synaptic_Banka_StavyUctu1.Nacist(UltraCalendarCombo1.Value)

   End Sub

   Private Sub BtnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)
      Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.Close()
   End Sub

   ''' <summary>
   ''' Must set the date after InitializeComponent, which sets a fixed one; the form opens on today.
   ''' </summary>
   Public Sub New()
      MyBase.New()

      'This call is required by the Windows Form Designer.
      InitializeComponent()

      '
      'Add any initialization after the InitializeComponent() call
      '

      UltraCalendarCombo1.Value = Now
   End Sub

End Class
