Namespace Setting.ActiveXControls
''' <summary>
''' Polozky, ktere se partnerovi (i_ID_Kontakt) automaticky pridavaji do dokladu
''' (SYSTEM_Kontakty_AutomatickePolozky): Nacist je ukaze.
''' </summary>
Public Class sctlAutomatickePolozky
    Inherits System.Windows.Forms.UserControl

    Public i_ID_Kontakt As Integer = -1
    Private Grd As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

    Public Sub New()
        MyBase.New()
        Me.Controls.Add(Grd)
    End Sub

    Public Sub Nacist()
        Grd.DataSource = NETCore.Database.Tabulka("SELECT ID, ID_Produkt, Mnozstvi, Popis FROM SYSTEM_Kontakty_AutomatickePolozky WHERE ID_Kontakt=@ID", "@ID", i_ID_Kontakt)
    End Sub

End Class
End Namespace
