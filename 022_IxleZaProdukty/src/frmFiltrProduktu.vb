' Shows a product filter in a dialog and lets the user edit it. The constructor copies each
' setting of the passed filter into checkboxes, option buttons and text boxes. Ulozit writes the
' controls back into that same filter, and it runs only when OK is pressed. SetTlacitka keeps the
' enabled and checked state of the controls consistent. It is called at the end of the constructor
' and from each wired CheckedChanged handler. The caller learns the outcome from DialogResult.
Imports Core.NETCore.WorldRegions.Currency
Imports Core.NETCore.PriceAreas
Imports Core.NETCore.WorldRegions.Currency.Currency
Imports Core.NETCore.Produkty.Produkt
Imports Core.NETCore

Public Class frmFiltrProduktu

    ''' <summary>
    ''' The filter being edited. It is read in the constructor and written only by Ulozit, so
    ''' pressing Cancel leaves its fields as they were.
    ''' </summary>
    Private iFilter As Core.NETCore.Produkty.Produkt.Filtr

    ''' <summary>
    ''' InitializeComponent must run first because every later step touches controls it creates.
    ''' Each Checked assignment below raises a CheckedChanged handler and so calls SetTlacitka. If
    ''' the filter is disabled, that call unchecks the group checkbox again straight away. A
    ''' disabled filter therefore opens with every group cleared, although the text boxes still get
    ''' the loaded values.
    ''' </summary>
    Public Sub New(ByRef f As Core.NETCore.Produkty.Produkt.Filtr)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iFilter = f

        chkFilterEnabled.Checked = iFilter.Enabled

        ' FilterBoolean has three states, but this option has only one checkbox, so B and NULL
        ' both show as unchecked. Ulozit saves an unchecked box as NULL, so a loaded B comes back
        ' as NULL after OK.
        Select Case iFilter.ViewIgnoredPriceGenaration
            Case FilterBoolean.A
                chkIgnoredPriceGeneration.Checked = True
            Case FilterBoolean.B
                chkIgnoredPriceGeneration.Checked = False
            Case FilterBoolean.NULL
                chkIgnoredPriceGeneration.Checked = False
        End Select

        ' The three states map onto a checkbox and an option pair: NULL turns the group off, A
        ' checks the show option and B checks the hide option. For NULL the option buttons keep
        ' whatever state they already had.
        Select Case iFilter.ViewArchived
            Case FilterBoolean.A
                chkArchived.Checked = True
                optArchivedShow.Checked = True
            Case FilterBoolean.B
                chkArchived.Checked = True
                optArchivedHide.Checked = True
            Case FilterBoolean.NULL
                chkArchived.Checked = False
        End Select

        Select Case iFilter.ViewCardWithImages
            Case FilterBoolean.A
                chkImages.Checked = True
                optImagesShow.Checked = True
            Case FilterBoolean.B
                chkImages.Checked = True
                optImagesHide.Checked = True
            Case FilterBoolean.NULL
                chkImages.Checked = False
        End Select

        ' This uses the same three-state mapping as archived and images, applied to the
        ' cards-with-balance group.
        Select Case iFilter.ViewNoNulled
            Case FilterBoolean.A
                chkKartySeZustatkem.Checked = True
                optNenulovyStavView.Checked = True
            Case FilterBoolean.B
                chkKartySeZustatkem.Checked = True
                optNenulovyStavHide.Checked = True
            Case FilterBoolean.NULL
                chkKartySeZustatkem.Checked = False
        End Select

        ' The range text boxes are filled only when the range is enabled, so a disabled range
        ' leaves the boxes at their designer text. The values are converted to text implicitly.
        If iFilter.ViewCardsNum = True Then
            chkCode.Checked = True
            TxtCodeFrom.Text = iFilter.ViewCardsNum_From
            txtCodeTo.Text = iFilter.ViewCardsNum_To
        Else
            chkCode.Checked = False
        End If

        If iFilter.Marze_OdDo_Zapnuto = True Then
            chkMarze.Checked = True
            txtMarzeOd.Text = iFilter.Marze_Od_Procent
            txtMarzeDo.Text = iFilter.Marze_Do_Procent
        Else
            chkMarze.Checked = False
        End If

        If iFilter.NakCena_OdDo_Zapnuto = True Then
            chkNakCena.Checked = True
            txtNakCenaOd.Text = iFilter.NakCena_Od
            txtNakCenaDo.Text = iFilter.NakCena_Do
        Else
            chkNakCena.Checked = False
        End If

        If iFilter.MOC_OdDo_Zapnuto = True Then
            chkMOC.Checked = True
            txtMOCOd.Text = iFilter.MOC_Od
            txtMOCDo.Text = iFilter.MOC_Do
        Else
            chkMOC.Checked = False
        End If

        ' The filter stores "all areas", while the checkbox means "only the selected area", so the
        ' value is inverted here and inverted back in Ulozit.
        If iFilter.Marze_OdDo_AllAreas = True Then
            chkJenVybranyRegionalniCenik.Checked = False
        Else
            chkJenVybranyRegionalniCenik.Checked = True
        End If
        'naplnit seznam regionalnich ceniku
        PriceAreas.UI.FillListOfPriceAreas(cboRegionalniCenik, iFilter.Marze_OdDo_SelectedAreaID)

        If iFilter.Filter_Brand = True Then
            chkZnacka.Checked = True
            txtZnacka.Text = iFilter.Filter_Brand_Name
        Else
            chkZnacka.Checked = False
        End If

        If iFilter.Filter_Supplier = True Then
            chkDodavatel.Checked = True
            txtDodavatel.Text = iFilter.Filter_Supplier_Name
        Else
            chkDodavatel.Checked = False
        End If

        'nastavit popisky mén
        lblMena1.Text = Currency.Zkratka
        lblMena2.Text = lblMena1.Text
        lblMena3.Text = lblMena1.Text
        lblMena4.Text = lblMena1.Text

        ' A final call to sync the enabled state. When Checked already held the same value, no
        ' CheckedChanged event fired, so this call must run regardless.
        SetTlacitka()

    End Sub

    ''' <summary>
    ''' Reverses the constructor's mapping. For an unchecked range, supplier or brand group, only
    ''' the on/off flag is cleared and the earlier From/To or name values stay in the filter. They
    ''' reappear if the group is switched back on.
    ''' </summary>
    Private Sub Ulozit()
        iFilter.Enabled = chkFilterEnabled.Checked

        ' A checked box saves A and an unchecked box saves NULL; this option never saves B.
        If chkIgnoredPriceGeneration.Checked = True Then
            iFilter.ViewIgnoredPriceGenaration = FilterBoolean.A
        Else
            iFilter.ViewIgnoredPriceGenaration = FilterBoolean.NULL
        End If

        ' If the group is checked but neither option button is checked, neither If matches and
        ' ViewArchived keeps its previous value.
        If chkArchived.Checked = True Then
            If optArchivedShow.Checked = True Then iFilter.ViewArchived = FilterBoolean.A
            If optArchivedHide.Checked = True Then iFilter.ViewArchived = FilterBoolean.B
        Else
            iFilter.ViewArchived = FilterBoolean.NULL
        End If

        If chkImages.Checked = True Then
            If optImagesShow.Checked = True Then iFilter.ViewCardWithImages = FilterBoolean.A
            If optImagesHide.Checked = True Then iFilter.ViewCardWithImages = FilterBoolean.B
        Else
            iFilter.ViewCardWithImages = FilterBoolean.NULL
        End If

        If chkKartySeZustatkem.Checked = True Then
            If optNenulovyStavView.Checked = True Then iFilter.ViewNoNulled = FilterBoolean.A
            If optNenulovyStavHide.Checked = True Then iFilter.ViewNoNulled = FilterBoolean.B
        Else
            iFilter.ViewNoNulled = FilterBoolean.NULL
        End If

        If chkCode.Checked = True Then
            iFilter.ViewCardsNum = True
            iFilter.ViewCardsNum_From = TxtCodeFrom.Text
            iFilter.ViewCardsNum_To = txtCodeTo.Text
        Else
            iFilter.ViewCardsNum = False
        End If

        ' The margin bounds come from the text boxes through cSysnum. The code number range above
        ' is stored as raw text without conversion.
        If chkMarze.Checked = True Then
            iFilter.Marze_OdDo_Zapnuto = True
            iFilter.Marze_Od_Procent = cSysnum(txtMarzeOd.Text)
            iFilter.Marze_Do_Procent = cSysnum(txtMarzeDo.Text)
        Else
            iFilter.Marze_OdDo_Zapnuto = False
        End If

        If chkNakCena.Checked = True Then
            iFilter.NakCena_OdDo_Zapnuto = True
            iFilter.NakCena_Od = cSysnum(txtNakCenaOd.Text)
            iFilter.NakCena_Do = cSysnum(txtNakCenaDo.Text)
        Else
            iFilter.NakCena_OdDo_Zapnuto = False
        End If

        If chkMOC.Checked = True Then
            iFilter.MOC_OdDo_Zapnuto = True
            iFilter.MOC_Od = cSysnum(txtMOCOd.Text)
            iFilter.MOC_Do = cSysnum(txtMOCDo.Text)
        Else
            iFilter.MOC_OdDo_Zapnuto = False
        End If
        'ulozit vybranou regionalni oblast, nebo vsechny oblasti
        If chkJenVybranyRegionalniCenik.Checked = True Then
            iFilter.Marze_OdDo_AllAreas = False
            ' The area ID is the DataValue of the combo item that FillListOfPriceAreas loaded,
            ' cast to Integer.
            iFilter.Marze_OdDo_SelectedAreaID = CType((cboRegionalniCenik.SelectedItem.DataValue), Integer)
        Else
            iFilter.Marze_OdDo_AllAreas = True
            ' With all areas selected, -1 is stored as the area ID. The constructor passes this ID
            ' to FillListOfPriceAreas the next time the dialog opens.
            iFilter.Marze_OdDo_SelectedAreaID = -1
        End If

        ' Supplier and brand follow the same pattern: the name is stored only while the checkbox
        ' is on.
        If chkDodavatel.Checked = True Then
            iFilter.Filter_Supplier = True
            iFilter.Filter_Supplier_Name = txtDodavatel.Text
        Else
            iFilter.Filter_Supplier = False
        End If

        If chkZnacka.Checked = True Then
            iFilter.Filter_Brand = True
            iFilter.Filter_Brand_Name = txtZnacka.Text
        Else
            iFilter.Filter_Brand = False
        End If

    End Sub

    ''' <summary>
    ''' Saving happens before DialogResult is set and the form closes, so a caller that checks for
    ''' OK sees the updated filter.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Ulozit is not called, so nothing on the form reaches the filter.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The master switch. SetTlacitka either enables every group checkbox or disables and clears
    ''' them all.
    ''' </summary>
    Private Sub chkFilterEnabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFilterEnabled.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Works in two stages. The first stage uses the master checkbox to enable, or disable and
    ''' uncheck, every group checkbox. The second stage enables each group's detail controls from
    ''' that group's checkbox. Because the first stage clears the boxes, a disabled filter leaves
    ''' every detail control disabled. Each uncheck raises CheckedChanged, which calls this method
    ''' again. That nested call stops quickly because setting values they already hold raises no
    ''' further events.
    ''' </summary>
    Private Sub SetTlacitka()
        'enable disable ovladacich prvku
        'obecne
        If chkFilterEnabled.Checked = True Then
            chkArchived.Enabled = True
            chkIgnoredPriceGeneration.Enabled = True
            chkImages.Enabled = True
            chkCode.Enabled = True
            chkNakCena.Enabled = True
            chkMOC.Enabled = True
            chkMarze.Enabled = True
            chkKartySeZustatkem.Enabled = True
            chkJenVybranyRegionalniCenik.Enabled = True
            chkZnacka.Enabled = True
            chkDodavatel.Enabled = True
        Else
            ' Only Enabled and Checked are reset here. The text boxes and option buttons keep
            ' their contents, and Ulozit ignores them while their group is off.
            chkArchived.Enabled = False
            chkArchived.Checked = False
            chkIgnoredPriceGeneration.Enabled = False
            chkIgnoredPriceGeneration.Checked = False
            chkImages.Enabled = False
            chkImages.Checked = False
            chkCode.Enabled = False
            chkCode.Checked = False
            chkNakCena.Enabled = False
            chkMOC.Enabled = False
            chkMarze.Enabled = False
            chkNakCena.Checked = False
            chkMOC.Checked = False
            chkMarze.Checked = False
            chkKartySeZustatkem.Enabled = False
            chkKartySeZustatkem.Checked = False
            chkJenVybranyRegionalniCenik.Enabled = False
            chkJenVybranyRegionalniCenik.Checked = False
            chkZnacka.Enabled = False
            chkZnacka.Checked = False
            chkDodavatel.Enabled = False
            chkDodavatel.Checked = False
        End If
        'detaily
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

        If chkKartySeZustatkem.Checked = True Then
            Panel1.Enabled = True
        Else
            Panel1.Enabled = False
        End If

        If chkCode.Checked = True Then
            TxtCodeFrom.Enabled = True
            txtCodeTo.Enabled = True
        Else
            TxtCodeFrom.Enabled = False
            txtCodeTo.Enabled = False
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

        If chkNakCena.Checked = True Then
            txtNakCenaDo.Enabled = True
            txtNakCenaOd.Enabled = True
        Else
            txtNakCenaDo.Enabled = False
            txtNakCenaOd.Enabled = False
        End If

        ' The area combo is usable only when the filter is limited to one price area. Otherwise
        ' Ulozit stores -1 and ignores the selection.
        If chkJenVybranyRegionalniCenik.Checked = True Then
            cboRegionalniCenik.Enabled = True
        Else
            cboRegionalniCenik.Enabled = False
        End If

        If chkZnacka.Checked = False Then
            txtZnacka.Enabled = False
        Else
            txtZnacka.Enabled = True
        End If

        If chkDodavatel.Checked = False Then
            txtDodavatel.Enabled = False
        Else
            txtDodavatel.Enabled = True
        End If

    End Sub



    ''' <summary>
    ''' Each handler below only calls SetTlacitka so the detail controls follow the checkbox that
    ''' changed.
    ''' </summary>
    Private Sub chkIgnoredPriceGeneration_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkIgnoredPriceGeneration.CheckedChanged
        SetTlacitka()
    End Sub
    Private Sub chkIndivSorting_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkArchived_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkArchived.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkImages_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImages.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkProducts_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Code, margin, purchase price and MOC ranges each switch their From/To text boxes through
    ''' SetTlacitka.
    ''' </summary>
    Private Sub chkCode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCode.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkMarze_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMarze.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkNakCena_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNakCena.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkMOC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMOC.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' The cards-with-balance checkbox switches Panel1, which it shares with the show/hide option
    ''' pair restored in the constructor.
    ''' </summary>
    Private Sub chkKartySeZustatkem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKartySeZustatkem.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Toggling this box switches the price-area combo on or off through SetTlacitka.
    ''' </summary>
    Private Sub chkJenVybranyRegionalniCenik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkJenVybranyRegionalniCenik.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Brand and supplier toggles switch their name text boxes on or off.
    ''' </summary>
    Private Sub chkZnacka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkZnacka.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkDodavatel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDodavatel.CheckedChanged
        SetTlacitka()
    End Sub


End Class
