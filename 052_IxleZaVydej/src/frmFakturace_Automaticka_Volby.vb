Imports Ixleza
Imports Core.Consts
Imports Core.Maps
Imports Infragistics.Win

''' <summary>
''' Formulář s nabídkami pro generování dokladů.
''' </summary>
Public Class frmFakturace_Automaticka_Volby

    ''' <summary>
    ''' Inicializuje formulář.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'Přidání hodnot do comba s typy dokladů
        Me.CboDruhDokladu.Items.Add(Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktura, Translator.LocalizedString(916))
        ' Faktura must stay first; index 0 below depends on this order, so adding an item earlier
        ' changes the default.
        Me.CboDruhDokladu.Items.Add(Core.NETCore.Doklady.Vydane.Enums.Druhy.FakturaZalohova, Translator.LocalizedString(917))
        ' Defaults to the ordinary invoice, so the drop-down list opens with a value chosen.
        Me.CboDruhDokladu.SelectedIndex = 0

        'Předvyplnění nastavení z konfigurace
        Dim index As Integer = Core.NETCore.Documents.Settings.Printing.IDBaseReport(Core.NETCore.Doklady.Vydane.Enums.VychoziTiskopisy.DokladVydejFaktura)
        'Seznam tiskáren
        Core.Printing.UI.GetList_Printers(Me.cboTiskarna, "", Core.Enums.PrinterUseTCPServer.Default)

    End Sub

End Class
