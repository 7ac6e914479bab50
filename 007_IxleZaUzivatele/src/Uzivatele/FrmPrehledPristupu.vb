' When the form loads, it calls Nacist on its Synaptic_Uzivatele_Pristupy1 member.
Namespace Uzivatele
Public Class FrmPrehledPristupu
    Private Sub FrmPrehledPristupu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Synaptic_Uzivatele_Pristupy1.Nacist()
    End Sub
End Class
End Namespace
