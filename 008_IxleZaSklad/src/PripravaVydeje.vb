''' <summary>
''' Connects an order list with a detail pane: selecting an order loads its detail, creating an
''' issue slip in the detail reloads the list, and each count change reported by the list rewrites
''' the header label.
''' </summary>
Public Class PripravaVydeje
    Public Sub New()

        ' Tento kód je vyžadován instanciátorem návrháře Windows Forms.
        InitializeComponent()
        ' The list loads first; the detail pane then gets -1 instead of an order ID, since nothing
        ' is selected yet.
        Pv_Objednavky1.Nacist()

        ' Přidejte libovolný kód inicializace po volání funkce InitializeComponent().
        Pv_Detail1.Nacist(-1)


    End Sub

    Private Sub Pv_Objednavky1_SelectChange(ByVal IDObjednavka As Integer) Handles Pv_Objednavky1.SelectChange
        Pv_Detail1.Nacist(IDObjednavka)
    End Sub

    Private Sub Pv_Detail1_NovaVydejka(ByVal ID As Integer) Handles Pv_Detail1.NovaVydejka
        Pv_Objednavky1.Nacist()

    End Sub

    Private Sub Pv_Objednavky1_ItemsCountChange(ByVal Items As Integer) Handles Pv_Objednavky1.ItemsCountChange
        ' For example, a reported count of 3 makes the caption end with "celkem : 3".
        lblObjednavky.Text = "Expediční příkazy (objednávky k expedici) celkem : " & Items & ""
    End Sub

    Private Sub Pv_Vydejky1_ItemsCountChange(ByVal Items As Integer)
    End Sub

    Private Sub UltraGroupBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
