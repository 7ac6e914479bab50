''' <summary>
''' Keeps the integer ID list passed at construction, loads Synaptic_Kontakty_Slozky1 with
''' Nacist(-1), and on OnSaveForm hands the IDs and chkDeleteOld's state to SaveNodes.
''' </summary>
Public Class frmCRMZarazeni

    Private iIDs As List(Of Integer)

    Public Sub New(ByVal IDs As List(Of Integer))
        Me.InitializeComponent()

        iIDs = IDs
        Synaptic_Kontakty_Slozky1.Nacist(-1)


    End Sub

    Private Sub frmCRMZarazeni_OnSaveForm() Handles Me.OnSaveForm
        Synaptic_Kontakty_Slozky1.SaveNodes(iIDs, chkDeleteOld.Checked)
    End Sub
End Class
