' Shows one document in a form and decides whether it may be edited. The constructor loads the
' record with Nacist and then checks its state in a fixed order: cancelled, printed, emailed, or
' in a locked period. The result is shown in InfoLabel1 and sets IsReadOnly. SetControls then
' copies that flag onto every editing control. The unlock event clears the banner and runs
' SetControls again, so SetControls must follow every change to IsReadOnly.
Imports IxleZa.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Core

Partial Public Class Doklad_Dobropis
    Inherits Ixleza.Controls.IForm

    Public Sub New(ByVal ID As Integer, Optional AddNewMode As Boolean = False)

        'Tohle volání se sem musí vždy dát
        InitializeComponent()
        ' Adds a plain main-bar entry with key "DocNumber" and empty text, tied to the "pmTools"
        ' menu instead of its own drop-down.
        Dim CustomMenu As New Ixleza.Controls.IFormMainBarCustomMenu
        CustomMenu.IsDropDown = False
        CustomMenu.Key = "DocNumber"
        CustomMenu.DropDownMenuKey = "pmTools"
        CustomMenu.Text = ""
        IFormMainBar1.CustomMenus.Add(CustomMenu)
        'Tohle taky
        iID = ID
        ' The Me qualifier is needed because the parameter has the same name as the property.
        Me.AddNewMode = AddNewMode

        Try
            ' If loading or any state check throws, the handler below skips the branches and
            ' SetControls, so the controls keep their designer state.
            Me.Nacist()

            ' Only the first matching branch runs. A printed document in a locked period therefore
            ' shows the printed warning, not the locked-period one.
            If NETCore.Doklady.Vydane.Doklad.StornoDocumentSimple(iID) Then
                InfoLabel1.InfoType = InfoLabel.InfoLabelType.Danger
                InfoLabel1.SetInfoText(Translator.LocalizedString(1093), Me.Height)
                InfoLabel1.InfoKey = "Storno_Detail"
                IsReadOnly = True
                ' For cancelled documents, only supervisors get the unlock button.
                If CurrentConnection.mdCurrent.User.IsSupervisor Then InfoLabel1.UnlockButton = True
            ElseIf NETCore.Doklady.Vydane.Doklad.Tisknuto(iID) Then
                InfoLabel1.InfoType = InfoLabel.InfoLabelType.Warning
                If NETCore.Doklady.Vydane.Doklad.SentByEmail(iID) Then
                    InfoLabel1.SetInfoText("Doklad byl vytisknut a odeslán e-mailem. Nelze provádět změny.", Me.Height)
                Else
                    InfoLabel1.SetInfoText(Translator.LocalizedString(1094), Me.Height)
                End If
                IsReadOnly = True
                ' Or, not OrElse, so the access-right check runs even for supervisors.
                If CurrentConnection.mdCurrent.User.IsSupervisor Or NETCore.Users.AccessRightManager.OveritOpravneni(373, False) Then InfoLabel1.UnlockButton = True
            ElseIf NETCore.Doklady.Vydane.Doklad.SentByEmail(iID) AndAlso Not Core.Periody.Overovani.Uzamceno(iID) Then
                InfoLabel1.InfoType = InfoLabel.InfoLabelType.Info
                InfoLabel1.SetInfoText("Doklad byl odeslán e-mailem.", Me.Height)
                IsReadOnly = False
                InfoLabel1.UnlockButton = False
            ElseIf Core.Periody.Overovani.Uzamceno(iID) Then
                InfoLabel1.InfoType = InfoLabel.InfoLabelType.Warning
                InfoLabel1.SetInfoText(Translator.LocalizedString(1095), Me.Height)
                IsReadOnly = True
                If CurrentConnection.mdCurrent.User.IsSupervisor Then InfoLabel1.UnlockButton = True
            Else 'Pokud není tisknutý a nemá storno, je vše ok
                ' This branch leaves UnlockButton as it was.
                InfoLabel1.ResetInfoText()
                IsReadOnly = False
            End If
            SetControls()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' Set even after a handled exception.
        Loaded = True
    End Sub
    ''' <summary>
    ''' Does not re-check document state; it simply switches to editable.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        InfoLabel1.ResetInfoText()
        IsReadOnly = False
        SetControls()
    End Sub

    ''' <summary>
    ''' Custom controls take the IsReadOnly flag directly, while standard controls get its inverse
    ''' as Enabled.
    ''' </summary>
    Public Sub SetControls()
        Dim canEdit As Boolean = Not IsReadOnly
        CtlOdberatel1.IsReadOnly = IsReadOnly
        CtlPrijemce1.IsReadOnly = IsReadOnly
        Polozky.isReadOnly = IsReadOnly
        pnRozpis.Enabled = canEdit
        DT_Vystaveni.Enabled = canEdit
        DT_ZdanPlneni.Enabled = canEdit
        DT_Splatnost.Enabled = canEdit
        DT_OdeslaniDobropisu.Enabled = canEdit
        DT_PrijetiDobropisu.Enabled = canEdit
        CboMesic.Enabled = canEdit
        nm_Rok.Enabled = canEdit
        CboFormaUhrady.Enabled = canEdit
        CboZpusobOdeslani.Enabled = canEdit
        CboDoprava.Enabled = canEdit
        Rozpis_DPH1.Enabled = canEdit
        txtPoznamka.Enabled = canEdit
        txtPoznamkaTisk.Enabled = canEdit
        CboDokladDodavatele_1.Enabled = canEdit
        CboDokladDodavatele_2.Enabled = canEdit
        CboDokladDodavatele_3.Enabled = canEdit
        TxtDokladDodavatele_1.Enabled = canEdit
        TxtDokladDodavatele_2.Enabled = canEdit
        TxtDokladDodavatele_3.Enabled = canEdit
        btnCisDokDod1.Enabled = canEdit
        btnCisDokDod2.Enabled = canEdit
        btnCisDokDod3.Enabled = canEdit
        chkUseBonusSystem.Enabled = canEdit
    End Sub

#Region "Funkcionalita prohlížeče"

    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Public WithEvents TextBox4 As System.Windows.Forms.TextBox
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components is the designer's container and may be Nothing if no components were added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
