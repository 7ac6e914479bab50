' Edits the order settings of a partner and its branches: the order mode (standard, individual or
' profile), the chosen profile, five order-type flags, and five embedded configuration controls.
' The constructor fills the branch list, marks branches whose mode is not standard, and then loads
' the settings for the partner ID it was given. LoadConfiguration copies the stored values into
' the controls, and SetTlacitka then derives which controls are enabled and which tabs are
' visible. Picking another branch first saves the current ID through the save handler, then
' switches iIDPartner and reloads. The Loaded flag keeps the programmatic loading from firing
' saves or defaults.
Imports System.Data.SqlClient
Imports Core.Shared
Imports Core.Ares
Imports Core.Shared.UI
Imports Ixleza.Controls.UI
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core.Shared.Objednavky
Imports Core.NETCore
Imports Core.NETCore.Partneri
Imports Ixleza.Controls


Public Class frmNastaveniObjednavek
    ''' <summary>
    ''' Partner or branch ID that every load and save is keyed on; it changes when another branch is
    ''' picked in cboProvozovna.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Stays false during construction and inside LoadConfiguration, so that handlers fired by
    ''' filling the controls neither save (cboProvozovna_ValueChanged) nor force chkBezne on
    ''' (OptCustom_CheckedChanged).
    ''' </summary>
    Private Loaded As Boolean = False

    Public Sub New(ByVal IDPartner As Integer)
        InitializeComponent()

        iIDPartner = IDPartner
        Me.ICaptionEditForm1.Description = Partner.Nazev(IDPartner)

        Core.NETCore.Partneri.UI.FillListOfProvozovny(cboProvozovna, Partner.IDSidla(IDPartner), IDPartner, False)

        If cboProvozovna.Items.Count > 0 Then
            ' The first item is relabelled before the labels are copied into Tag, so the new label
            ' is also the base that LoadBranchList builds on.
            cboProvozovna.Items.Item(0).DisplayText = "Sídlo firmy"
        End If

        For Each itm As Infragistics.Win.ValueListItem In cboProvozovna.Items
            ' Tag keeps the plain label so LoadBranchList can rebuild the text each time without
            ' stacking suffixes, e.g. "X" becomes "X - (aktivní konfigurace)" and returns to "X"
            ' from Tag, not from the current text.
            itm.Tag = itm.DisplayText
        Next

        LoadBranchList()

        LoadConfiguration()
    End Sub

    Private Sub LoadBranchList()
        For Each itm As Infragistics.Win.ValueListItem In cboProvozovna.Items
            ' Both Individual and Profile count as an active configuration and get the green icon;
            ' only Standard shows the plain document icon.
            If Partner.CustomOrderOption(itm.DataValue) <> Partner.CustomOrderTypes.Standard Then
                itm.DisplayText = itm.Tag & " - (aktivní konfigurace)"
                itm.Appearance.Image = My.Resources.process_green_16
            Else
                itm.DisplayText = itm.Tag
                itm.Appearance.Image = My.Resources.Document_16
            End If
        Next
    End Sub

    Private Sub LoadConfiguration()
        ' Reset here as well because this method also runs after a branch switch, when Loaded is
        ' already true.
        Loaded = False
        Try
            'Načtení nastavení objednávek
            Select Case Partner.CustomOrderOption(iIDPartner)
                Case Partner.CustomOrderTypes.Standard
                    Me.OprStandard.Checked = True
                Case Partner.CustomOrderTypes.Individual
                    Me.OptCustom.Checked = True
                Case Partner.CustomOrderTypes.Profile
                    Me.optProfile.Checked = True
            End Select

            ' The stored profile ID is passed in together with the combo to fill, so the partner's
            ' saved profile is restored on load.
            Core.NETCore.Partneri.UI.FillListOfOrderProfiles(cboProfil, Partner.CustomOrderProfileID(iIDPartner))
            Me.chkBezne.Checked = Partner.CustomOrder_BasicAllow(iIDPartner)
            Me.chkIntradenni.Checked = Partner.CustomOrder_IntradayAllow(iIDPartner)
            Me.chkSkladove.Checked = Partner.CustomOrder_StockAllow(iIDPartner)
            Me.chkSkladoveVyrobce.Checked = Partner.CustomOrder_StockProducentAllow(iIDPartner)
            Me.chkOsobni.Checked = Partner.CustomOrder_PersonalFastAllow(iIDPartner)

            CtlOrderConfigStandard1.LoadConfiguration(iIDPartner)
            CtlOrderConfigIntraday1.LoadConfiguration(iIDPartner)
            CtlOrderConfigStock1.LoadConfiguration(iIDPartner)
            CtlOrderConfigStockProducent1.LoadConfiguration(iIDPartner)
            CtlOrderConfigPersonalFast1.LoadConfiguration(iIDPartner)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs even when loading throws, so the enabled states and tabs still match the radios
            ' and Loaded is restored for later user changes.
            SetTlacitka()
            Loaded = True
        End Try
    End Sub

    ''' <summary>
    ''' Also called directly from cboProvozovna_ValueChanged, where it must run while iIDPartner
    ''' still holds the branch being left. If no radio is checked, the stored mode is left
    ''' unchanged.
    ''' </summary>
    Private Sub frmSlucovaniSkladu_OnSaveForm() Handles Me.OnSaveForm
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try

            'Ukládání nastavení objednávek
            If OprStandard.Checked = True Then
                Partner.CustomOrderOption(iIDPartner) = Partner.CustomOrderTypes.Standard
            ElseIf OptCustom.Checked = True Then
                Partner.CustomOrderOption(iIDPartner) = Partner.CustomOrderTypes.Individual
            ElseIf optProfile.Checked = True Then
                Partner.CustomOrderOption(iIDPartner) = Partner.CustomOrderTypes.Profile
            End If
            ' The profile ID is written whatever mode is chosen, so a profile picked earlier is
            ' kept even while the mode is Standard or Individual.
            Partner.CustomOrderProfileID(iIDPartner) = cboProfil.SelectedItem.DataValue
            Partner.CustomOrder_BasicAllow(iIDPartner) = chkBezne.Checked
            Partner.CustomOrder_IntradayAllow(iIDPartner) = chkIntradenni.Checked
            Partner.CustomOrder_StockAllow(iIDPartner) = chkSkladove.Checked
            Partner.CustomOrder_StockProducentAllow(iIDPartner) = chkSkladoveVyrobce.Checked
            Partner.CustomOrder_PersonalFastAllow(iIDPartner) = chkOsobni.Checked

            ' Each control saves the configuration it loaded in LoadConfiguration, so the save
            ' order here follows the load order.
            CtlOrderConfigStandard1.SaveOrderConfigForm()
            CtlOrderConfigIntraday1.SaveOrderConfigForm()
            CtlOrderConfigStock1.SaveOrderConfigForm()
            CtlOrderConfigStockProducent1.SaveOrderConfigForm()
            CtlOrderConfigPersonalFast1.SaveOrderConfigForm()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub OprStandard_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OprStandard.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Works in two stages: the mode sets which inputs are enabled, then the mode and flags set the
    ''' tabs. Example: Individual with only chkSkladove checked shows just the "Skladove" tab;
    ''' Standard or Profile shows only "Infotab".
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.OptCustom.Checked = True Then
            cboProfil.Enabled = False
            Me.chkBezne.Enabled = True
            Me.chkIntradenni.Enabled = True
            Me.chkSkladove.Enabled = True
            Me.chkSkladoveVyrobce.Enabled = True
            Me.chkOsobni.Enabled = True
        ElseIf Me.optProfile.Checked = True Then
            cboProfil.Enabled = True
            Me.chkBezne.Enabled = False
            Me.chkIntradenni.Enabled = False
            Me.chkSkladove.Enabled = False
            Me.chkSkladoveVyrobce.Enabled = False
            Me.chkOsobni.Enabled = False
        Else
            cboProfil.Enabled = False
            Me.chkBezne.Enabled = False
            Me.chkIntradenni.Enabled = False
            Me.chkSkladove.Enabled = False
            Me.chkSkladoveVyrobce.Enabled = False
            Me.chkOsobni.Enabled = False
        End If

        If Me.OptCustom.Checked = True Then
            tbDefault.Tabs("Bezne").Visible = chkBezne.Checked
            tbDefault.Tabs("Skladove").Visible = chkSkladove.Checked
            tbDefault.Tabs("Intradenni").Visible = chkIntradenni.Checked
            tbDefault.Tabs("SkladoveVyrobce").Visible = chkSkladoveVyrobce.Checked
            tbDefault.Tabs("Osobni").Visible = chkOsobni.Checked


            ' With Individual chosen but no order type allowed, the info tab is shown so the tab
            ' control is not left without a visible tab.
            If chkBezne.Checked = False And chkSkladove.Checked = False And chkIntradenni.Checked = False And chkSkladoveVyrobce.Checked = False And chkOsobni.Checked = False Then
                tbDefault.Tabs("Infotab").Visible = True
            Else
                tbDefault.Tabs("Infotab").Visible = False
            End If

        Else
            tbDefault.Tabs("Bezne").Visible = False
            tbDefault.Tabs("Skladove").Visible = False
            tbDefault.Tabs("Intradenni").Visible = False
            tbDefault.Tabs("SkladoveVyrobce").Visible = False
            tbDefault.Tabs("Osobni").Visible = False
            tbDefault.Tabs("Infotab").Visible = True
        End If
    End Sub

    Private Sub OptCustom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptCustom.CheckedChanged
        ' Only a user switch to Individual turns on the basic order type as a default; during
        ' loading the stored flags are kept.
        If Loaded AndAlso Me.OptCustom.Checked = True Then Me.chkBezne.Checked = True
        Call SetTlacitka()
    End Sub

    Private Sub chkBezne_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBezne.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkSkladove_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSkladove.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkIntradenni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkIntradenni.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub grd_OnSelectionChange()
        SetTlacitka()
    End Sub

    Private Sub chkSkladoveVyrobce_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSkladoveVyrobce.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkSkladoveOsobni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOsobni.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub IButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IButton1.Click
        ' Builds the configuration for the current iIDPartner and shows its CustomOrder value as
        ' text in a message box.
        Dim Config As New CustomOrderConfiguration(iIDPartner)

        Ixleza.Controls.UI.MsgboxTranslated(Config.CustomOrder.ToString, MsgBoxStyle.OkOnly, Nothing, "")
    End Sub

    Private Sub cboProvozovna_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProvozovna.ValueChanged
        ' Ignores the ValueChanged events raised while the list is filled in the constructor and
        ' while settings are loaded.
        If Loaded = False Then Exit Sub
        frmSlucovaniSkladu_OnSaveForm()

        ' The new ID is taken only after the save above, which still used the old ID.
        iIDPartner = cboProvozovna.SelectedItem.DataValue()

        ' Relabels the branches because the save just made may have changed which of them are
        ' marked active.
        LoadBranchList()

        LoadConfiguration()
    End Sub

    Private Sub optProfile_CheckedChanged(sender As Object, e As EventArgs) Handles optProfile.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub cboProfil_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboProfil.EditorButtonClick
        'Otevření editoru profilů
        If e.Button.Key = "Profily" Then

            Dim Form As New frmOrderConfigProfiles
            Form.ShowDialog()
            ' The dialog form is disposed explicitly because ShowDialog does not dispose it on
            ' close.
            Form.Dispose()

            'Znovu nastavime hodnotu profilu, protože z důvodu, že hodnota mohla být smazaná

            Dim iID As Integer
            ' The previous selection is read before the combo is refilled and then passed back in,
            ' so the same profile is selected again if it still exists.
            iID = cboProfil.SelectedItem.DataValue
            Core.NETCore.Partneri.UI.FillListOfOrderProfiles(cboProfil, iID)
        End If
    End Sub
End Class
