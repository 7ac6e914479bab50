''' <summary>
''' Dialog that edits a Filtr of card-view conditions. The constructor copies each filter field into
''' a checkbox, text box or radio option. SetTlacitka then enables only the controls whose section
''' checkbox is ticked, and it runs again on every wired checkbox change. OK calls Ulozit to write
''' the controls back into the stored filter and closes with DialogResult.OK. Cancel closes without
''' writing anything.
''' </summary>
Public Class frmFiltrOE
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Filter being edited. The constructor reads it and only Ulozit writes to it, so pressing
    ''' Cancel leaves it as it was.
    ''' </summary>
    Private iFilter As Filtr

    Public Sub New(ByRef f As Filtr)

        ' Toto volání je vyžadováno návrharem.
        InitializeComponent()

        ' Přidejte libovolnou inicializaci za volání InitializeComponent().
        iFilter = f
        ' This is set before the section checkboxes are assigned below. Those assignments can
        ' raise their own CheckedChanged handlers, which run SetTlacitka early, before the closing
        ' call at the end of the constructor.
        chkFilterEnabled.Checked = iFilter.Enabled

        ' When the flag is off, the name text box keeps its designer text. Ulozit also leaves the
        ' stored name untouched in that case, so an inactive name survives an open-and-save round
        ' trip.
        If iFilter.Filter_BrandOE = True Then
            chkZnackaOE.Checked = True
            txtZnackaOE.Text = iFilter.Filter_BrandOE_Name
        Else
            chkZnackaOE.Checked = False
        End If

        If iFilter.Filter_BrandGroup = True Then
            chkZnackaSkupina.Checked = True
            txtZnackaSkupina.Text = iFilter.Filter_BrandGroup_Name
        Else
            chkZnackaSkupina.Checked = False
        End If

        ' The three-state value maps to one checkbox plus two radio options. ShowAll clears the
        ' checkbox. ShowTrue and ShowFalse tick it and select one option. Any other value leaves
        ' the controls as designed.
        Select Case iFilter.ViewArchived
            Case Filtr.FilterBoolean.ShowTrue
                chkArchived.Checked = True
                optArchivedShow.Checked = True
            Case Filtr.FilterBoolean.ShowFalse
                chkArchived.Checked = True
                optArchivedHide.Checked = True
            Case Filtr.FilterBoolean.ShowAll
                chkArchived.Checked = False
        End Select

        Select Case iFilter.ViewNulled
            Case Filtr.FilterBoolean.ShowTrue
                chkKartySeZustatkem.Checked = True
                optNenulovyStavView.Checked = True
            Case Filtr.FilterBoolean.ShowFalse
                chkKartySeZustatkem.Checked = True
                optNenulovyStavHide.Checked = True
            Case Filtr.FilterBoolean.ShowAll
                chkKartySeZustatkem.Checked = False
        End Select

        ' The code range is carried as plain text both ways. Neither this constructor nor Ulozit
        ' checks that From is less than or equal to To.
        If iFilter.ViewCardsNumOE = True Then
            chkCodeOE.Checked = True
            TxtCodeFromOE.Text = iFilter.ViewCardsNumOE_From
            txtCodeToOE.Text = iFilter.ViewCardsNumOE_To
        Else
            chkCodeOE.Checked = False
        End If

        If iFilter.ViewCardsNumGroup = True Then
            chkCodeSkupina.Checked = True
            TxtCodeFromGroup.Text = iFilter.ViewCardsNumGroup_From
            txtCodeToGroup.Text = iFilter.ViewCardsNumGroup_To
        Else
            chkCodeSkupina.Checked = False
        End If

        ' The TecDocID checkbox is not touched by SetTlacitka, so it stays usable and is saved
        ' even when the filter is disabled.
        chkTecDocID.Checked = iFilter.ViewOnlyWithTecDocID
        ' If the filter is disabled, this pass clears every section checkbox. Pressing OK
        ' afterwards therefore saves all those section flags as False, even if the loaded filter
        ' had them set.
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Mirrors the constructor field by field. An unticked section only clears its flag and keeps
    ''' the previous name or range values in the filter.
    ''' </summary>
    Private Sub Ulozit()
        iFilter.Enabled = chkFilterEnabled.Checked

        If chkZnackaOE.Checked = True Then
            iFilter.Filter_BrandOE = True
            iFilter.Filter_BrandOE_Name = txtZnackaOE.Text
        Else
            iFilter.Filter_BrandOE = False
        End If

        If chkZnackaSkupina.Checked = True Then
            iFilter.Filter_BrandGroup = True
            iFilter.Filter_BrandGroup_Name = txtZnackaSkupina.Text
        Else
            iFilter.Filter_BrandGroup = False
        End If

        If chkCodeOE.Checked = True Then
            iFilter.ViewCardsNumOE = True
            iFilter.ViewCardsNumOE_From = TxtCodeFromOE.Text
            iFilter.ViewCardsNumOE_To = txtCodeToOE.Text
        Else
            iFilter.ViewCardsNumOE = False
        End If

        If chkCodeSkupina.Checked = True Then
            iFilter.ViewCardsNumGroup = True
            iFilter.ViewCardsNumGroup_From = TxtCodeFromGroup.Text
            iFilter.ViewCardsNumGroup_To = txtCodeToGroup.Text
        Else
            iFilter.ViewCardsNumGroup = False
        End If

        ' If the checkbox is ticked but neither radio option is checked, neither branch runs and
        ' ViewNulled keeps its previous value. For example, a loaded ShowAll stays ShowAll.
        If chkKartySeZustatkem.Checked = True Then
            If optNenulovyStavView.Checked = True Then
                iFilter.ViewNulled = Filtr.FilterBoolean.ShowTrue
            End If
            If optNenulovyStavHide.Checked = True Then
                iFilter.ViewNulled = Filtr.FilterBoolean.ShowFalse
            End If
        Else
            iFilter.ViewNulled = Filtr.FilterBoolean.ShowAll
        End If
        
        ' Same tick-and-option rule as above. ViewArchived is changed only when one of the two
        ' options is selected or the checkbox is cleared.
        If chkArchived.Checked = True Then
            If optArchivedShow.Checked = True Then
                iFilter.ViewArchived = Filtr.FilterBoolean.ShowTrue
            End If
            If optArchivedHide.Checked = True Then
                iFilter.ViewArchived = Filtr.FilterBoolean.ShowFalse
            End If
        Else
            iFilter.ViewArchived = Filtr.FilterBoolean.ShowAll
        End If


        iFilter.ViewOnlyWithTecDocID = chkTecDocID.Checked
    End Sub

    ''' <summary>
    ''' The filter is saved before the form closes, so a caller that sees DialogResult.OK reads the
    ''' updated values.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Ulozit()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel skips Ulozit, so nothing typed in the dialog reaches the filter.
    ''' </summary>
    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkFilterEnabled_CheckedChanged(sender As Object, e As EventArgs) Handles chkFilterEnabled.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' The master checkbox first enables or disables all six section checkboxes. Turning it off
    ''' also unticks them, and each untick raises that checkbox's handler, which re-enters this
    ''' method. The nested call sees the same master state and leaves the same result. The rest then
    ''' sets each detail control from its own section checkbox.
    ''' </summary>
    Private Sub SetTlacitka()
        If chkFilterEnabled.Checked = True Then
            chkZnackaOE.Enabled = True
            chkZnackaSkupina.Enabled = True
            chkArchived.Enabled = True
            chkCodeOE.Enabled = True
            chkCodeSkupina.Enabled = True
            chkKartySeZustatkem.Enabled = True
        Else
            chkZnackaOE.Enabled = False
            chkZnackaSkupina.Enabled = False
            chkArchived.Enabled = False
            chkCodeOE.Enabled = False
            chkCodeSkupina.Enabled = False
            chkKartySeZustatkem.Enabled = False

            chkZnackaOE.Checked = False
            chkZnackaSkupina.Checked = False
            chkArchived.Checked = False
            chkCodeOE.Checked = False
            chkCodeSkupina.Checked = False
            chkKartySeZustatkem.Checked = False
        End If

        If chkZnackaOE.Checked = False Then
            txtZnackaOE.Enabled = False
        Else
            txtZnackaOE.Enabled = True
        End If

        If chkZnackaSkupina.Checked = False Then
            txtZnackaSkupina.Enabled = False
        Else
            txtZnackaSkupina.Enabled = True
        End If

        ' The enabled state of a panel also applies to the radio options it contains, so its
        ' options cannot be changed while the panel is disabled.
        If chkArchived.Checked = True Then
            Panel2.Enabled = True
        Else
            Panel2.Enabled = False
        End If

        If chkKartySeZustatkem.Checked = True Then
            Panel1.Enabled = True
        Else
            Panel1.Enabled = False
        End If

        ' Both ends of the range are enabled or disabled together, so a range is edited only as a
        ' pair.
        If chkCodeOE.Checked = True Then
            TxtCodeFromOE.Enabled = True
            txtCodeToOE.Enabled = True
        Else
            TxtCodeFromOE.Enabled = False
            txtCodeToOE.Enabled = False
        End If

        If chkCodeSkupina.Checked = True Then
            TxtCodeFromGroup.Enabled = True
            txtCodeToGroup.Enabled = True
        Else
            TxtCodeFromGroup.Enabled = False
            txtCodeToGroup.Enabled = False
        End If
    End Sub

    Private Sub chkIgnoredPriceGeneration_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkIndivSorting_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkArchived_CheckedChanged(sender As Object, e As EventArgs) Handles chkArchived.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkImages_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub


    Private Sub chkProducts_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkCode_CheckedChanged(sender As Object, e As EventArgs) Handles chkCodeOE.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkMarze_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkNakCena_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkMOC_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkKartySeZustatkem_CheckedChanged(sender As Object, e As EventArgs) Handles chkKartySeZustatkem.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkJenVybranyRegionalniCenik_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkZnacka_CheckedChanged(sender As Object, e As EventArgs) Handles chkZnackaOE.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkDodavatel_CheckedChanged(sender As Object, e As EventArgs) Handles chkZnackaSkupina.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkKartyBezPohybu_Dny_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkKartyBezPohybu_Datum_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkMinimum_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkMaximum_CheckedChanged(sender As Object, e As EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Each section checkbox wired with Handles, including this group-code one, reruns SetTlacitka.
    ''' That keeps its text boxes or panel in step with the tick state.
    ''' </summary>
    Private Sub chkCodeSkupina_CheckedChanged(sender As Object, e As EventArgs) Handles chkCodeSkupina.CheckedChanged
        SetTlacitka()
    End Sub
End Class
