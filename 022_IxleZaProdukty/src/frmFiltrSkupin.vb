' Edits a product-group filter object in a modal dialog. The constructor copies each filter
' setting into checkbox, option-button and text-box controls, SetTlacitka enables or disables the
' dependent controls, and Ulozit writes the controls back into the same filter when OK is pressed.
' Most tri-state settings of type FilterBoolean map onto a checkbox plus a show/hide option pair:
' an unchecked box means All, show means Ano and hide means Ne. Numeric from/to ranges map onto a
' checkbox and two text boxes. Every checkbox's CheckedChanged handler re-runs SetTlacitka, so the
' enabled state follows the current ticks, and Storno closes without calling Ulozit.
Imports Ixleza.Controls
Public Class frmFiltrSkupin
    Inherits IForm

    ''' <summary>
    ''' The filter being edited. The constructor reads it, and only Ulozit writes to it, so it holds
    ''' the dialog's changes only after OK.
    ''' </summary>
    Private iFilter As Core.NETCore.Produkty.Skupina.Filtr

    ''' <summary>
    ''' Takes the filter by reference and keeps it in iFilter. Loading runs after
    ''' InitializeComponent, so the controls exist and their Handles-bound CheckedChanged events are
    ''' live. Each Checked assignment below that changes a value can therefore trigger SetTlacitka
    ''' while loading is still in progress.
    ''' </summary>
    Public Sub New(ByRef f As Core.NETCore.Produkty.Skupina.Filtr)
        InitializeComponent()
        iFilter = f

        'Zapnout filtr
        chkFilterEnabled.Checked = iFilter.Enabled

        'Ignorovat přepsání ceny
        Select Case iFilter.ViewIgnoredPriceGenaration
            ' Only Ano ticks the box, while Ne and All both leave it clear. Ulozit writes back
            ' only Ano or All, so a stored Ne becomes All once OK is pressed.
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
                chkIgnoredPriceGeneration.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
                chkIgnoredPriceGeneration.Checked = False
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.All
                chkIgnoredPriceGeneration.Checked = False
        End Select

        'Vnitřní řazení
        Select Case iFilter.ViewIndividualPriority
            ' Ano and Ne both tick the checkbox and select the matching option. All leaves the
            ' checkbox clear and does not touch either option. The same mapping repeats in the
            ' tri-state blocks below.
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
                chkIndivSorting.Checked = True
                optIndivSortShow.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
                chkIndivSorting.Checked = True
                optIndivSortHide.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.All
                chkIndivSorting.Checked = False
        End Select

        'Archivované karty
        Select Case iFilter.ViewArchived
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
                chkArchived.Checked = True
                optArchivedShow.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
                chkArchived.Checked = True
                optArchivedHide.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.All
                chkArchived.Checked = False
        End Select

        'Zobrazit kart s images
        Select Case iFilter.ViewCardWithImages
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
                chkImages.Checked = True
                optImagesShow.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
                chkImages.Checked = True
                optImagesHide.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.All
                chkImages.Checked = False
        End Select

        'Zobrazit kart s produkty
        Select Case iFilter.ViewCardWithProducts
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
                chkProducts.Checked = True
                optProductsShow.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
                chkProducts.Checked = True
                optProductsHide.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.All
                chkProducts.Checked = False
        End Select

        'Zobrazit karty od do
        If iFilter.ViewCardsNum = True Then
            chkCode.Checked = True
            TxtCodeFrom.Text = iFilter.ViewCardsNum_From
            txtCodeTo.Text = iFilter.ViewCardsNum_To
        Else
            chkCode.Checked = False
        End If

        'Karty s nenulovým stavem
        Select Case iFilter.ViewNoNulled
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
                chkKartySeZustatkem.Checked = True
                optNenulovyStavView.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
                chkKartySeZustatkem.Checked = True
                optNenulovyStavHide.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.All
                chkKartySeZustatkem.Checked = False
        End Select

        'Marže od do
        If iFilter.Marze_OdDo_Zapnuto = True Then
            chkMarze.Checked = True
            ' Margin percentages are put into Text by implicit conversion. Ulozit reads them back
            ' through cSysnum.
            txtMarzeOd.Text = iFilter.Marze_Od_Procent
            txtMarzeDo.Text = iFilter.Marze_Do_Procent
        Else
            chkMarze.Checked = False
        End If

        'Nákupní cena od do 
        If iFilter.NakCena_OdDo_Zapnuto = True Then
            chkNakCena.Checked = True
            txtNakCenaOd.Text = iFilter.NakCena_Od
            txtNakCenaDo.Text = iFilter.NakCena_Do
        Else
            chkNakCena.Checked = False
        End If

        'MOC od do 
        If iFilter.MOC_OdDo_Zapnuto = True Then
            chkMOC.Checked = True
            txtMOCOd.Text = iFilter.MOC_Od
            txtMOCDo.Text = iFilter.MOC_Do
        Else
            chkMOC.Checked = False
        End If

        'Karty kde MOC není nastavena
        Select Case iFilter.MOC_NotSetView
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
                chkMOCNotSet.Checked = True
                optNotSetShow.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
                chkMOCNotSet.Checked = True
                optNotSetHide.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.All
                chkMOCNotSet.Checked = False
        End Select


        'Indentifikator
        If iFilter.Intentifikator = True Then
            chkIdentifikator.Checked = True
            txtIdentifA.Text = iFilter.IndentA
            txtIdentifB.Text = iFilter.IndentB
            txtIdentifC.Text = iFilter.IndentC
            chkIdentifAny.Checked = iFilter.IdentAny
        Else
            chkIdentifikator.Checked = False
            txtIdentifA.Text = ""
            txtIdentifB.Text = ""
            txtIdentifC.Text = ""
            chkIdentifAny.Checked = False
        End If

        'Karty se zámkem na cenu (ANO)
        Select Case iFilter.ViewPriceLock
            ' The cases are in a different order than the blocks above, but the mapping is the
            ' same: All clears the box, Ne selects hide, Ano selects view.
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.All
                chkPriceLock.Checked = False
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
                chkPriceLock.Checked = True
                optPriceLockHide.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
                chkPriceLock.Checked = True
                optPriceLockWiew.Checked = True
        End Select

        'Karty ze zámkem na TecDoc (ANO)
        Select Case iFilter.ViewTecDocLock
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.All
                chkTecDocLock.Checked = False
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
                chkTecDocLock.Checked = True
                optTecDocHide.Checked = True
            Case Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
                chkTecDocLock.Checked = True
                optTecDocView.Checked = True
        End Select

        'MENY
        lblMena1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        lblMena2.Text = lblMena1.Text
        lblMena3.Text = lblMena1.Text
        lblMena4.Text = lblMena1.Text

        ' This call must come last because it settles the enabled state of every panel and text
        ' box after loading. When iFilter.Enabled was False, it also unchecks every sub-filter
        ' checkbox it controls, so the loaded sub-settings are not shown and pressing OK saves
        ' them as All or switched off. chkIdentifikator is not among those checkboxes and keeps
        ' its loaded state.
        SetTlacitka()
    End Sub

    'Uloží nastavení formuláře do instance filtru
    Private Sub Ulozit()

        '   Zapnout filtr
        'Checkbox
        iFilter.Enabled = chkFilterEnabled.Checked

        'Ignorovat přepsání ceny
        If chkIgnoredPriceGeneration.Checked = True Then
            iFilter.ViewIgnoredPriceGenaration = Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
        Else
            ' An unchecked box maps to All and never to Ne.
            iFilter.ViewIgnoredPriceGenaration = Core.NETCore.Produkty.Skupina.FilterBoolean.All
        End If

        'Vnitřní řazení
        'Checkbox
        If chkIndivSorting.Checked = True Then
            ' If the box is ticked but neither option is selected, nothing is assigned and the
            ' previous value stays. For example, a filter loaded as All, where the user ticks the
            ' box without choosing an option, is still saved as All. The same holds for each
            ' tri-state block below.
            If optIndivSortHide.Checked = True Then
                iFilter.ViewIndividualPriority = Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
            End If

            If optIndivSortShow.Checked = True Then
                iFilter.ViewIndividualPriority = Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
            End If
        Else
            iFilter.ViewIndividualPriority = Core.NETCore.Produkty.Skupina.FilterBoolean.All
        End If

        'Archivované karty
        'Checkbox
        If chkArchived.Checked = True Then
            If optArchivedShow.Checked = True Then
                iFilter.ViewArchived = Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
            End If
            If optArchivedHide.Checked = True Then
                iFilter.ViewArchived = Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
            End If
        Else
            iFilter.ViewArchived = Core.NETCore.Produkty.Skupina.FilterBoolean.All
        End If

        'Zobrazit kart s images
        'Checkbox
        If chkImages.Checked = True Then
            If optImagesShow.Checked = True Then
                iFilter.ViewCardWithImages = Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
            End If

            If optImagesHide.Checked = True Then
                iFilter.ViewCardWithImages = Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
            End If
        Else
            iFilter.ViewCardWithImages = Core.NETCore.Produkty.Skupina.FilterBoolean.All
        End If

        'Zobrazit kart s produkty
        'Checkbox
        If chkProducts.Checked = True Then
            If optProductsShow.Checked = True Then
                iFilter.ViewCardWithProducts = Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
            End If

            If optProductsHide.Checked = True Then
                iFilter.ViewCardWithProducts = Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
            End If
        Else
            iFilter.ViewCardWithProducts = Core.NETCore.Produkty.Skupina.FilterBoolean.All
        End If

        'Zobrazit karty od do
        'Checkbox
        If chkCode.Checked = True Then
            ' The from/to text is stored as typed, without conversion. When the box is off, only
            ' the flag is cleared and the old range values remain in the filter.
            iFilter.ViewCardsNum = True
            iFilter.ViewCardsNum_From = TxtCodeFrom.Text
            iFilter.ViewCardsNum_To = txtCodeTo.Text
        Else
            iFilter.ViewCardsNum = False
        End If

        'Karty s nenulovým stavem
        'Checkbox
        If chkKartySeZustatkem.Checked = True Then

            If optNenulovyStavView.Checked = True Then
                iFilter.ViewNoNulled = Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
            End If

            If optNenulovyStavHide.Checked = True Then
                iFilter.ViewNoNulled = Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
            End If
        Else
            iFilter.ViewNoNulled = Core.NETCore.Produkty.Skupina.FilterBoolean.All
        End If

        'Marže od do
        If chkMarze.Checked = True Then
            iFilter.Marze_OdDo_Zapnuto = True
            ' The margin bounds pass through cSysnum before they are stored, unlike the
            ' card-number range above, which keeps the raw text.
            iFilter.Marze_Od_Procent = Core.NETCore.Database.cSysnum(txtMarzeOd.Text)
            iFilter.Marze_Do_Procent = Core.NETCore.Database.cSysnum(txtMarzeDo.Text)
        Else
            iFilter.Marze_OdDo_Zapnuto = False
        End If

        ' Nákupní cena od
        If chkNakCena.Checked = True Then
            iFilter.NakCena_OdDo_Zapnuto = True
            iFilter.NakCena_Od = Core.NETCore.Database.cSysnum(txtNakCenaOd.Text)
            iFilter.NakCena_Do = Core.NETCore.Database.cSysnum(txtNakCenaDo.Text)
        Else
            iFilter.NakCena_OdDo_Zapnuto = False
        End If

        ' Maloobchodní cena od do 
        If chkMOC.Checked = True Then
            ' This follows the margin pattern: the flag is set on and both bounds are converted by
            ' cSysnum. With the flag off, the stored bounds stay as they were.
            iFilter.MOC_OdDo_Zapnuto = True
            iFilter.MOC_Od = Core.NETCore.Database.cSysnum(txtMOCOd.Text)
            iFilter.MOC_Do = Core.NETCore.Database.cSysnum(txtMOCDo.Text)
        Else
            iFilter.MOC_OdDo_Zapnuto = False
        End If

        ' Karty kde MOC není nastavena
        If chkMOCNotSet.Checked = True Then

            ' As elsewhere, a ticked box with no option selected leaves MOC_NotSetView unchanged.
            If optNotSetShow.Checked = True Then
                iFilter.MOC_NotSetView = Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
            End If

            If optNotSetHide.Checked = True Then
                iFilter.MOC_NotSetView = Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
            End If
        Else
            iFilter.MOC_NotSetView = Core.NETCore.Produkty.Skupina.FilterBoolean.All
        End If

        'Indentifikator
        If chkIdentifikator.Checked = True Then
            ' The three identifier texts are saved even when chkIdentifAny has disabled their
            ' boxes, so any text left in them stays in the filter. When the box is off, only the
            ' flag is cleared and the stored identifier texts are kept.
            iFilter.Intentifikator = True
            iFilter.IndentA = txtIdentifA.Text
            iFilter.IndentB = txtIdentifB.Text
            iFilter.IndentC = txtIdentifC.Text
            iFilter.IdentAny = chkIdentifAny.Checked
        Else
            iFilter.Intentifikator = False
        End If


        'Karty se zámkem na cenu (ANO)
        'Checkbox
        If chkPriceLock.Checked = True Then
            If optPriceLockWiew.Checked = True Then
                iFilter.ViewPriceLock = Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
            End If

            If optPriceLockHide.Checked = True Then
                iFilter.ViewPriceLock = Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
            End If
        Else
            iFilter.ViewPriceLock = Core.NETCore.Produkty.Skupina.FilterBoolean.All
        End If

        'Karty ze zámkem na TecDoc (ANO)
        'Checkbox
        If chkTecDocLock.Checked = True Then
            ' This matches the price-lock block: if neither option is selected, the old
            ' ViewTecDocLock value is kept.
            If optTecDocView.Checked = True Then
                iFilter.ViewTecDocLock = Core.NETCore.Produkty.Skupina.FilterBoolean.Ano
            End If

            If optTecDocHide.Checked = True Then
                iFilter.ViewTecDocLock = Core.NETCore.Produkty.Skupina.FilterBoolean.Ne
            End If
        Else
            iFilter.ViewTecDocLock = Core.NETCore.Produkty.Skupina.FilterBoolean.All
        End If

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Ulozit runs before the dialog closes, so the caller sees the edited values together with
        ' DialogResult OK.
        Ulozit()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Cancel skips Ulozit, so iFilter keeps the values it had when the dialog opened.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggling the master switch re-runs SetTlacitka, which either enables the sub-filters or
    ''' disables and clears them.
    ''' </summary>
    Private Sub chkFilterEnabled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFilterEnabled.CheckedChanged
        SetTlacitka()
    End Sub

    'Nastaví tlačítka
    Private Sub SetTlacitka()
        ' When the master switch is on, this block only enables the sub-filter checkboxes and
        ' leaves their ticks alone. When it is off, it disables and unchecks each one. Each
        ' uncheck raises that checkbox's CheckedChanged, which re-enters this method, and every
        ' re-entry recomputes the same states.
        If chkFilterEnabled.Checked = True Then
            chkArchived.Enabled = True
            chkIgnoredPriceGeneration.Enabled = True
            chkImages.Enabled = True
            chkIndivSorting.Enabled = True
            chkProducts.Enabled = True
            chkCode.Enabled = True
            chkNakCena.Enabled = True
            chkMOC.Enabled = True
            chkMarze.Enabled = True

            chkKartySeZustatkem.Enabled = True
            chkPriceLock.Enabled = True
            chkTecDocLock.Enabled = True

            chkMOCNotSet.Enabled = True
        Else
            chkArchived.Enabled = False
            chkArchived.Checked = False

            chkIgnoredPriceGeneration.Enabled = False
            chkIgnoredPriceGeneration.Checked = False

            chkImages.Enabled = False
            chkImages.Checked = False

            chkIndivSorting.Enabled = False
            chkIndivSorting.Checked = False

            chkProducts.Enabled = False
            chkProducts.Checked = False

            chkCode.Enabled = False
            chkCode.Checked = False

            chkNakCena.Enabled = False
            chkNakCena.Checked = False

            chkMOC.Enabled = False
            chkMOC.Checked = False

            chkMarze.Enabled = False
            chkMarze.Checked = False

            chkMOCNotSet.Enabled = False
            chkMOCNotSet.Checked = False

            chkKartySeZustatkem.Enabled = False
            chkKartySeZustatkem.Checked = False

            chkPriceLock.Enabled = False
            chkPriceLock.Checked = False

            chkTecDocLock.Enabled = False
            chkTecDocLock.Checked = False
        End If

        ' The dependent panels and text boxes follow their checkbox's current tick. They are
        ' evaluated after the master block, so a checkbox unchecked by the master switch also
        ' disables its panel.
        If chkIndivSorting.Checked = True Then
            Panel1.Enabled = True
        Else
            Panel1.Enabled = False
        End If

        If chkArchived.Checked = True Then
            Panel2.Enabled = True
        Else
            Panel2.Enabled = False
        End If

        If chkImages.Checked = True Then
            Panel3.Enabled = True
        Else
            Panel3.Enabled = False
        End If

        If chkProducts.Checked = True Then
            Panel4.Enabled = True
        Else
            Panel4.Enabled = False
        End If

        ' Both bounds of each range are enabled or disabled together.
        If chkCode.Checked = True Then
            TxtCodeFrom.Enabled = True
            txtCodeTo.Enabled = True
        Else
            TxtCodeFrom.Enabled = False
            txtCodeTo.Enabled = False
        End If

        If chkKartySeZustatkem.Checked = True Then
            Panel5.Enabled = True
        Else
            Panel5.Enabled = False
        End If

        If chkMarze.Checked = True Then
            txtMarzeOd.Enabled = True
            txtMarzeDo.Enabled = True
        Else
            txtMarzeOd.Enabled = False
            txtMarzeDo.Enabled = False
        End If

        If chkMOC.Checked = True Then
            txtMOCDo.Enabled = True
            txtMOCOd.Enabled = True
        Else
            txtMOCDo.Enabled = False
            txtMOCOd.Enabled = False
        End If

        ' This applies the same rule as the other panels, written as a single assignment.
        Panel9.Enabled = chkMOCNotSet.Checked

        If chkNakCena.Checked = True Then
            txtNakCenaDo.Enabled = True
            txtNakCenaOd.Enabled = True
        Else
            txtNakCenaDo.Enabled = False
            txtNakCenaOd.Enabled = False
        End If

        ' The identifier group is not governed by chkFilterEnabled. With the group on, ticking
        ' chkIdentifAny disables the three text boxes. With the group off, all three are disabled
        ' and chkIdentifAny is unchecked, which fires its own handler and re-enters this method.
        If chkIdentifikator.Checked = True Then
            chkIdentifAny.Enabled = True
            If chkIdentifAny.Checked = False Then
                txtIdentifA.Enabled = True
                txtIdentifB.Enabled = True
                txtIdentifC.Enabled = True
            Else
                txtIdentifA.Enabled = False
                txtIdentifB.Enabled = False
                txtIdentifC.Enabled = False
            End If
        Else
            txtIdentifA.Enabled = False
            txtIdentifB.Enabled = False
            txtIdentifC.Enabled = False

            chkIdentifAny.Enabled = False
            chkIdentifAny.Checked = False
        End If

        If chkPriceLock.Checked = True Then
            Panel7.Enabled = True
        Else
            Panel7.Enabled = False
        End If

        If chkTecDocLock.Checked = True Then
            Panel8.Enabled = True
        Else
            Panel8.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' No panel or text box in SetTlacitka depends on this checkbox, so the call only recomputes
    ''' the other states.
    ''' </summary>
    Private Sub chkIgnoredPriceGeneration_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIgnoredPriceGeneration.CheckedChanged
        SetTlacitka()
    End Sub


    Private Sub chkIndivSorting_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIndivSorting.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub chkArchived_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkArchived.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkImages_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkImages.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkProducts_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkProducts.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub chkCode_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCode.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkNakCena_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkNakCena.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub chkMarze_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMarze.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub chkMOC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMOC.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub chkKartySeZustatkem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkKartySeZustatkem.CheckedChanged
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Turns the identifier text boxes and chkIdentifAny on or off through SetTlacitka.
    ''' </summary>
    Private Sub chkIdentifikator_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIdentifikator.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Re-evaluates whether the three identifier text boxes are editable.
    ''' </summary>
    Private Sub chkIdentifAny_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIdentifAny.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub chkPriceLock_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPriceLock.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkTecDocLock_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTecDocLock.CheckedChanged
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Enables or disables Panel9 through SetTlacitka.
    ''' </summary>
    Private Sub chkMOCNotSet_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMOCNotSet.CheckedChanged
        SetTlacitka()
    End Sub

End Class
