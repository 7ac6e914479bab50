' Keeps the screen of an advance document in step with its data. Editing any foreign-currency
' amount re-derives the rounding and total fields in both currencies using iKurz. The payments and
' journal buttons open outside views keyed by iID, and changing the rate in a dialog reloads the
' form through nacist. The CtlLevelLock1 handlers decide which lock or unlock requests go ahead,
' based on the user's access rights. They also switch the header inputs between editable and
' read-only when lock states are loaded.
Imports Ixleza
Imports Ixleza.Controls
Imports Ixleza.Prijem.Frm

Imports Core.NETCore.Doklady.Prijate.Enums
Imports Core.NETCore.Products.Enums
Imports Core.NETCore.Doklady.Enums
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.Users
Imports Core.NETCore.Validation
Imports Core.NETCore.Proforma
Imports Core.Enums
Imports Core.Msg

Imports Core.DB
Imports Core.NETCore.Answers
Imports Core.NETCore.Products
Imports Core.Common
Imports Core.NETCore.Doklady.Pohyby.Services

Imports Core.NETCore.Doklady

Imports Core.NETCore
Imports Core.NETCore.Doklady.Smlouvy
Imports Core.NETCore.Doklady.Smlouvy_Platby

Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinGrid

Imports Core.NETCore.Doklady.Prijate.Services
Imports Core.NETCore.Doklady.Prijate.Validations
Imports Core.NETCore.Doklady.Prijate.Factories
Imports Core.NETCore.Doklady.Prijate.BaseClass
Imports Core.NETCore.Accounting
Imports Core.NETCore.Accounting.Enums

Partial Public Class Doklad_Zaloha
    Inherits Ixleza.Controls.IForm

