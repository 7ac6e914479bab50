Imports Core.Ciselniky
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Core.Shared
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinEditors
Imports Core.Configuration


Partial Public Class Doklad_Faktura
    Inherits Ixleza.Controls.IForm

    Private iIDDopravaPoddoprava As Integer = -1
    Dim AddNewMode As Boolean = False
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Dim Loaded As Boolean = False
    Dim IsReadOnly As Boolean = False


    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        Dim mdC = New Ixleza.Controls.IFormMainBarCustomMenu()

        mdC.IsDropDown = True
        mdC.Key = "DocNumber"
        mdC.DropDownMenuKey = "pmTools"
        mdC.Text = ""

        Me.IFormMainBar1.CustomMenus.Add(mdC)


        ' Add any initialization after the InitializeComponent() call.
        Me.ID = ID
        Me.AddNewMode = AddNewMode

        InitForm()

    End Sub

    Private Sub InitForm()
        Nacist()

        If Core.NETCore.Doklady.Vydane.Doklad.StornoDocumentSimple(ID) Then
            IxlezaInfoPanel1.InitInfoPanel("STORNO", Translator.LocalizedString(1093), Core.IxlezaInfoPanel.LabelTypes.Warning, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
            IsReadOnly = True
        ElseIf Core.NETCore.Doklady.Vydane.Doklad.Tisknuto(ID) Then
            If Core.NETCore.Doklady.Vydane.Doklad.SentByEmail(ID) Then
                IxlezaInfoPanel1.InitInfoPanel("UZAMČENO", "Doklad byl vytisknut a odeslán e-mailem. Nelze provádět změny.", Core.IxlezaInfoPanel.LabelTypes.Warning, IIf(Core.CurrentConnection.mdCurrent.User.IsSupervisor Or Core.NETCore.Users.AccessRightManager.OveritOpravneni(Enums.enumModul.E_do_prodej_editovatTiskDokladu, False), True, False))
            Else
                IxlezaInfoPanel1.InitInfoPanel("UZAMČENO", Translator.LocalizedString(1094), Core.IxlezaInfoPanel.LabelTypes.Warning, IIf(Core.CurrentConnection.mdCurrent.User.IsSupervisor Or Core.NETCore.Users.AccessRightManager.OveritOpravneni(Enums.enumModul.E_do_prodej_editovatTiskDokladu, False), True, False))
            End If


            IsReadOnly = True
        Else
            If Core.NETCore.Doklady.Vydane.Doklad.SentByEmail(ID) AndAlso Not Core.Periody.Overovani.Uzamceno(ID) Then
                IxlezaInfoPanel1.InitInfoPanel("INFO", "Doklad byl odeslán e-mailem.", Core.IxlezaInfoPanel.LabelTypes.Information, False)
                IsReadOnly = False
            Else
                If Core.Periody.Overovani.Uzamceno(ID) Then
                    IxlezaInfoPanel1.InitInfoPanel("UZAMČENO", Translator.LocalizedString(1095), Core.IxlezaInfoPanel.LabelTypes.Warning, Core.CurrentConnection.mdCurrent.User.IsSupervisor)
                    IsReadOnly = True
                Else
                    IxlezaInfoPanel1.CloseInfoPanel()
                    IsReadOnly = False
                End If
            End If
        End If
        SetControls()
        Me.Loaded = True
    End Sub

    Public Sub SetControls()
        Dim bEdit As Boolean
        bEdit = Not (IsReadOnly)

        Me.CtlOdberatel1.IsReadOnly = IsReadOnly
        Me.CtlPrijemce1.IsReadOnly = IsReadOnly

        Me.Synaptic_Vydej_Polozky1.isReadOnly = IsReadOnly

        Me.DT_Vystaveni.Enabled = bEdit
        Me.DT_ZdanPlneni.Enabled = bEdit
        Me.DT_Splatnost.Enabled = bEdit

        Me.CboDoprava.Enabled = bEdit
        Me.cboDopravaPoddoprava.Enabled = bEdit

        Me.CboFormaUhrady.Enabled = bEdit
        Me.CboMesic.Enabled = bEdit
        Me.nm_Rok.Enabled = bEdit
        Me.Rozpis_DPH1.Enabled = bEdit
        Me.TxtPoznamka.Enabled = bEdit

        Me.CboDokladDodavatele_1.Enabled = bEdit
        Me.CboDokladDodavatele_2.Enabled = bEdit
        Me.CboDokladDodavatele_3.Enabled = bEdit


        Me.TxtDokladDodavatele_1.Enabled = bEdit
        Me.TxtDokladDodavatele_2.Enabled = bEdit
        Me.TxtDokladDodavatele_3.Enabled = bEdit


        Me.btnCisDokDod1.Enabled = bEdit
        Me.btnCisDokDod2.Enabled = bEdit
        Me.btnCisDokDod3.Enabled = bEdit

        Me.chkUseBonusSystem.Enabled = bEdit

        Me.chkBonusFaktura.Enabled = If(Core.NETCore.Doklady.Vydane.Doklad.HasItems(ID), False, bEdit)


    End Sub

    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlPolozkyDokladuSmazane1 As ctlPolozkyDokladuSmazane
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents btnIntrastat As Ixleza.Controls.IStandardButton
    Friend WithEvents btnZmeny As Ixleza.Controls.NButton
    Friend WithEvents cboDopravaPoddoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkBonusFaktura As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Doklady_Poznamky1 As Core.Notes
    Friend WithEvents Zalohy1 As Zalohy
    Friend WithEvents Doklad_Faktura_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents pnPredpis As System.Windows.Forms.Panel
    Friend WithEvents nm_Rok As Ixleza.Controls.INumericEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents btnProvereni As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTextEditor4 As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlOdberatel1 As ctlOdberatel
    Friend WithEvents CtlPrijemce1 As ctlPrijemce
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl25 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlOdberatel2 As ctlOdberatel
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlPrijemce2 As ctlPrijemce
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents lblVystavil As Ixleza.Controls.ILabel
    Friend WithEvents lblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents chkUseBonusSystem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents tbVydejky As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage7 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage8 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl26 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl27 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents tbItems As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolbarsDockArea5 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea6 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea7 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea8 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl20 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ItemsList_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnsPrilohy As Ixleza.Controls.IStandardButton
    Friend WithEvents btnsCRM As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Doklad_Faktura_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Doklad_Faktura_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Doklad_Faktura_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Doklad_Faktura_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


    Friend WithEvents Label21 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_ZdanPlneni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel

    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Synaptic_Vydej_Polozky1 As ctlPolozkyDokladu
    Friend WithEvents Label23 As Ixleza.Controls.ILabel
    Friend WithEvents CboDoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents btnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents CboDokladDodavatele_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents TxtDokladDodavatele_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtDokladDodavatele_2 As Ixleza.Controls.ITextEditor
    Friend WithEvents CboDokladDodavatele_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label24 As Ixleza.Controls.ILabel
    Friend WithEvents TxtDokladDodavatele_3 As Ixleza.Controls.ITextEditor
    Friend WithEvents CboDokladDodavatele_3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label25 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisDokDod1 As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCisDokDod3 As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCisDokDod2 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnUhrady As Ixleza.Controls.IStandardButton
    Friend WithEvents Label26 As Ixleza.Controls.ILabel
    Friend WithEvents Label27 As Ixleza.Controls.ILabel
    Friend WithEvents nText1 As Ixleza.Controls.ITextEditor
    Friend WithEvents nText2 As Ixleza.Controls.ITextEditor
    Friend WithEvents Rozpis_DPH1 As Rozpis_DPH
    Friend WithEvents BtnDenikDokladu As Ixleza.Controls.IStandardButton
    Dim IsWorking As Boolean = False
End Class
