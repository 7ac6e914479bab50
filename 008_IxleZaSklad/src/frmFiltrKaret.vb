''' <summary>
''' Dialog that edits a card filter object of type Filtr: the constructor copies each filter setting
''' into a checkbox and its text boxes, date pickers or option buttons, and Ulozit later writes the
''' controls back into the same object held in iFilter. SetTlacitka keeps the controls consistent:
''' the master "filter enabled" box turns the option checkboxes on or off, and each option checkbox
''' turns its own inputs on or off. Every Handles-wired checkbox re-runs SetTlacitka, so setting
''' Checked during loading already triggers it. OK calls Ulozit before closing with DialogResult.OK,
''' while Storno closes with Cancel and leaves iFilter as it was.
''' </summary>
Public Class frmFiltrKaret
    ''' <summary>
    ''' Filter being edited. It is read once in the constructor and written only by Ulozit, so no
    ''' change reaches it unless OK is pressed.
    ''' </summary>
    Private iFilter As Filtr
    Sub New(ByRef f As Filtr)

		' This call is required by the Windows Form Designer.
		InitializeComponent()
		iFilter = f
		' This is set before the option checkboxes on purpose. If it comes out unchecked, each
		' later Checked = True below fires that checkbox's handler, and SetTlacitka clears it
		' again. With the filter disabled, all options therefore show unchecked.
		Me.chkFilterEnabled.Checked = Me.iFilter.Enabled
		If Me.iFilter.Filter_Brand Then
			Me.chkZnacka.Checked = True
			Me.txtZnacka.Text = Me.iFilter.Filter_Brand_Name
		Else
			Me.chkZnacka.Checked = False
		End If
		If Me.iFilter.Filter_Supplier Then
			Me.chkDodavatel.Checked = True
			Me.txtDodavatel.Text = Me.iFilter.Filter_Supplier_Name
		Else
			Me.chkDodavatel.Checked = False
		End If


		'------------Dny-----------
		If f.Filter_NoMovementDay Then
			Me.chkKartyBezPohybu_Dny.Checked = True
			Me.txtKartyBezPohybu_Dny.Enabled = True
			' Implicit conversion of the day count into the text box. The unchecked branch puts 0
			' there, so Ulozit's Val always has a number to parse.
			Me.txtKartyBezPohybu_Dny.Text = f.Filter_NoMovementDay_DaysCount
		Else
			Me.chkKartyBezPohybu_Dny.Checked = False
			Me.txtKartyBezPohybu_Dny.Enabled = False
			Me.txtKartyBezPohybu_Dny.Text = 0
		End If

		'-----------DATUM-------------
		If f.Filter_NoMovementDate Then
			Me.chkKartyBezPohybu_Datum.Checked = True
			Me.dtPosledniPohyb.Enabled = True
			Me.dtPosledniPohyb.Value = f.Filter_NoMovementDate_LastDate
		Else
			Me.chkKartyBezPohybu_Datum.Checked = False
			Me.dtPosledniPohyb.Enabled = False
			' The date picker needs a valid value even when this option is off. The current time
			' serves as a harmless default.
			Me.dtPosledniPohyb.Value = Now
		End If

		'Archivované
		Select Case Me.iFilter.ViewArchived
			Case Filtr.FilterBoolean.ShowTrue
				Me.chkArchived.Checked = True
				Me.optArchivedShow.Checked = True
			Case Filtr.FilterBoolean.ShowFalse
				Me.chkArchived.Checked = True
				Me.optArchivedHide.Checked = True
			Case Filtr.FilterBoolean.ShowAll
				Me.chkArchived.Checked = False
		End Select

		' Same three-state mapping as the archived cards above, applied to the balance checkbox
		' and its option pair.
		Select Case Me.iFilter.ViewNulled
			Case Filtr.FilterBoolean.ShowTrue
				Me.chkKartySeZustatkem.Checked = True
				Me.optNenulovyStavView.Checked = True
			Case Filtr.FilterBoolean.ShowFalse
				Me.chkKartySeZustatkem.Checked = True
				Me.optNenulovyStavHide.Checked = True
			Case Filtr.FilterBoolean.ShowAll
				Me.chkKartySeZustatkem.Checked = False
		End Select

		If Me.iFilter.ViewCardsNum Then
			Me.chkCode.Checked = True
			' The code range bounds are copied as text. They are not validated here or in Ulozit.
			Me.TxtCodeFrom.Text = Me.iFilter.ViewCardsNum_From
			Me.txtCodeTo.Text = Me.iFilter.ViewCardsNum_To
		Else
			Me.chkCode.Checked = False
		End If

		If Me.iFilter.NakCena_OdDo_Zapnuto Then
			Me.chkNakCena.Checked = True
			Me.txtNakCenaOd.Text = Me.iFilter.NakCena_Od
			Me.txtNakCenaDo.Text = Me.iFilter.NakCena_Do
		Else
			Me.chkNakCena.Checked = False
		End If
		

		If Me.iFilter.Minimum_OdDo_Zapnuto Then
			Me.chkMinimum.Checked = True
			Me.txtMinimumOd.Text = Me.iFilter.Minimum_Od
			Me.txtMinimumDo.Text = Me.iFilter.Minimum_Do
		Else
			Me.chkMinimum.Checked = False
		End If


		If Me.iFilter.Maximum_OdDo_Zapnuto Then
			Me.chkMaximum.Checked = True
			Me.txtMaximumOd.Text = Me.iFilter.Maximum_Od
			Me.txtMaximumDo.Text = Me.iFilter.Maximum_Do
		Else
			Me.chkMaximum.Checked = False
		End If


		' When this option is off, the pickers get a default range of one year back from now, so
		' enabling the checkbox later starts from a sensible period.
		If Me.iFilter.Neprodane Then
			Me.chkNeprodaneZbozi.Checked = True
			Me.dtNeprodaneOd.Value = Me.iFilter.NeprodaneOd
			Me.dtNeprodaneDo.Value = Me.iFilter.NeprodaneDo
		Else
			Me.chkNeprodaneZbozi.Checked = False
			Me.dtNeprodaneOd.Value = Now.AddYears(-1)
			Me.dtNeprodaneDo.Value = Now
		End If


		If Me.iFilter.Nakoupene Then
			Me.chkNakoupeneZbozi.Checked = True
			Me.dtNakoupeneOd.Value = Me.iFilter.NakoupeneOd
			Me.dtNakoupeneDo.Value = Me.iFilter.NakoupeneDo
		Else
			Me.chkNakoupeneZbozi.Checked = False
			Me.dtNakoupeneOd.Value = Now.AddYears(-1)
			Me.dtNakoupeneDo.Value = Now
		End If
		' The currency abbreviation is shown in two labels. lblMena3 copies lblMena1 instead of
		' reading the currency again.
		Me.lblMena1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka : Me.lblMena3.Text = Me.lblMena1.Text
		' Final sync of the enabled states, after all Checked values have been set.
		SetTlacitka()

	End Sub

	''' <summary>
	''' Writes every control back into iFilter. When an option's checkbox is off, only the flag is
	''' cleared for brand, supplier, code range and purchase price, so their last values stay in the
	''' object. Minimum, maximum, day count and dates are reset instead.
	''' </summary>
	Private Sub Ulozit()
		Me.iFilter.Enabled = Me.chkFilterEnabled.Checked
		If Me.chkZnacka.Checked Then : Me.iFilter.Filter_Brand = True : Me.iFilter.Filter_Brand_Name = Me.txtZnacka.Text
		Else : Me.iFilter.Filter_Brand = False : End If

		If Me.chkDodavatel.Checked Then : Me.iFilter.Filter_Supplier = True : Me.iFilter.Filter_Supplier_Name = Me.txtDodavatel.Text
		Else : Me.iFilter.Filter_Supplier = False : End If


		'-----------DNY-------------
		If Me.chkKartyBezPohybu_Dny.Checked Then : Me.iFilter.Filter_NoMovementDay = True
			' Concatenating "" turns a Nothing text into an empty string. Val then returns 0 for
			' empty or non-numeric text and reads only the leading digits, so "30 dní" gives 30.
			Me.iFilter.Filter_NoMovementDay_DaysCount = Val(Me.txtKartyBezPohybu_Dny.Text & "")
		Else : Me.iFilter.Filter_NoMovementDay = False : Me.iFilter.Filter_NoMovementDay_DaysCount = 0 : End If

		'------------DNY------------------
		If Me.chkKartyBezPohybu_Dny.Checked Then : Me.iFilter.Filter_NoMovementDay = True
			' Repeats the block above with the same inputs, so the result is identical.
			Me.iFilter.Filter_NoMovementDay_DaysCount = Val(Me.txtKartyBezPohybu_Dny.Text & "")
		Else : Me.iFilter.Filter_NoMovementDay = False : Me.iFilter.Filter_NoMovementDay_DaysCount = 0 : End If


		'------------DATUM----------------
		If Me.chkKartyBezPohybu_Datum.Checked Then : Me.iFilter.Filter_NoMovementDate = True
			Me.iFilter.Filter_NoMovementDate_LastDate = CDate(Me.dtPosledniPohyb.Value)
		Else : Me.iFilter.Filter_NoMovementDate = False : Me.iFilter.Filter_NoMovementDate_LastDate = Now : End If

		'Nezásobené karty
		If Me.chkKartySeZustatkem.Checked Then
			If Me.optNenulovyStavView.Checked Then
				Me.iFilter.ViewNulled = Filtr.FilterBoolean.ShowTrue
			End If
			If Me.optNenulovyStavHide.Checked Then
				Me.iFilter.ViewNulled = Filtr.FilterBoolean.ShowFalse
			End If
		Else
			Me.iFilter.ViewNulled = Filtr.FilterBoolean.ShowAll
		End If

		'Archivované
		If Me.chkArchived.Checked Then
			If Me.optArchivedShow.Checked Then
				Me.iFilter.ViewArchived = Filtr.FilterBoolean.ShowTrue
			End If
			If Me.optArchivedHide.Checked Then
				Me.iFilter.ViewArchived = Filtr.FilterBoolean.ShowFalse
			End If
		Else
			Me.iFilter.ViewArchived = Filtr.FilterBoolean.ShowAll
		End If

		If Me.chkCode.Checked Then
			Me.iFilter.ViewCardsNum = True
			Me.iFilter.ViewCardsNum_From = Me.TxtCodeFrom.Text
			Me.iFilter.ViewCardsNum_To = Me.txtCodeTo.Text
		Else
			Me.iFilter.ViewCardsNum = False
		End If

		If Me.chkNakCena.Checked Then
			Me.iFilter.NakCena_OdDo_Zapnuto = True
			' The price bounds go through Core.NETCore.Database.cSysnum. The minimum and maximum
			' bounds below use Val instead.
			Me.iFilter.NakCena_Od = Core.NETCore.Database.cSysnum(Me.txtNakCenaOd.Text)
			Me.iFilter.NakCena_Do = Core.NETCore.Database.cSysnum(Me.txtNakCenaDo.Text)

		Else
			Me.iFilter.NakCena_OdDo_Zapnuto = False
		End If

		If Me.chkMinimum.Checked Then
			Me.iFilter.Minimum_OdDo_Zapnuto = True
			' Val parses with a period as the decimal separator regardless of culture, so "2,5"
			' yields 2.
			Me.iFilter.Minimum_Od = Val(Me.txtMinimumOd.Text)
			Me.iFilter.Minimum_Do = Val(Me.txtMinimumDo.Text)

		Else
			Me.iFilter.Minimum_OdDo_Zapnuto = False
			Me.iFilter.Minimum_Od = 0
			Me.iFilter.Minimum_Do = 0
		End If

		If Me.chkMaximum.Checked Then
			Me.iFilter.Maximum_OdDo_Zapnuto = True
			Me.iFilter.Maximum_Od = Val(Me.txtMaximumOd.Text)
			Me.iFilter.Maximum_Do = Val(Me.txtMaximumDo.Text)

		Else
			Me.iFilter.Maximum_OdDo_Zapnuto = False
			Me.iFilter.Maximum_Od = 0
			Me.iFilter.Maximum_Do = 0
		End If

		If Me.chkNakoupeneZbozi.Checked Then
			Me.iFilter.Nakoupene = True
			Me.iFilter.NakoupeneOd = CDate(Me.dtNakoupeneOd.Value)
			Me.iFilter.NakoupeneDo = CDate(Me.dtNakoupeneDo.Value)
		Else
			Me.iFilter.Nakoupene = False
			' With the option off, both dates are reset to Nothing rather than kept.
			Me.iFilter.NakoupeneOd = Nothing
			Me.iFilter.NakoupeneDo = Nothing
		End If

		If Me.chkNeprodaneZbozi.Checked Then
			Me.iFilter.Neprodane = True
			Me.iFilter.NeprodaneOd = CDate(Me.dtNeprodaneOd.Value)
			Me.iFilter.NeprodaneDo = CDate(Me.dtNeprodaneDo.Value)
		Else
			Me.iFilter.Neprodane = False
			Me.iFilter.NeprodaneOd = Nothing
			Me.iFilter.NeprodaneDo = Nothing
		End If


	End Sub

	Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
		' Saving happens before the dialog result is set, so the caller that reads OK already
		' finds the updated filter.
		Ulozit()
		Me.DialogResult = Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub
	''' <summary>
	''' Cancel skips Ulozit, so the filter object keeps its values from before the dialog was
	''' opened.
	''' </summary>
	Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
		Me.DialogResult = Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub


	Private Sub chkFilterEnabled_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkFilterEnabled.CheckedChanged
		SetTlacitka()
	End Sub

	''' <summary>
	''' Recomputes which controls are enabled from the current checkbox states. With the master box
	''' off, every option checkbox is disabled and unchecked. Each uncheck fires that checkbox's
	''' handler, which calls this method again; the nested calls find the master box still off and
	''' end in the same state.
	''' </summary>
	Private Sub SetTlacitka()
		If Me.chkFilterEnabled.Checked Then
			Me.chkZnacka.Enabled = True
			Me.chkDodavatel.Enabled = True
			Me.chkKartyBezPohybu_Dny.Enabled = True
			Me.chkKartyBezPohybu_Datum.Enabled = True
			Me.chkArchived.Enabled = True
			Me.chkCode.Enabled = True
			Me.chkNakCena.Enabled = True
			Me.chkKartySeZustatkem.Enabled = True
			Me.chkMinimum.Enabled = True
			Me.chkMaximum.Enabled = True
			Me.chkNakoupeneZbozi.Enabled = True
			Me.chkNeprodaneZbozi.Enabled = True
		Else
			Me.chkZnacka.Enabled = False
			Me.chkDodavatel.Enabled = False
			Me.chkKartyBezPohybu_Dny.Enabled = False
			Me.chkKartyBezPohybu_Datum.Enabled = False
			Me.chkArchived.Enabled = False
			Me.chkCode.Enabled = False
			Me.chkNakCena.Enabled = False
			Me.chkKartySeZustatkem.Enabled = False
			Me.chkMinimum.Enabled = False
			Me.chkMaximum.Enabled = False
			Me.chkZnacka.Checked = False
			Me.chkDodavatel.Checked = False
			Me.chkKartyBezPohybu_Dny.Checked = False
			Me.chkKartyBezPohybu_Datum.Checked = False
			Me.chkArchived.Checked = False
			Me.chkCode.Checked = False
			Me.chkNakCena.Checked = False
			Me.chkKartySeZustatkem.Checked = False
			Me.chkMinimum.Checked = False
			Me.chkMaximum.Checked = False
			Me.chkNakoupeneZbozi.Enabled = False
			Me.chkNeprodaneZbozi.Enabled = False
			Me.chkNakoupeneZbozi.Checked = False
			Me.chkNeprodaneZbozi.Checked = False
		End If
		' From here on, each input follows only its own checkbox. When the master box is off,
		' these checkboxes were just cleared, so all inputs end up disabled.
		If Not Me.chkZnacka.Checked Then
			Me.txtZnacka.Enabled = False
		Else
			Me.txtZnacka.Enabled = True
		End If
		If Not Me.chkDodavatel.Checked Then
			Me.txtDodavatel.Enabled = False
		Else
			Me.txtDodavatel.Enabled = True
		End If
		If Not Me.chkKartyBezPohybu_Dny.Checked Then
			Me.txtKartyBezPohybu_Dny.Enabled = False
		Else
			Me.txtKartyBezPohybu_Dny.Enabled = True
		End If
		If Not Me.chkKartyBezPohybu_Datum.Checked Then
			Me.dtPosledniPohyb.Enabled = False
		Else
			Me.dtPosledniPohyb.Enabled = True
		End If
		' Panel2 holds the archived show/hide option buttons, so disabling it disables the pair at
		' once.
		If Me.chkArchived.Checked Then
			Me.Panel2.Enabled = True
		Else
			Me.Panel2.Enabled = False
		End If
		' Panel1 holds the balance show/hide option buttons, handled the same way as Panel2.
		If Me.chkKartySeZustatkem.Checked Then
			Me.Panel1.Enabled = True
		Else
			Me.Panel1.Enabled = False
		End If

		If Me.chkCode.Checked Then
			Me.TxtCodeFrom.Enabled = True
			Me.txtCodeTo.Enabled = True
		Else
			Me.TxtCodeFrom.Enabled = False
			Me.txtCodeTo.Enabled = False
		End If

		If Me.chkNakCena.Checked Then
			Me.txtNakCenaDo.Enabled = True
			Me.txtNakCenaOd.Enabled = True
		Else
			Me.txtNakCenaDo.Enabled = False
			Me.txtNakCenaOd.Enabled = False
		End If

		If Me.chkMinimum.Checked Then
			Me.txtMinimumOd.Enabled = True
			Me.txtMinimumDo.Enabled = True
		Else
			Me.txtMinimumOd.Enabled = False
			Me.txtMinimumDo.Enabled = False
		End If

		If Me.chkMaximum.Checked Then
			Me.txtMaximumOd.Enabled = True
			Me.txtMaximumDo.Enabled = True
		Else
			Me.txtMaximumOd.Enabled = False
			Me.txtMaximumDo.Enabled = False
		End If

		If Me.chkNakoupeneZbozi.Checked Then
			Me.dtNakoupeneOd.Enabled = True
			Me.dtNakoupeneDo.Enabled = True
		Else
			Me.dtNakoupeneOd.Enabled = False
			Me.dtNakoupeneDo.Enabled = False
		End If

		If Me.chkNeprodaneZbozi.Checked Then
			Me.dtNeprodaneOd.Enabled = True
			Me.dtNeprodaneDo.Enabled = True
		Else
			Me.dtNeprodaneOd.Enabled = False
			Me.dtNeprodaneDo.Enabled = False
		End If

	End Sub

	Private Sub chkIgnoredPriceGeneration_CheckedChanged(sender As System.Object, e As System.EventArgs)
		SetTlacitka()
	End Sub

	Private Sub chkIndivSorting_CheckedChanged(sender As System.Object, e As System.EventArgs)
		SetTlacitka()
	End Sub


	''' <summary>
	''' Each checkbox handler only re-runs SetTlacitka, so toggling any option immediately enables
	''' or disables its inputs.
	''' </summary>
	Private Sub chkArchived_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkArchived.CheckedChanged
		SetTlacitka()
	End Sub

	Private Sub chkImages_CheckedChanged(sender As System.Object, e As System.EventArgs)
		SetTlacitka()
	End Sub

	Private Sub chkProducts_CheckedChanged(sender As System.Object, e As System.EventArgs)
		SetTlacitka()
	End Sub


	Private Sub chkCode_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkCode.CheckedChanged
		SetTlacitka()
	End Sub

	Private Sub chkMarze_CheckedChanged(sender As System.Object, e As System.EventArgs)
		SetTlacitka()
	End Sub


	Private Sub chkNakCena_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkNakCena.CheckedChanged
		SetTlacitka()
	End Sub

	Private Sub chkMOC_CheckedChanged(sender As System.Object, e As System.EventArgs)
		SetTlacitka()
	End Sub

	Private Sub chkKartySeZustatkem_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkKartySeZustatkem.CheckedChanged
		SetTlacitka()
	End Sub

	Private Sub chkJenVybranyRegionalniCenik_CheckedChanged(sender As System.Object, e As System.EventArgs)
		SetTlacitka()
	End Sub

	Private Sub chkZnacka_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkZnacka.CheckedChanged
		SetTlacitka()
	End Sub

	Private Sub chkDodavatel_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkDodavatel.CheckedChanged
		SetTlacitka()
	End Sub

	Private Sub chkKartyBezPohybu_Dny_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkKartyBezPohybu_Dny.CheckedChanged
		SetTlacitka()
	End Sub

	Private Sub chkKartyBezPohybu_Datum_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkKartyBezPohybu_Datum.CheckedChanged
		SetTlacitka()
	End Sub

	Private Sub chkMinimum_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkMinimum.CheckedChanged
		SetTlacitka()
	End Sub

	Private Sub chkMaximum_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkMaximum.CheckedChanged
		SetTlacitka()
	End Sub

	''' <summary>
	''' The unsold goods checkbox drives both date pickers dtNeprodaneOd and dtNeprodaneDo through
	''' SetTlacitka.
	''' </summary>
	Private Sub chkNeprodaneZbozi_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkNeprodaneZbozi.CheckedChanged
		SetTlacitka()
	End Sub

	''' <summary>
	''' The purchased goods checkbox drives dtNakoupeneOd and dtNakoupeneDo the same way.
	''' </summary>
	Private Sub chkNakoupeneZbozi_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkNakoupeneZbozi.CheckedChanged
		SetTlacitka()
	End Sub

End Class
