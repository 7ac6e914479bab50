' Prepares the product-group import form: it fills the lookup and column-mapping combos, tracks
' the form's state, and checks the mappings before an import may start. The constructor loads the
' supplier, assortment, subgroup, group and price-area lists, fixes the exchange rate, and only
' then sets Loaded and calls SetProgress and SetTlacitka. When a source is read, PopulateColumns
' refills every mapping combo with a placeholder entry (value -1) followed by the source's column
' names. ValidateImport treats a selected value of -1 as "no column chosen". Start sets Started
' before calling SetTlacitka and StartTHR.
Imports Ixleza.Controls
Imports Ixleza.Controls.iExtendedControls
Imports Ixleza.Controls.Resources
Imports Core.NETCore
Imports Ixleza.Data
Imports Ixleza.Utils

Partial Public Class Import_Skupiny
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Stays False while the constructor fills the combos and becomes True just before SetProgress
    ''' and SetTlacitka are called.
    ''' </summary>
    Private Loaded As Boolean = False
    Private iXMLSettings As New Core.NETCore.Import.Skupiny.ImportSkupinySettings
    Private iXMLSettingsLoaded As Boolean = False

    ''' <summary>
    ''' Start sets Started to True before calling SetTlacitka, so that call already sees the started
    ''' state.
    ''' </summary>
    Private Started As Boolean = False
    Private Stopped As Boolean = False

    Sub New()

        ' Tato volání jsou vyžadována Návrhářem.
        InitializeComponent()

        ' Registrace formu
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)

        'Produktove skupiny
        Core.NETCore.Produkty.Struktura.GetList_Sortimenty(Me.cbo_JednotnySortiment, -1)
        ' The subgroup selection comes from -1 through IDPodskupina, and the group selection
        ' passes that same result through IDSkupina, so the group list and the subgroup list start
        ' from one chain of lookups.
        Core.NETCore.Produkty.Struktura.GetList_Podskupiny(Me.cbo_JednotnyProduktPodskupina, Core.NETCore.Produkty.Struktura.IDPodskupina(-1))
        Core.NETCore.Produkty.Struktura.GetList_Skupiny(Me.cbo_JednotnyProduktSkupina, Core.NETCore.Produkty.Struktura.IDSkupina(Core.NETCore.Produkty.Struktura.IDPodskupina(-1)), "")

        Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(cboRegionalniCeniky, -1)

        'nastavi obchodni menu a kurz
        lblCenikovaMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        lblObchodniMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        ' Both currency labels were just given the same abbreviation, so the rate is locked at 1.0
        ' rather than left for editing.
        nm_Kurz.Enabled = False
        nm_Kurz.Value = 1.0

        ' Filling the TecDoc ID by manufacturer name starts on, as the brand ID column starts off.
        chkUpdateTecDocIDByName.Checked = True

        ' Set only after every list is filled and the defaults are applied.
        Loaded = True
        Me.SetProgress()
        Me.SetTlacitka()
    End Sub

#Region "Form events"

#Region "CtlDataSource"

    ''' <summary>
    ''' Each mapping combo is cleared and then gets a placeholder at index 0 whose DataValue is -1,
    ''' followed by one item per source column, with the column name as both key and text. For
    ''' example, columns A and B give three items (-1, A, B), and the placeholder stays selected.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns

        cbo_CisloSkupiny.Items.Clear()
        cbo_CisloTecDoc.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cbo_IDVyrobce.Items.Clear()
        cbo_Nazev.Items.Clear()
        cbo_Sortiment.Items.Clear()
        cbo_ProduktPodskupina.Items.Clear()
        cbo_ProduktSkupina.Items.Clear()
        cbo_Nazev2.Items.Clear()
        cbo_Poznamka.Items.Clear()

        cboNakupniCeny.Items.Clear()
        cboObjednaciKod.Items.Clear()
        cboObjednaciKod_Vyrobce.Items.Clear()
        cboPrefix.Items.Clear()

        cbo_CisloSkupiny.Items.Add(-1, "<vyberte sloupec>")
        cbo_CisloTecDoc.Items.Add(-1, "<vyberte sloupec>")
        cbo_Vyrobce.Items.Add(-1, "<vyberte sloupec>")
        cbo_IDVyrobce.Items.Add(-1, "<vyberte sloupec>")
        cbo_Nazev.Items.Add(-1, "<vyberte sloupec>")
        cbo_Sortiment.Items.Add(-1, "<vyberte sloupec>")
        cbo_ProduktPodskupina.Items.Add(-1, "<vyberte sloupec>")
        cbo_ProduktSkupina.Items.Add(-1, "<vyberte sloupec>")
        cbo_Nazev2.Items.Add(-1, "<vyberte sloupec>")
        cbo_Poznamka.Items.Add(-1, "<vyberte sloupec>")

        cboNakupniCeny.Items.Add(-1, "<vyberte sloupec>")
        cboObjednaciKod.Items.Add(-1, "<vyberte sloupec>")
        cboObjednaciKod_Vyrobce.Items.Add(-1, "<vyberte sloupec>")
        cboPrefix.Items.Add(-1, "<vyberte sloupec>")

        ' SelectedIndex is reset to the placeholder on every pass. If Cols is empty the loop never
        ' runs, so only the placeholder exists and no selection is set here.
        For Each Col As String In Cols
            cbo_CisloSkupiny.Items.Add(Col, Col)
            cbo_CisloSkupiny.SelectedIndex = 0
            cbo_CisloTecDoc.Items.Add(Col, Col)
            cbo_CisloTecDoc.SelectedIndex = 0
            cbo_Vyrobce.Items.Add(Col, Col)
            cbo_Vyrobce.SelectedIndex = 0
            cbo_IDVyrobce.Items.Add(Col, Col)
            cbo_IDVyrobce.SelectedIndex = 0
            cbo_Nazev.Items.Add(Col, Col)
            cbo_Nazev.SelectedIndex = 0
            cbo_Sortiment.Items.Add(Col, Col)
            cbo_Sortiment.SelectedIndex = 0
            cbo_ProduktPodskupina.Items.Add(Col, Col)
            cbo_ProduktPodskupina.SelectedIndex = 0
            cbo_ProduktSkupina.Items.Add(Col, Col)
            cbo_ProduktSkupina.SelectedIndex = 0
            cbo_Nazev2.Items.Add(Col, Col)
            cbo_Nazev2.SelectedIndex = 0
            cbo_Poznamka.Items.Add(Col, Col)
            cbo_Poznamka.SelectedIndex = 0

            cboNakupniCeny.Items.Add(Col, Col)
            cboNakupniCeny.SelectedIndex = 0
            cboObjednaciKod.Items.Add(Col, Col)
            cboObjednaciKod.SelectedIndex = 0
            cboObjednaciKod_Vyrobce.Items.Add(Col, Col)
            cboObjednaciKod_Vyrobce.SelectedIndex = 0
            cboPrefix.Items.Add(Col, Col)
            cboPrefix.SelectedIndex = 0
        Next
    End Sub

