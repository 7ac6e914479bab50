' Loads saved Money export settings into the form's controls for one export type, which is chosen
' at construction. The constructor builds the controls and stores the type in iExportType. It then
' switches tabDoklady to the page for that type and runs the matching loader. Each loader reads
' its values from the shared Money settings, keyed by iExportType, and writes them into text boxes
' or, through FillComboStylZaokrouhleni and FillComboTypZaokrouhleni, into rounding combos. Any
' other export type leaves the tab and fields as the designer set them.
Partial Public Class setMoney
    Inherits Ixleza.Controls.IForm

    Public WithEvents CboZoakrouh_CelkemPR As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboZoakrouh_Celkem_TypPR As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboZoakrouh_CelkemDP As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboZoakrouh_Celkem_TypDP As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' Nacist_Vydane fills this unsuffixed style/type pair with the main rounding settings, and the
    ''' DP pair with the DP-suffixed ones.
    ''' </summary>
    Public WithEvents CboZoakrouh_Celkem As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboZoakrouh_Celkem_Typ As Infragistics.Win.UltraWinEditors.UltraComboEditor

    Dim isZahranicni As Boolean = False
    Sub New(ByVal ExportType As Export.ExportType)
        Try
            InitializeComponent()
            ' This is stored before any loader runs, because every loader passes iExportType to
            ' the settings accessors. InitializeComponent must come first because the loaders
            ' write into its controls.
            iExportType = ExportType
             Select Case ExportType
                Case Export.ExportType.MoneyVydaneFakturyXML
                    Me.tabDoklady.SelectedIndex = 0
                    Nacist_Vydane()
                Case Export.ExportType.MoneyPrijateFakturyXML
                    Me.tabDoklady.SelectedIndex = 2
                    Nacist_Prijate()
                Case Export.ExportType.MoneyVydaneParagonyXML
                    Me.tabDoklady.SelectedIndex = 6
                    Nacist_Paragony()
             End Select
        Catch ex As Exception

        End Try
    End Sub

  Private Sub Nacist_Vydane()
        Try
            ' Invoice settings form two parallel groups, these unsuffixed values and the
            ' DP-suffixed values below. Each group is written to its own set of controls.
            txtPredkontace.Value = IxleZa.EDI.Settings.Export.Money.Shared.Predkontace(iExportType)
            txtKonstSym.Value = IxleZa.EDI.Settings.Export.Money.Shared.KonstatniSymbol(iExportType)
            txtCleneniTuzemsko.Value = IxleZa.EDI.Settings.Export.Money.Shared.CleneniDphTuzemsko(iExportType)
            txtCleneniZahranici.Value = IxleZa.EDI.Settings.Export.Money.Shared.CleneniDphZahranici(iExportType)
            Me.FillComboStylZaokrouhleni(IxleZa.EDI.Settings.Export.Money.Shared.StylZaokrouhleni(iExportType), CboZoakrouh_Celkem)
            Me.FillComboTypZaokrouhleni(IxleZa.EDI.Settings.Export.Money.Shared.TypZaokrouhleni(iExportType), CboZoakrouh_Celkem_Typ)

            txtPredkontaceDP.Value = IxleZa.EDI.Settings.Export.Money.Shared.PredkontaceDP(iExportType)
            txtKonstSymDP.Value = IxleZa.EDI.Settings.Export.Money.Shared.KonstatniSymbolDP(iExportType)
            txtCleneniTuzemskoDP.Value = IxleZa.EDI.Settings.Export.Money.Shared.CleneniDphTuzemskoDP(iExportType)
            txtCleneniZahraniciDP.Value = IxleZa.EDI.Settings.Export.Money.Shared.CleneniDphZahraniciDP(iExportType)
            ' The DP rounding combos read their own StylZaokrouhleniDP and TypZaokrouhleniDP values,
            ' so each page shows its own rounding.
            Me.FillComboStylZaokrouhleni(IxleZa.EDI.Settings.Export.Money.Shared.StylZaokrouhleniDP(iExportType), CboZoakrouh_CelkemDP)
            Me.FillComboTypZaokrouhleni(IxleZa.EDI.Settings.Export.Money.Shared.TypZaokrouhleniDP(iExportType), CboZoakrouh_Celkem_TypDP)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Nacist_Paragony()
        Try
            ' These are the same setting names Nacist_Vydane reads, but keyed by the receipt
            ' export type, so the POK controls get the values stored for that type. The
            ' number-series code, digit count and cash-desk code are read only here.
            txtPredkontacePOK.Value = IxleZa.EDI.Settings.Export.Money.Shared.Predkontace(iExportType)
            txtKodCRPOK.Value = IxleZa.EDI.Settings.Export.Money.Shared.CiselnaRadaKod(iExportType)
            txtPocetCRPOK.Value = IxleZa.EDI.Settings.Export.Money.Shared.PocetCiselCiselnaRada(iExportType)
            txtPokladnaKod.Value = IxleZa.EDI.Settings.Export.Money.Shared.PokladnaKod(iExportType)
            txtCleneniTuzemskoPOK.Value = IxleZa.EDI.Settings.Export.Money.Shared.CleneniDphTuzemsko(iExportType)
            txtCleneniZahraniciPOK.Value = IxleZa.EDI.Settings.Export.Money.Shared.CleneniDphZahranici(iExportType)
            Me.FillComboStylZaokrouhleni(IxleZa.EDI.Settings.Export.Money.Shared.StylZaokrouhleni(iExportType), CboZoakrouh_CelkemPOK)
            Me.FillComboTypZaokrouhleni(IxleZa.EDI.Settings.Export.Money.Shared.TypZaokrouhleni(iExportType), CboZoakrouh_Celkem_TypPOK)
        Catch ex As Exception

        End Try
    End Sub

End Class
