' A dialog for editing one service line of an issued document, held as the DOKLADY_Polozky row
' with ID iID. The constructor stores the identifiers, loads the row through Nacist and then
' enables or disables editing from the read-only flag; a supervisor can unlock the form. Closing
' with OK first validates, then Ulozit updates the row and CtlCeny1 saves the prices, and any
' failure cancels the close. In add mode, closing any other way deletes the row, so a row with iID
' exists even for a new item. Changes to the chosen service reload the price control's defaults,
' but only once Loaded is set.
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports InterfaceDefinition
Imports Core.NETCore.Doklady.Vydane
Imports Ixleza.Controls

Namespace Forms.Vydejky
Public Class Add_Polozka_Sluzba
#Region "Variables"
	Private iReadOnly As Boolean = False
	Private iReadOnlyMsg As String = ""
	''' <summary>
	''' True while the item is new, so that cancelling deletes its row. The Předkontace and Členění
	''' DPH buttons clear it after saving.
	''' </summary>
	Private AddNewMode As Boolean = False
	''' <summary>
	''' Stays False during construction, so service-change events raised while Nacist fills the
	''' picker are ignored.
	''' </summary>
	Private Loaded As Boolean = False
	Private iIDVydejka As Integer = -1
	Private iID As Integer = -1
	''' <summary>
	''' Passed to CtlCeny1.Nacist, then replaced by the row's Kurz column.
	''' </summary>
	Private iKurz As Double = 1
	Private iIDMenaCizi As Integer = -1
	Private iIDMena As Integer = -1
	Private iIDKontakt As Integer = -1
	''' <summary>
	''' Set only after both the UPDATE and the price save succeed. The Closing handler reads it to
	''' decide whether the form may close.
	''' </summary>
	Private iUlozeno As Boolean = False
#End Region

#Region "Constructors"
	Public Sub New(ByVal ID As Integer, ByVal IDVydejka As Integer, ByVal IDMena As Integer, ByVal IDKontakt As Integer, _
								 ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String, ByVal InterniVydejka As Boolean, _
								 ByVal IDMenaCizi As Integer, ByVal Kurz As Double)

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call
        NETCore.SystemResources.ResourceManager.RegisterForm(Me)

		iID = ID
		iIDVydejka = IDVydejka
		iKurz = Kurz
		iIDMena = IDMena
		iIDMenaCizi = IDMenaCizi
		iIDKontakt = IDKontakt
		Me.AddNewMode = AddNewMode
		iReadOnly = isReadOnly
		iReadOnlyMsg = isReadOnlyMsg
		' The partner is set before Nacist assigns IDSluzba.
		Synaptic_Vydej_Sluzba1.IDPartner = iIDKontakt

		' Loaded becomes True in Nacist's Finally block, so events raised inside Nacist are
		' skipped.
		Nacist()
    If iReadOnly Then
			' Only supervisors get the unlock button. Pressing it raises OnUlock, which re-enables
			' the same controls as the Else branch.
			If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
				InfoLabel1.UnlockButton = True
			End If
			InfoLabel1.InfoType = InfoLabel.InfoLabelType.ReadOnly
			InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
			CtlCeny1.Enabled = False
			chkMinusem.Enabled = False
			BtnOK.Enabled = False
			BtnRetry.Enabled = False
			BtnPredkontace.Enabled = False
			BtnCleneniDPH.Enabled = False
		Else
			CtlCeny1.Enabled = True
			chkMinusem.Enabled = True
			InfoLabel1.ResetInfoText()
			BtnOK.Enabled = True
			BtnRetry.Enabled = True
			BtnPredkontace.Enabled = True
			BtnCleneniDPH.Enabled = True
		End If
		Loaded = True
	End Sub
#End Region

	''' <summary>
	''' Mirrors the editable branch of the constructor, so the two lists of controls must stay in
	''' step.
	''' </summary>
	Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
		CtlCeny1.Enabled = True
		chkMinusem.Enabled = True
		InfoLabel1.ResetInfoText()
		BtnOK.Enabled = True
		BtnRetry.Enabled = True
		BtnPredkontace.Enabled = True
		BtnCleneniDPH.Enabled = True
	End Sub

	Private Sub Nacist()

		Dim cmd As New SqlCommand
		Dim dr As SqlDataReader
		Try
			cmd.CommandText = "SELECT * from DOKLADY_Polozky where ID=" & iID
			cmd.Connection = NETCore.Database.Connection
			dr = cmd.ExecuteReader

			' If no row matches, the fields keep their defaults and CtlCeny1 is not loaded.
			If dr.Read Then
				Synaptic_Vydej_Sluzba1.IDSluzba = Val(dr("ID_Produkt") & "")

				' A stored quantity of -2 checks chkMinusem, while 0 or 2 leaves it cleared.
				' Ulozit passes the checkbox back to CtlCeny1.Ulozit.
				If NETCore.Database.cSysnum(dr("Mnozstvi_Vydej") & "") < 0 Then

					chkMinusem.Checked = True
				Else

					chkMinusem.Checked = False
				End If

				CtlCeny1.Nacist(iID, True, iIDMena, iIDMenaCizi, iKurz, AddNewMode, Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDKontakt, Synaptic_Vydej_Sluzba1.IDSluzba, NETCore.Doklady.Vydane.Enums.TypPolozky.Sluzba)
				' This runs after CtlCeny1.Nacist, so the price control received the constructor's
				' rate rather than the stored one.
				iKurz = NETCore.Database.cSysnum(dr("Kurz") & "")
				TxtPoznamka.Text = Trim(dr("Poznamka") & "")
			End If


			' A new item starts with quantity 1, and the service picker is asked to refine its
			' selection.
			If AddNewMode Then
				CtlCeny1.nmeMnozstvi.Value = 1
				Synaptic_Vydej_Sluzba1.Upresnit()
			End If

		Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs even when ExecuteReader threw. Loaded is also forced True here, so events are
            ' live after a failed load.
            NETCore.Database.Close(dr, cmd)
			Loaded = True
		End Try
	End Sub

	Private Sub Ulozit()
		Dim cmd As New SqlCommand

		cmd.Connection = NETCore.Database.Connection
		' Cleared first, so any exception below leaves the item reported as unsaved.
		iUlozeno = False
		Try
            ' Type, movement kind, stock flags and rounding are written as fixed values. Only the
            ' note is passed as a parameter.
            cmd.CommandText = "UPDATE		DOKLADY_Polozky SET				" & _
                            "ID_Prijemka=" & iIDVydejka & ", 					" & _
                            "ID_Typ=" & 2 & ", 					" & _
                            "ID_DruhPohybu=" & 2 & ", 					" & _
                            "PrijmoutNaSklad=" & 0 & ", 					" & _
                            "PrijmutoNaSklad=" & 0 & ", 					" & _
                            "Poznamka= @Poznamka, 					" & _
                            "Je_Zaokrouhleni=" & 0 & " WHERE		ID=" & iID
            ' The note is cut to its first 80 characters.
            cmd.Parameters.AddWithValue("@Poznamka", Strings.Left(TxtPoznamka.Text, 80))
            cmd.ExecuteNonQuery()
			' Prices are saved only after the UPDATE above succeeded.
			CtlCeny1.Ulozit(iID, chkMinusem.Checked, 0)
			iUlozeno = True

		Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
		Finally
			NETCore.Database.Close(cmd)
		End Try
	End Sub

	Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
		' OK and Retry only set the result. Validation and saving happen in the Closing handler.
		Me.DialogResult = Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub

	Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
		Me.DialogResult = Windows.Forms.DialogResult.OK
		Me.Close()
	End Sub

	Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
		Me.DialogResult = Windows.Forms.DialogResult.Cancel
		Me.Close()
	End Sub

	''' <summary>
	''' Checks run in order and the first failure wins. A zero CenaMO shows its message without
	''' moving focus.
	''' </summary>
	Private Function ValidateForm() As Boolean
		If Synaptic_Vydej_Sluzba1.IDSluzba = -1 Then
			Ixleza.Controls.UI.MsgboxTranslated(1047, MsgBoxStyle.Information)
			Synaptic_Vydej_Sluzba1.TxtKodZbozi.Focus()
			Return False
		ElseIf CtlCeny1.Mnozstvi = 0 Then
			Ixleza.Controls.UI.MsgboxTranslated(1048, MsgBoxStyle.Information)
			CtlCeny1.nmeMnozstvi.Focus()
			Return False
		ElseIf CtlCeny1.CenaMO = 0 Then
			Ixleza.Controls.UI.MsgboxTranslated(1049, MsgBoxStyle.Information)
			Return False
		End If
		Return True
	End Function

	Private Sub DeleteOnCancelNew()
		NETCore.Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")
	End Sub

	''' <summary>
	''' Handles every close, whether it comes from the buttons or from the window frame.
	''' </summary>
	Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
		If Me.DialogResult = Windows.Forms.DialogResult.OK Then
			If ValidateForm() Then
				Ulozit()
				' A failed save keeps the dialog open so the user can retry or cancel.
				If Not iUlozeno Then e.Cancel = True
			Else
				e.Cancel = True
			End If

		Else
			' Cancelling a new item deletes the row that was created for it, while an existing row
			' is left untouched.
			If AddNewMode Then
				DeleteOnCancelNew()
			End If
		End If

	End Sub

	Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		Try
			' A focus failure is ignored, because activation must not raise errors.
			Synaptic_Vydej_Sluzba1.TxtKodZbozi.Focus()
		Catch

		End Try
	End Sub

	Private Sub Synaptic_Vydej_Sluzba1_event_OnCenaChange(ByVal NovaCena As InterfaceDefinition.RALMETEC.CatalogItemPrice) Handles Synaptic_Vydej_Sluzba1.event_OnCenaChange
		Try
			' Catalog prices arriving during loading are dropped, so the stored prices survive.
			If Loaded = False Then Return
			' The unit and VAT rate of the new service are reloaded first. The catalog price and
			' total discount then overwrite the defaults.
			CtlCeny1.Nacist(Produkty.Sluzba.MernaJednotka_Zakladni(Synaptic_Vydej_Sluzba1.IDSluzba), _
											Produkty.Skupina.DPHSazba(Synaptic_Vydej_Sluzba1.IDSluzba, iIDKontakt).IDSazba, _
											Produkty.Skupina.DPHSazba(Synaptic_Vydej_Sluzba1.IDSluzba, iIDKontakt).Sazba, _
											Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDKontakt, Synaptic_Vydej_Sluzba1.IDSluzba, NETCore.Doklady.Vydane.Enums.TypPolozky.Sluzba)

			CtlCeny1.CenaMO = NovaCena.CenaPultova
			CtlCeny1.DiscountPercent = NovaCena.RabatCelkem
			CtlCeny1.nmeMnozstvi.Focus()
		Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
		End Try
	End Sub