#Region "Vypocty"

  ''' <summary>
  ''' Runs on a change to any of the four foreign-currency fields, including the net and VAT fields,
  ''' even though only the gross and rounding values feed the totals.
  ''' </summary>
  Private Sub Prepocet(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                       nm_Zaokrouhleni_Cizi.ValueChanged, _
                       nm_BezDPH_Cizi.ValueChanged, _
                       nm_DPH_Cizi.ValueChanged, _
                       nm_sDPH_Cizi.ValueChanged

    ' If any assignment throws, the exception is swallowed and the fields after it keep their
    ' previous values.
    Try
      nm_Zaokrouhleni.Value = nm_Zaokrouhleni_Cizi.Value * iKurz
      ' For example, nm_sDPH_Cizi 100 and nm_Zaokrouhleni_Cizi 0.4 give a foreign total of 100.4.
      nm_Celkem_Cizi.Value = nm_sDPH_Cizi.Value + nm_Zaokrouhleni_Cizi.Value
      ' This must run after the foreign total is set, because it reads that field. With iKurz 25,
      ' a foreign total of 100.4 gives 2510.
      nm_Celkem.Value = nm_Celkem_Cizi.Value * iKurz
    Catch

    End Try
  End Sub

#End Region

#Region "Menu Uhrady + Likvidace"

  Private Sub BtnUhrady_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnUhrady.Click
    ' Opens the payments view for the document identified by iID.
    Core.Uhrady.Uhrada.UHRADY_Show(iID)
  End Sub

  Private Sub BtnDenikDokladu_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    Core.NETCore.Accounting.UI.ViewLikvidace(iID, TypVazbyDeniku.DoklZaloha, True)
  End Sub

  Private Sub BtnDenikDokladu_Click_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnDenikDokladu.Click
    ' Opens the journal view linked to this document as an advance-type record.
    Core.NETCore.Accounting.UI.ViewLikvidace(iID, TypVazbyDeniku.DoklZaloha, True)
  End Sub

#End Region

  Private Sub ChkDanovyDokladNaZalohu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Set_Tlacitka()
  End Sub

#Region "BtnZmenitKurz"
  Private Sub BtnZmenitKurz_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnZmenitKurz.Click
    ' The dialog is bound to this document's iID and shows its items in advance mode.
    Dim frm As New Tools_ZmenaKurzu(iID, TypZobrazeniPolozek.Zalohy)
    If frm.ShowDialog = DialogResult.OK Then
      ' Reloads the form only when the dialog returns OK, so the amounts shown match the new rate.
      nacist()
    End If
  End Sub
#End Region


#Region "Kontrola zamku"

#Region "Zamknout / Odemknout"
  ''' <summary>
  ''' Fires for each lock level when lock states are loaded. Only the header level changes the UI,
  ''' and every other level is accepted with no effect.
  ''' </summary>
  Private Sub CtlLevelLock1_OnLoadLockStates(ByVal Level As LevelLock.LevelLockLevels, ByVal Locked As Boolean) Handles CtlLevelLock1.OnLoadLockStates
    Select Case Level
      Case LevelLock.LevelLockLevels.Zahlavi
        If (Locked) Then
          DT_Vystaveni.ReadOnly = True
          DT_Splatnost.ReadOnly = True
          TxtCisloDokladu.ReadOnly = True
          TxtVarSymbol.ReadOnly = True
          CboFormaUhrady.ReadOnly = True
          CboKonstSymbol.ReadOnly = True
          CboMesic.ReadOnly = True
          nm_Rok.ReadOnly = True
          CboFormaUhrady.ReadOnly = True
          CboVyrizuje.ReadOnly = True
          TxtSpecSymbol.ReadOnly = True
          TxtPoznamka.ReadOnly = True
          ' The type combo is disabled rather than made read-only, unlike the other header inputs.
          CboTypZalohy.Enabled = False
        Else
          DT_Vystaveni.ReadOnly = False
          DT_Splatnost.ReadOnly = False
          TxtCisloDokladu.ReadOnly = False
          TxtVarSymbol.ReadOnly = False
          CboFormaUhrady.ReadOnly = False
          CboKonstSymbol.ReadOnly = False
          CboMesic.ReadOnly = False
          nm_Rok.ReadOnly = False
          CboFormaUhrady.ReadOnly = False
          CboVyrizuje.ReadOnly = False
          TxtSpecSymbol.ReadOnly = False
          TxtPoznamka.ReadOnly = False
          CboTypZalohy.Enabled = True
        End If

      Case LevelLock.LevelLockLevels.Polozky
      Case LevelLock.LevelLockLevels.Dodavatel
      Case LevelLock.LevelLockLevels.PPH
      Case LevelLock.LevelLockLevels.CisloDokladu
      Case LevelLock.LevelLockLevels.FormaUhrady
      Case LevelLock.LevelLockLevels.Uhrada
      Case LevelLock.LevelLockLevels.Info
    End Select

  End Sub

#Region "Zamknuti dokladu"
  ''' <summary>
  ''' Each lock level is checked against its own access-right number. Cancel is set only when that
  ''' check fails and is otherwise left as the caller passed it.
  ''' </summary>
  Private Sub CtlLevelLock1_OnLock(ByVal Level As LevelLock.LevelLockLevels, ByRef Cancel As Boolean) Handles CtlLevelLock1.OnLock
    If (Level = LevelLock.LevelLockLevels.Zahlavi) Then
      If (Not AccessRightManager.OveritOpravneni(237) = True) Then
        Cancel = True
      End If
    ElseIf (Level = LevelLock.LevelLockLevels.Polozky) Then
      If (Not AccessRightManager.OveritOpravneni(238) = True) Then
        Cancel = True
      End If
    ElseIf (Level = LevelLock.LevelLockLevels.Dodavatel) Then
      If (Not AccessRightManager.OveritOpravneni(240) = True) Then
        Cancel = True
      End If
    ElseIf (Level = LevelLock.LevelLockLevels.PPH) Then
      If (Not AccessRightManager.OveritOpravneni(241) = True) Then
        Cancel = True
      End If
    ElseIf (Level = LevelLock.LevelLockLevels.CisloDokladu) Then
      If (Not AccessRightManager.OveritOpravneni(242) = True) Then
        Cancel = True
      End If
    ElseIf (Level = LevelLock.LevelLockLevels.FormaUhrady) Then
      If (Not AccessRightManager.OveritOpravneni(243) = True) Then
        Cancel = True
      End If
    ElseIf (Level = LevelLock.LevelLockLevels.Uhrada) Then
      If (Not AccessRightManager.OveritOpravneni(244) = True) Then
        Cancel = True
      End If
    ElseIf (Level = LevelLock.LevelLockLevels.Info) Then
      ' The info level uses the right number -1.
      If (Not AccessRightManager.OveritOpravneni(-1) = True) Then
        Cancel = True
      End If
    End If
  End Sub
#End Region

#Region "Odemknuti dokladu"
  ''' <summary>
  ''' Unlocking checks a single access right, whatever the level.
  ''' </summary>
  Private Sub CtlLevelLock1_OnUnlock(ByVal Level As LevelLock.LevelLockLevels, ByRef Cancel As Boolean) Handles CtlLevelLock1.OnUnlock
    If (Not AccessRightManager.OveritOpravneni(206) = True) Then
      Cancel = True
    End If
  End Sub
#End Region

#End Region


#End Region

End Class
