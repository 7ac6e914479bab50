''' <summary>
''' Form that has Synaptic_Prevody1 load its data on form load.
''' </summary>
Public Class frmList_Prevody

	Public Sub New()
		InitializeComponent()
	End Sub

	Private Sub FrmSeznamPrevodu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Me.Synaptic_Prevody1.Nacist()

	End Sub
End Class