#Region "Předkontace"
	Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
		' The accounting editor needs a saved row, so a new item is saved after confirmation.
		' Answering No aborts the click.
		If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(844, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
				Ulozit()
				AddNewMode = False
			Else
				Exit Sub
			End If
		End If
		NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
	End Sub
#End Region

#Region "Členění DPH"
	Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click
		' Same save-before-edit rule as Předkontace, confirmed with its own message.
		If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(845, MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
				Ulozit()
				AddNewMode = False
			Else
				Exit Sub
			End If
		End If
		NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
	End Sub
#End Region

	''' <summary>
	''' Reloads the unit and VAT defaults for the new service without touching the price, which
	''' arrives through event_OnCenaChange.
	''' </summary>
	Private Sub Synaptic_Vydej_Sluzba1_OnKartaChange(ByVal cSluzbaID As Integer) Handles Synaptic_Vydej_Sluzba1.OnKartaChange
		If Loaded = False Then Return
		CtlCeny1.Nacist(Produkty.Sluzba.MernaJednotka_Zakladni(Synaptic_Vydej_Sluzba1.IDSluzba), _
																		Produkty.Skupina.DPHSazba(Synaptic_Vydej_Sluzba1.IDSluzba, iIDKontakt).IDSazba, _
																		Produkty.Skupina.DPHSazba(Synaptic_Vydej_Sluzba1.IDSluzba, iIDKontakt).Sazba, _
																		Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDKontakt, Synaptic_Vydej_Sluzba1.IDSluzba, NETCore.Doklady.Vydane.Enums.TypPolozky.Sluzba)
	End Sub
End Class
End Namespace
