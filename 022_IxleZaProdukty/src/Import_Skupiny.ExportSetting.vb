' Collects the current choices of the group import form into one ImportSkupinySettings object and
' opens the export-settings dialog with it. Combo selections, check states and the supplier and
' regional price list IDs come from the form's controls. The difference-database and e-mail
' options come from iXMLSettings, and only when those settings have been loaded. Two checkbox
' handlers call SetTlacitka again when a minicross option changes.
Imports Core
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore.Import.Skupiny

Partial Public Class Import_Skupiny
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Builds a new settings snapshot on every click, so the dialog always reflects the form as it
    ''' is at that moment, not any earlier state.
    ''' </summary>
    Private Sub btnExportSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportSetting.Click
        Dim cislo_skupiny As String = GetComboValue(cbo_CisloSkupiny)
        Dim TecDoc_Kod As String = GetComboValue(cbo_CisloTecDoc)
        Dim Vyrobce As String = GetComboValue(cbo_Vyrobce)
        ' DodavatelID and RegCenikID stay at -1 when their combo has no selected item, so the
        ' settings object receives -1 instead of an ID.
        Dim DodavatelID As Integer = -1
        Dim RegCenikID As Integer = -1
        Dim VyrobceID As String = GetComboValue(cbo_IDVyrobce)
        Dim Nazev As String = GetComboValue(cbo_Nazev)
        ' These three uniform-value fields read the combo's typed or displayed Text, while the
        ' other fields go through GetComboValue.
        Dim Sortiment As String = cbo_JednotnySortiment.Text
        Dim ProduktPodskupina As String = cbo_JednotnyProduktPodskupina.Text
        Dim ProduktSkupina As String = cbo_JednotnyProduktSkupina.Text
        Dim Sortiment_2 As String = GetComboValue(cbo_Sortiment)
        Dim Produktovapodskupina As String = GetComboValue(cbo_ProduktPodskupina)
        Dim Produktovaskupina As String = GetComboValue(cbo_ProduktSkupina)
        Dim Nazev2 As String = GetComboValue(cbo_Nazev2)
        Dim Poznamka As String = GetComboValue(cbo_Poznamka)
        Dim NakupniCeny As String = GetComboValue(cboNakupniCeny)
        Dim ObjednaciKod As String = GetComboValue(cboObjednaciKod)
        Dim ObjednaciKod_Vyrobce As String = GetComboValue(cboObjednaciKod_Vyrobce)
        ' This form has no controls for these options. They default to empty strings, the DBF
        ' format and no e-mail, and are replaced only when iXMLSettingsLoaded is True.
        Dim cestaProRozdilovouDatabazi As String = ""
        Dim nazevSouboruRozdiloveDatabaze As String = ""
        Dim formatRozdiloveDatabaze As ctlDataSource.ImportType = ctlDataSource.ImportType.DBF
        Dim sendResultsByEmail As Boolean = False
        Dim emailRecipient As String = ""
        Dim emailSubject As String = ""

        If iXMLSettingsLoaded = True Then
            cestaProRozdilovouDatabazi = iXMLSettings.Value_CestaProRozdilovouDatabazi
            nazevSouboruRozdiloveDatabaze = iXMLSettings.Value_NazevSouboruRozdiloveDatabaze
            formatRozdiloveDatabaze = iXMLSettings.Value_FormatRozdiloveDatabaze
            sendResultsByEmail = iXMLSettings.Chk_SendResultsByEmail
            emailRecipient = iXMLSettings.Value_EmailRecipient
            emailSubject = iXMLSettings.Value_EmailSubject
        End If

        If cboDodavatel.SelectedItem Is Nothing = False Then
            ' DataValue is converted implicitly to Integer here, so the supplier combo's items
            ' must carry numeric values.
            DodavatelID = cboDodavatel.SelectedItem.DataValue
        End If

        If cboRegionalniCeniky.SelectedItem Is Nothing = False Then
            RegCenikID = cboRegionalniCeniky.SelectedItem.DataValue
        End If

        ' All arguments are positional, and many neighbouring ones are Booleans or Strings, so
        ' swapping two would still compile but store wrong values. The regional price list appears
        ' twice: once as RegCenikID and once, last, as its combo value.
        Dim settings As New ImportSkupinySettings(CtlDataSource1.File, CtlDataSource1.DatabaseName, CtlDataSource1.ImportFileType, cislo_skupiny, chkOdstranitMezery.Checked, Vyrobce, chkImportTecDocKod.Checked, TecDoc_Kod, chkImportTecDocBrandID.Checked, VyrobceID, chkUpdateTecDocIDByName.Checked, optJednotnyNazev.Checked, txtJenotnyNazev.Text, Sortiment, ProduktPodskupina, ProduktSkupina, optImportovatNazev.Checked, Nazev, Sortiment_2, Produktovapodskupina, Produktovaskupina, chkImportNazev2.Checked, Nazev2, chkImportPoznamka.Checked, Poznamka, chkProvestImport.Checked, chkAktualizovatKartySkupin.Checked, chkCheckAsNew.Checked, chkExportDiff.Checked, cestaProRozdilovouDatabazi, nazevSouboruRozdiloveDatabaze, formatRozdiloveDatabaze, chkVytvoritKartyProduktu.Checked, DodavatelID, cboDodavatel.Text, chkImportovatMinicross.Checked, ObjednaciKod, chkImportovatMinicrossVyrobce.Checked, ObjednaciKod_Vyrobce, chkImportivatMinicrossStejny.Checked, chkImportovatCeny.Checked, NakupniCeny, chkAktualizovatPevneCeny.Checked, nm_Kurz.Value, chkPrepocitatMOC.Checked, chkJenVybranyRegCenik.Checked, RegCenikID, chkReindex.Checked, chkPrepsatZamcene.Checked, sendResultsByEmail, emailRecipient, emailSubject, chkImportovatMinicrossPrefix.Checked, GetComboValue(cboRegionalniCeniky))

        Dim ExportSettings As New Import_Skupiny_ExportSettings(settings)
        ' Opened modally, so the click handler does not return until the dialog closes.
        ExportSettings.ShowDialog()
    End Sub

    Private Sub chkImportovatMinicrossVyrobce_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImportovatMinicrossVyrobce.CheckedChanged
        ' Reruns SetTlacitka whenever the manufacturer minicross option changes, the same as the
        ' prefix checkbox handler below.
        SetTlacitka()
    End Sub

    Private Sub CtlDataSource1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CtlDataSource1.Load

    End Sub

    Private Sub UltraCheckEditor1_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImportovatMinicrossPrefix.CheckedChanged
        SetTlacitka()
    End Sub

End Class