#End Region

#End Region

#Region "base import functions"
    ''' <summary>
    ''' No validation happens here. The flag is set and the buttons are refreshed before StartTHR
    ''' runs.
    ''' </summary>
    Private Sub Start()
        Me.Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure. It shows a localized
    ''' message, focuses the control at fault and returns False. `Val(DataValue &amp; "")` turns the
    ''' placeholder's -1 into -1, so that value means the column is not mapped.
    ''' </summary>
    Private Function ValidateImport() As Boolean
        ' Kontrolni vstupy
        If CtlDataSource1.File.Length = 0 Then
            UI.MsgboxTranslated(Translator.LocalizedString(805), MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If

        ' Fewer than two items means only the placeholder, or nothing at all, is present, so no
        ' columns were read. This check also runs before any SelectedItem is read.
        If cbo_CisloSkupiny.Items.Count < 2 Then
            UI.MsgboxTranslated(Translator.LocalizedString(806), MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If

        ' The group-number column and the manufacturer column are required in every case. The
        ' mappings after these are required only when their option is checked.
        If Val(cbo_CisloSkupiny.SelectedItem.DataValue & "") = -1 Then
            UI.MsgboxTranslated(Translator.LocalizedString(807), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_CisloSkupiny.Focus()
            Return False
        End If

        If Val(cbo_Vyrobce.SelectedItem.DataValue & "") = -1 Then
            UI.MsgboxTranslated(Translator.LocalizedString(808), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_Vyrobce.Focus()
            Return False
        End If

        ' The TecDoc code column is needed only when TecDoc codes are imported. The brand-ID
        ' column below follows the same rule with its own checkbox.
        If chkImportTecDocKod.Checked = True AndAlso Val(cbo_CisloTecDoc.SelectedItem.DataValue & "") = -1 Then
            UI.MsgboxTranslated(Translator.LocalizedString(809), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_CisloTecDoc.Focus()
            Return False
        End If

        If chkImportTecDocBrandID.Checked = True AndAlso Val(cbo_IDVyrobce.SelectedItem.DataValue & "") = -1 Then
            UI.MsgboxTranslated(Translator.LocalizedString(810), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_IDVyrobce.Focus()
            Return False
        End If

        ' The name column is required only when the name option button is selected. Name 2 and the
        ' note follow, each gated by its own checkbox.
        If optImportovatNazev.Checked AndAlso Val(cbo_Nazev.SelectedItem.DataValue & "") = -1 Then
            UI.MsgboxTranslated(Translator.LocalizedString(811), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_Nazev.Focus()
            Return False
        End If

        If chkImportNazev2.Checked AndAlso Val(cbo_Nazev2.SelectedItem.DataValue & "") = -1 Then
            UI.MsgboxTranslated(Translator.LocalizedString(812), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_Nazev2.Focus()
            Return False
        End If

        If chkImportPoznamka.Checked AndAlso Val(cbo_Poznamka.SelectedItem.DataValue & "") = -1 Then
            UI.MsgboxTranslated(Translator.LocalizedString(813), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_Poznamka.Focus()
            Return False
        End If

        ' The minicross import needs the order-code column, and the price import below needs the
        ' purchase-price column.
        If Me.chkImportovatMinicross.Checked = True Then
            If Val(cboObjednaciKod.SelectedItem.DataValue & "") = -1 Then
                UI.MsgboxTranslated(Translator.LocalizedString(814), MsgBoxStyle.Exclamation, Nothing, "")
                cboObjednaciKod.Focus()
                Return False
            End If
        End If

        If Me.chkImportovatCeny.Checked = True Then
            If Val(cboNakupniCeny.SelectedItem.DataValue & "") = -1 Then
                UI.MsgboxTranslated(Translator.LocalizedString(815), MsgBoxStyle.Exclamation, Nothing, "")
                cboNakupniCeny.Focus()
                Return False
            End If
        End If

        ' Unlike the checks above, this message is a literal string rather than a localized one.
        If Me.chkImportovatMinicrossVyrobce.Checked = True Then
            If Val(cboObjednaciKod_Vyrobce.SelectedItem.DataValue & "") = -1 Then
                UI.MsgboxTranslated("Není vybrán výrobce dodavatele.", MsgBoxStyle.Exclamation, Nothing, "")
                cboObjednaciKod_Vyrobce.Focus()
                Return False
            End If
        End If

        ' Reached only when every mandatory mapping and every mapping required by the checked
        ' options has a real column selected.
        Return True
    End Function
#End Region

End Class
