' Lets the user view and edit the Money export settings kept in Settings.Export.Money.Shared for
' the current iExportType, using text boxes and rounding combo boxes. Nacist_Prijate copies four
' stored groups (plain, DP, Z, DPZ) into the PR, PRDP, PRZA and PRDPZ controls and fills each
' rounding combo with its selection. Each OK handler writes one set of controls back and then
' closes with OK, while Storno closes with Cancel and writes nothing. Loads and saves swallow
' every exception, so a failure partway leaves earlier fields applied and later ones untouched.
Imports Ixleza.Controls
Imports Core.Utils.Enums

Imports Infragistics.Win.UltraWinEditors

Partial Public Class setMoney
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Loads in the same group order that Ulozit_Prijate saves, so each stored key goes to the
    ''' control that is later written back to it. The fill helpers append items without clearing, so
    ''' each combo here gets its list from a single call.
    ''' </summary>
    Private Sub Nacist_Prijate()
        ' If any getter or control assignment throws, the remaining fields are skipped silently
        ' and keep whatever they held before.
        Try
            ' iExportType picks which stored set is read; every getter and setter in this file is
            ' indexed by it.
            txtPredkontacePR.Value = Settings.Export.Money.Shared.Predkontace(iExportType)
            txtKonstSymPR.Value = Settings.Export.Money.Shared.KonstatniSymbol(iExportType)
            txtCleneniTuzemskoPR.Value = Settings.Export.Money.Shared.CleneniDphTuzemsko(iExportType)
            txtCleneniZahraniciPR.Value = Settings.Export.Money.Shared.CleneniDphZahranici(iExportType)
            FillComboStylZaokrouhleni(Settings.Export.Money.Shared.StylZaokrouhleni(iExportType), CboZoakrouh_CelkemPR)
            FillComboTypZaokrouhleni(Settings.Export.Money.Shared.TypZaokrouhleni(iExportType), CboZoakrouh_Celkem_TypPR)

            ' The DP-suffixed keys feed the PRDP controls.
            txtPredkontacePRDP.Value = Settings.Export.Money.Shared.PredkontaceDP(iExportType)
            txtKonstSymPRDP.Value = Settings.Export.Money.Shared.KonstatniSymbolDP(iExportType)
            txtCleneniTuzemskoPRDP.Value = Settings.Export.Money.Shared.CleneniDphTuzemskoDP(iExportType)
            txtCleneniZahraniciPRDP.Value = Settings.Export.Money.Shared.CleneniDphZahraniciDP(iExportType)
            FillComboStylZaokrouhleni(Settings.Export.Money.Shared.StylZaokrouhleniDP(iExportType), CboZoakrouh_CelkemPRDP)
            FillComboTypZaokrouhleni(Settings.Export.Money.Shared.TypZaokrouhleniDP(iExportType), CboZoakrouh_Celkem_TypPRDP)

            ' The Z-suffixed keys feed the PRZA controls, not controls named with Z alone.
            txtPredkontacePRZA.Value = Settings.Export.Money.Shared.PredkontaceZ(iExportType)
            txtKonstSymPRZA.Value = Settings.Export.Money.Shared.KonstatniSymbolZ(iExportType)
            txtCleneniTuzemskoPRZA.Value = Settings.Export.Money.Shared.CleneniDphTuzemskoZ(iExportType)
            txtCleneniZahraniciPRZA.Value = Settings.Export.Money.Shared.CleneniDphZahraniciZ(iExportType)
            FillComboStylZaokrouhleni(Settings.Export.Money.Shared.StylZaokrouhleniZ(iExportType), CboZoakrouh_CelkemPRZA)
            FillComboTypZaokrouhleni(Settings.Export.Money.Shared.TypZaokrouhleniZ(iExportType), CboZoakrouh_Celkem_TypPRZA)

            txtPredkontacePRDPZ.Value = Settings.Export.Money.Shared.PredkontaceDPZ(iExportType)
            txtKonstSymPRDPZ.Value = Settings.Export.Money.Shared.KonstatniSymbolDPZ(iExportType)
            txtCleneniTuzemskoPRDPZ.Value = Settings.Export.Money.Shared.CleneniDphTuzemskoDPZ(iExportType)
            txtCleneniZahraniciPRDPZ.Value = Settings.Export.Money.Shared.CleneniDphZahraniciDPZ(iExportType)
            FillComboStylZaokrouhleni(Settings.Export.Money.Shared.StylZaokrouhleniDPZ(iExportType), CboZoakrouh_CelkemPRDPZ)
            FillComboTypZaokrouhleni(Settings.Export.Money.Shared.TypZaokrouhleniDPZ(iExportType), CboZoakrouh_Celkem_TypPRDPZ)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds the eight RoundStyle values, each labelled with its rounding step, then selects the
    ''' item whose DataValue matches IDSelected. If IDSelected equals RoundStyle.Setiny, the loop
    ''' stops at index 2 and shows "0.01".
    ''' </summary>
    Private Sub FillComboStylZaokrouhleni(ByVal IDSelected As Int32, ByRef aObj As UltraComboEditor)
        Try
            aObj.Items.Add(RoundStyle.Zadne, "Nezaokrouhlovat")
            aObj.Items.Add(RoundStyle.Trisetiny, "0.001")
            aObj.Items.Add(RoundStyle.Setiny, "0.01")
            aObj.Items.Add(RoundStyle.Desetiny, "0.1")
            aObj.Items.Add(RoundStyle.Jednotky, "1")
            aObj.Items.Add(RoundStyle.Desitky, "10")
            aObj.Items.Add(RoundStyle.Stovky, "100")
            aObj.Items.Add(RoundStyle.Tisice, "1000")

            For iIndex As Int32 = 0 To aObj.Items.Count - 1
                ' DataValue is an Object, so this compares the stored enum value numerically with
                ' IDSelected.
                If aObj.Items(iIndex).DataValue = IDSelected Then
                    aObj.SelectedIndex = iIndex
                    ' Leaving the method here skips the fallback below.
                    Exit Sub
                End If
            Next
            ' If no item matches the stored value, the combo falls back to the first item,
            ' Nezaokrouhlovat.
            aObj.SelectedIndex = 0
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Adds the three RoundType values in this fixed order, so the indexes are 0 Nahoru, 1 Dolů and
    ''' 2 Matematicky.
    ''' </summary>
    Private Sub FillComboTypZaokrouhleni(ByVal IDSelected As Int32, ByRef aObj As UltraComboEditor)
        Try
            aObj.Items.Add(RoundType.Nahoru, "Nahoru")
            aObj.Items.Add(RoundType.Dolu, "Dolů")
            aObj.Items.Add(RoundType.Matematicky, "Matematicky")

            For iIndex As Int32 = 0 To aObj.Items.Count - 1
                If aObj.Items(iIndex).DataValue = IDSelected Then
                    aObj.SelectedIndex = iIndex
                    Exit Sub
                End If
            Next
            ' With no match, Matematicky at index 2 becomes the default, unlike the style combo,
            ' which falls back to index 0.
            aObj.SelectedIndex = 2
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes the plain and DP keys, the same keys that Ulozit_Prijate and Ulozit_Paragony also
    ''' write for this iExportType. Whichever OK button is pressed last sets the stored values.
    ''' </summary>
    Private Sub Ulozit_Vydane()
        Try
            Settings.Export.Money.Shared.Predkontace(iExportType) = txtPredkontace.Value
            Settings.Export.Money.Shared.KonstatniSymbol(iExportType) = txtKonstSym.Value
            Settings.Export.Money.Shared.CleneniDphTuzemsko(iExportType) = txtCleneniTuzemsko.Value
            Settings.Export.Money.Shared.CleneniDphZahranici(iExportType) = txtCleneniZahranici.Value
            ' The style is stored as Short and the type as Integer. If a combo has no
            ' SelectedItem, the resulting exception ends the save here, and the remaining fields
            ' are left unwritten.
            Settings.Export.Money.Shared.StylZaokrouhleni(iExportType) = CShort(CboZoakrouh_Celkem.SelectedItem.DataValue)
            Settings.Export.Money.Shared.TypZaokrouhleni(iExportType) = CInt(CboZoakrouh_Celkem_Typ.SelectedItem.DataValue)

            Settings.Export.Money.Shared.PredkontaceDP(iExportType) = txtPredkontaceDP.Value
            Settings.Export.Money.Shared.KonstatniSymbolDP(iExportType) = txtKonstSymDP.Value
            Settings.Export.Money.Shared.CleneniDphTuzemskoDP(iExportType) = txtCleneniTuzemskoDP.Value
            Settings.Export.Money.Shared.CleneniDphZahraniciDP(iExportType) = txtCleneniZahraniciDP.Value
            Settings.Export.Money.Shared.StylZaokrouhleniDP(iExportType) = CShort(CboZoakrouh_CelkemDP.SelectedItem.DataValue)
            Settings.Export.Money.Shared.TypZaokrouhleniDP(iExportType) = CInt(CboZoakrouh_Celkem_TypDP.SelectedItem.DataValue)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes back all four groups filled by Nacist_Prijate, in the same order and with the same
    ''' key-to-control pairing.
    ''' </summary>
    Private Sub Ulozit_Prijate()
        Try
            Settings.Export.Money.Shared.Predkontace(iExportType) = txtPredkontacePR.Value
            Settings.Export.Money.Shared.KonstatniSymbol(iExportType) = txtKonstSymPR.Value
            Settings.Export.Money.Shared.CleneniDphTuzemsko(iExportType) = txtCleneniTuzemskoPR.Value
            Settings.Export.Money.Shared.CleneniDphZahranici(iExportType) = txtCleneniZahraniciPR.Value
            Settings.Export.Money.Shared.StylZaokrouhleni(iExportType) = CShort(CboZoakrouh_CelkemPR.SelectedItem.DataValue)
            Settings.Export.Money.Shared.TypZaokrouhleni(iExportType) = CInt(CboZoakrouh_Celkem_TypPR.SelectedItem.DataValue)

            Settings.Export.Money.Shared.PredkontaceDP(iExportType) = txtPredkontacePRDP.Value
            Settings.Export.Money.Shared.KonstatniSymbolDP(iExportType) = txtKonstSymPRDP.Value
            Settings.Export.Money.Shared.CleneniDphTuzemskoDP(iExportType) = txtCleneniTuzemskoPRDP.Value
            Settings.Export.Money.Shared.CleneniDphZahraniciDP(iExportType) = txtCleneniZahraniciPRDP.Value
            Settings.Export.Money.Shared.StylZaokrouhleniDP(iExportType) = CShort(CboZoakrouh_CelkemPRDP.SelectedItem.DataValue)
            Settings.Export.Money.Shared.TypZaokrouhleniDP(iExportType) = CInt(CboZoakrouh_Celkem_TypPRDP.SelectedItem.DataValue)

            ' The PRZA controls go to the Z-suffixed keys.
            Settings.Export.Money.Shared.PredkontaceZ(iExportType) = txtPredkontacePRZA.Value
            Settings.Export.Money.Shared.KonstatniSymbolZ(iExportType) = txtKonstSymPRZA.Value
            Settings.Export.Money.Shared.CleneniDphTuzemskoZ(iExportType) = txtCleneniTuzemskoPRZA.Value
            Settings.Export.Money.Shared.CleneniDphZahraniciZ(iExportType) = txtCleneniZahraniciPRZA.Value
            Settings.Export.Money.Shared.StylZaokrouhleniZ(iExportType) = CShort(CboZoakrouh_CelkemPRZA.SelectedItem.DataValue)
            Settings.Export.Money.Shared.TypZaokrouhleniZ(iExportType) = CInt(CboZoakrouh_Celkem_TypPRZA.SelectedItem.DataValue)

            ' The PRDPZ controls go to the DPZ-suffixed keys.
            Settings.Export.Money.Shared.PredkontaceDPZ(iExportType) = txtPredkontacePRDPZ.Value
            Settings.Export.Money.Shared.KonstatniSymbolDPZ(iExportType) = txtKonstSymPRDPZ.Value
            Settings.Export.Money.Shared.CleneniDphTuzemskoDPZ(iExportType) = txtCleneniTuzemskoPRDPZ.Value
            Settings.Export.Money.Shared.CleneniDphZahraniciDPZ(iExportType) = txtCleneniZahraniciPRDPZ.Value
            Settings.Export.Money.Shared.StylZaokrouhleniDPZ(iExportType) = CShort(CboZoakrouh_CelkemPRDPZ.SelectedItem.DataValue)
            Settings.Export.Money.Shared.TypZaokrouhleniDPZ(iExportType) = CInt(CboZoakrouh_Celkem_TypPRDPZ.SelectedItem.DataValue)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Saves the POK controls. Besides the shared Predkontace, Cleneni and rounding keys, it adds
    ''' CiselnaRadaKod, PocetCiselCiselnaRada and PokladnaKod, and it writes no KonstatniSymbol.
    ''' </summary>
    Private Sub Ulozit_Paragony()
        Try
            Settings.Export.Money.Shared.Predkontace(iExportType) = txtPredkontacePOK.Value
            Settings.Export.Money.Shared.CiselnaRadaKod(iExportType) = txtKodCRPOK.Value
            Settings.Export.Money.Shared.PocetCiselCiselnaRada(iExportType) = txtPocetCRPOK.Value
            Settings.Export.Money.Shared.PokladnaKod(iExportType) = txtPokladnaKod.Value
            Settings.Export.Money.Shared.CleneniDphTuzemsko(iExportType) = txtCleneniTuzemskoPOK.Value
            Settings.Export.Money.Shared.CleneniDphZahranici(iExportType) = txtCleneniZahraniciPOK.Value
            Settings.Export.Money.Shared.StylZaokrouhleni(iExportType) = CShort(CboZoakrouh_CelkemPOK.SelectedItem.DataValue)
            Settings.Export.Money.Shared.TypZaokrouhleni(iExportType) = CInt(CboZoakrouh_Celkem_TypPOK.SelectedItem.DataValue)
        Catch ex As System.Exception
        End Try
    End Sub

    ''' <summary>
    ''' Handles both BtnOK and BtnOKDP, and either button saves both the plain and DP groups.
    ''' DialogResult is set to OK even when the save stopped on a swallowed exception.
    ''' </summary>
    Private Sub BtnOK_Vydane_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click, BtnOKDP.Click
        Ulozit_Vydane()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each of the four PR tab buttons saves all four received groups at once, not only its own
    ''' tab.
    ''' </summary>
    Private Sub BtnOK_Prijate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOKPR.Click, BtnOKPRDP.Click, BtnOKPRZA.Click, BtnOKPRDPZ.Click
        Ulozit_Prijate()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves only the POK controls before closing with OK.
    ''' </summary>
    Private Sub BtnOK_Pagarony_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOKPOK.Click
        Ulozit_Paragony()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every Storno button, plus IButton2, closes with Cancel without writing, so Settings keeps
    ''' its earlier values.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStornoPR.Click, BtnStornoPRDP.Click, BtnStornoPRZA.Click, BtnStornoPOK.Click, BtnStorno.Click, IButton2.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
