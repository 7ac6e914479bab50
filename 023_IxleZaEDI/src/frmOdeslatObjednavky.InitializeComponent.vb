' Declares the form's controls, and InitializeComponent builds the layout: a header bar, an
' options panel of checkboxes and combos, an item list and a bottom strip of buttons. Layout is
' suspended on every panel and on the form before properties are set, and resumed only at the end,
' so docking is worked out once. The list panel fills whatever space the docked top and bottom
' panels leave.
Imports System.ComponentModel
Imports Ixleza.Data
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza
Imports Ixleza.Security
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinToolTip

Partial Public Class frmOdeslatObjednavky : Inherits Ixleza.Controls.IForm

#Region "UI Controls"

    Private WithEvents btnGetEdiOnline As Ixleza.Controls.IStandardButton
    Private WithEvents pnButtons As System.Windows.Forms.Panel
    Private WithEvents chkOdstranitNeodeslane As Ixleza.Controls.IStandardCheckBox
    Private WithEvents btnVerifyOnline As Ixleza.Controls.IStandardButton
    Private WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' Serves as the form's CancelButton with DialogResult Cancel, so pressing Escape closes the
    ''' form the same way as clicking it.
    ''' </summary>
    Private WithEvents BtnClose As Ixleza.Controls.IStandardButton
    Private WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
    Private WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Columns are added in one order but displayed by VisiblePositionInDetailsView, so objprefix,
    ''' added tenth, appears fourth; code filling rows should address sub-items by these keys.
    ''' </summary>
    Private WithEvents lstItems As Ixleza.Controls.IListView
    ''' <summary>
    ''' Starts hidden and docks below lstItems, holding the result text and the activity indicator;
    ''' code must set Visible to show it.
    ''' </summary>
    Private WithEvents pnProgress As Infragistics.Win.Misc.UltraPanel
    Private WithEvents txtResult As Ixleza.Controls.ITextEditor
    Private WithEvents Panel3 As System.Windows.Forms.Panel
    Private WithEvents UA1 As Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator
    Private WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Private WithEvents btnHideProgress As Ixleza.Controls.IStandardButton
    Public WithEvents chkOdeslaPodrobneInfo As Ixleza.Controls.IStandardCheckBox
    Private WithEvents Panel2 As System.Windows.Forms.Panel
    Private WithEvents cboTypObjednavky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents Label29 As Ixleza.Controls.ILabel
    Private WithEvents CboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents chkRemoveSpace As Ixleza.Controls.IStandardCheckBox
    Private WithEvents chkCislaProduktu As Ixleza.Controls.IStandardCheckBox
    Private WithEvents chkZkustiBezVyrobce As Ixleza.Controls.IStandardCheckBox
    Private WithEvents chkVypMinicross As Ixleza.Controls.IStandardCheckBox
    Private WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Private WithEvents pnOptions As Ixleza.Controls.IFormMainBarExtender
    Private WithEvents ILabel1 As Ixleza.Controls.ILabel
    Private WithEvents cboSuppStock As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Private WithEvents btnSupplierConfig As Ixleza.Controls.IFormButton
#End Region

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("vyrobce")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("nazev")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("objcislo")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("pozadavek")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("potvrzeno")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("stav")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("objvyrobce")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn8 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("pobocky")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn9 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Vydodat")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn10 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("objprefix")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOdeslatObjednavky))
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btnGetEdiOnline = New Ixleza.Controls.IStandardButton()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.chkOdstranitNeodeslane = New Ixleza.Controls.IStandardCheckBox()
        Me.btnVerifyOnline = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnClose = New Ixleza.Controls.IStandardButton()
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lstItems = New Ixleza.Controls.IListView()
        Me.pnProgress = New Infragistics.Win.Misc.UltraPanel()
        Me.txtResult = New Ixleza.Controls.ITextEditor()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UA1 = New Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.btnHideProgress = New Ixleza.Controls.IStandardButton()
        Me.chkOdeslaPodrobneInfo = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboTypObjednavky = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label29 = New Ixleza.Controls.ILabel()
        Me.CboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkRemoveSpace = New Ixleza.Controls.IStandardCheckBox()
        Me.chkCislaProduktu = New Ixleza.Controls.IStandardCheckBox()
        Me.chkZkustiBezVyrobce = New Ixleza.Controls.IStandardCheckBox()
        Me.chkVypMinicross = New Ixleza.Controls.IStandardCheckBox()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.pnOptions = New Ixleza.Controls.IFormMainBarExtender()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.cboSuppStock = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnSupplierConfig = New Ixleza.Controls.IFormButton()
        Me.pnButtons.SuspendLayout()
        CType(Me.chkOdstranitNeodeslane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.lstItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnProgress.ClientArea.SuspendLayout()
        Me.pnProgress.SuspendLayout()
        CType(Me.txtResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.chkOdeslaPodrobneInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.cboTypObjednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRemoveSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCislaProduktu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZkustiBezVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVypMinicross, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnOptions.SuspendLayout()
        CType(Me.cboSuppStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnGetEdiOnline
        '
        Me.btnGetEdiOnline.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = My.Resources.EDI_Export_24
        Me.btnGetEdiOnline.Appearance = Appearance1
        Me.btnGetEdiOnline.AutoTranslate = True
        Me.btnGetEdiOnline.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnGetEdiOnline.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnGetEdiOnline.Location = New System.Drawing.Point(754, 13)
        Me.btnGetEdiOnline.Name = "btnGetEdiOnline"
        Me.btnGetEdiOnline.Size = New System.Drawing.Size(150, 35)
        Me.btnGetEdiOnline.TabIndex = 2
        Me.btnGetEdiOnline.Text = "Odeslat objednávku"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.chkOdstranitNeodeslane)
        Me.pnButtons.Controls.Add(Me.btnVerifyOnline)
        Me.pnButtons.Controls.Add(Me.UltraLabel7)
        Me.pnButtons.Controls.Add(Me.btnGetEdiOnline)
        Me.pnButtons.Controls.Add(Me.BtnClose)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 576)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(1059, 58)
        Me.pnButtons.TabIndex = 0
        '
        'chkOdstranitNeodeslane
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.chkOdstranitNeodeslane.Appearance = Appearance2
        Me.chkOdstranitNeodeslane.AutoTranslate = True
        Me.chkOdstranitNeodeslane.BackColor = System.Drawing.Color.Transparent
        Me.chkOdstranitNeodeslane.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkOdstranitNeodeslane.Location = New System.Drawing.Point(12, 14)
        Me.chkOdstranitNeodeslane.Name = "chkOdstranitNeodeslane"
        Me.chkOdstranitNeodeslane.Size = New System.Drawing.Size(364, 34)
        Me.chkOdstranitNeodeslane.TabIndex = 10
        Me.chkOdstranitNeodeslane.Tag = ""
        Me.chkOdstranitNeodeslane.Text = "Odstranit neobjednané položky z objednávky k dodavateli"
        '
        'btnVerifyOnline
        '
        Me.btnVerifyOnline.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = My.Resources.Security_Check
        Me.btnVerifyOnline.Appearance = Appearance3
        Me.btnVerifyOnline.AutoTranslate = True
        Me.btnVerifyOnline.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnVerifyOnline.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnVerifyOnline.Location = New System.Drawing.Point(599, 13)
        Me.btnVerifyOnline.Name = "btnVerifyOnline"
        Me.btnVerifyOnline.Size = New System.Drawing.Size(150, 35)
        Me.btnVerifyOnline.TabIndex = 9
        Me.btnVerifyOnline.Text = "Ověřit objednávku"
        '
        'UltraLabel7
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance4
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1059, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.AutoTranslate = True
        Me.BtnClose.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(909, 13)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.ShowOutline = False
        Me.BtnClose.Size = New System.Drawing.Size(115, 35)
        Me.BtnClose.TabIndex = 3
        Me.BtnClose.Tag = ""
        Me.BtnClose.Text = "Zavřít"
        '
        'txtPoznamka
        '
        Me.txtPoznamka.AutoTranslate = True
        Me.txtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPoznamka.Location = New System.Drawing.Point(0, 19)
        Me.txtPoznamka.Multiline = True
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.NullText = "Sem vepište poznámku která se zobrazí u Vaší objednávky v systému dodavatele..."
        Appearance5.ForeColor = System.Drawing.Color.DarkGray
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.txtPoznamka.NullTextAppearance = Appearance5
        Me.txtPoznamka.Size = New System.Drawing.Size(353, 97)
        Me.txtPoznamka.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lstItems)
        Me.Panel1.Controls.Add(Me.pnProgress)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 171)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1059, 405)
        Me.Panel1.TabIndex = 447
        '
        'lstItems
        '
        Me.lstItems.AutoTranslate = True
        Me.lstItems.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstItems.Location = New System.Drawing.Point(0, 0)
        Me.lstItems.MainColumn.Text = "Kat. číslo"
        Me.lstItems.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstItems.MainColumn.Width = 100
        Me.lstItems.Name = "lstItems"
        Me.lstItems.Size = New System.Drawing.Size(1059, 276)
        UltraListViewSubItemColumn1.Key = "vyrobce"
        UltraListViewSubItemColumn1.Text = "Výrobce"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn1.Width = 90
        UltraListViewSubItemColumn2.Key = "nazev"
        UltraListViewSubItemColumn2.Text = "Název"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn2.Width = 150
        UltraListViewSubItemColumn3.Key = "objcislo"
        UltraListViewSubItemColumn3.Text = "Obj. číslo"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn3.Width = 120
        UltraListViewSubItemColumn4.DataType = GetType(String)
        UltraListViewSubItemColumn4.Key = "pozadavek"
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn4.SubItemAppearance = Appearance6
        UltraListViewSubItemColumn4.Text = "Požadavek (MJ)"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 6
        UltraListViewSubItemColumn4.Width = 80
        UltraListViewSubItemColumn5.DataType = GetType(String)
        UltraListViewSubItemColumn5.Key = "potvrzeno"
        Appearance7.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance7.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn5.SubItemAppearance = Appearance7
        UltraListViewSubItemColumn5.Text = "Skladem (MJ)"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 7
        UltraListViewSubItemColumn5.Width = 80
        UltraListViewSubItemColumn6.Key = "stav"
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.TextHAlignAsString = "Left"
        UltraListViewSubItemColumn6.SubItemAppearance = Appearance8
        UltraListViewSubItemColumn6.Text = "Stav"
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 9
        UltraListViewSubItemColumn6.Width = 90
        UltraListViewSubItemColumn7.Key = "objvyrobce"
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn7.SubItemAppearance = Appearance9
        UltraListViewSubItemColumn7.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn7.Width = 120
        UltraListViewSubItemColumn8.Key = "pobocky"
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance10.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn8.SubItemAppearance = Appearance10
        UltraListViewSubItemColumn8.Text = "Pobočky (MJ)"
        UltraListViewSubItemColumn8.VisiblePositionInDetailsView = 8
        UltraListViewSubItemColumn8.Width = 80
        UltraListViewSubItemColumn9.Key = "Vydodat"
        Appearance11.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn9.SubItemAppearance = Appearance11
        UltraListViewSubItemColumn9.Text = "Ověřeno (MJ)"
        UltraListViewSubItemColumn9.VisiblePositionInDetailsView = 10
        UltraListViewSubItemColumn9.Width = 70
        UltraListViewSubItemColumn10.Key = "objprefix"
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn10.SubItemAppearance = Appearance12
        UltraListViewSubItemColumn10.Text = "objprefix"
        UltraListViewSubItemColumn10.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn10.Width = 70
        Me.lstItems.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3, UltraListViewSubItemColumn4, UltraListViewSubItemColumn5, UltraListViewSubItemColumn6, UltraListViewSubItemColumn7, UltraListViewSubItemColumn8, UltraListViewSubItemColumn9, UltraListViewSubItemColumn10})
        Me.lstItems.TabIndex = 0
        Me.lstItems.Text = "UltraListView1"
        Me.lstItems.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstItems.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstItems.ViewSettingsDetails.ColumnHeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        Me.lstItems.ViewSettingsDetails.FullRowSelect = True
        '
        'pnProgress
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.pnProgress.Appearance = Appearance13
        Me.pnProgress.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'pnProgress.ClientArea
        '
        Me.pnProgress.ClientArea.Controls.Add(Me.txtResult)
        Me.pnProgress.ClientArea.Controls.Add(Me.Panel3)
        Me.pnProgress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnProgress.Location = New System.Drawing.Point(0, 276)
        Me.pnProgress.Name = "pnProgress"
        Me.pnProgress.Size = New System.Drawing.Size(1059, 129)
        Me.pnProgress.TabIndex = 446
        Me.pnProgress.Visible = False
        '
        'txtResult
        '
        Me.txtResult.AlwaysInEditMode = True
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtResult.Appearance = Appearance14
        Me.txtResult.AutoTranslate = True
        Me.txtResult.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtResult.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResult.Location = New System.Drawing.Point(0, 28)
        Me.txtResult.Multiline = True
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ReadOnly = True
        Me.txtResult.Size = New System.Drawing.Size(1057, 99)
        Me.txtResult.TabIndex = 456
        Me.txtResult.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel3.Controls.Add(Me.UA1)
        Me.Panel3.Controls.Add(Me.UltraLabel1)
        Me.Panel3.Controls.Add(Me.btnHideProgress)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(3)
        Me.Panel3.Size = New System.Drawing.Size(1057, 28)
        Me.Panel3.TabIndex = 461
        '
        'UA1
        '
        Me.UA1.AnimationSpeed = 50
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.BackColor2 = System.Drawing.Color.Transparent
        Appearance15.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UA1.Appearance = Appearance15
        Me.UA1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UA1.CausesValidation = True
        Me.UA1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UA1.Location = New System.Drawing.Point(228, 3)
        Appearance16.BackColor = System.Drawing.Color.DodgerBlue
        Me.UA1.MarqueeFillAppearance = Appearance16
        Me.UA1.Name = "UA1"
        Me.UA1.Size = New System.Drawing.Size(747, 22)
        Me.UA1.TabIndex = 458
        Me.UA1.TabStop = True
        Me.UA1.UseAppStyling = False
        Me.UA1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UA1.ViewStyle = CType(2, Infragistics.Win.UltraActivityIndicator.ActivityIndicatorViewStyle)
        '
        'UltraLabel1
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.FontData.BoldAsString = "False"
        Appearance17.FontData.SizeInPoints = 10.0!
        Appearance17.ForeColor = System.Drawing.Color.DimGray
        Appearance17.Image = My.Resources.Info_16__2_
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance17
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(10, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(225, 22)
        Me.UltraLabel1.TabIndex = 457
        Me.UltraLabel1.Text = "Zápis objednávky k dodavateli"
        '
        'btnHideProgress
        '
        Appearance18.Image = My.Resources.clear_search
        Me.btnHideProgress.Appearance = Appearance18
        Me.btnHideProgress.AutoTranslate = True
        Me.btnHideProgress.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnHideProgress.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnHideProgress.Location = New System.Drawing.Point(975, 3)
        Me.btnHideProgress.Name = "btnHideProgress"
        Me.btnHideProgress.ShowOutline = False
        Me.btnHideProgress.Size = New System.Drawing.Size(79, 22)
        Me.btnHideProgress.TabIndex = 0
        Me.btnHideProgress.Tag = ""
        Me.btnHideProgress.Text = "Zavřít"
        '
        'chkOdeslaPodrobneInfo
        '
        Me.chkOdeslaPodrobneInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.chkOdeslaPodrobneInfo.Appearance = Appearance19
        Me.chkOdeslaPodrobneInfo.AutoTranslate = True
        Me.chkOdeslaPodrobneInfo.BackColor = System.Drawing.Color.Transparent
        Me.chkOdeslaPodrobneInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkOdeslaPodrobneInfo.Location = New System.Drawing.Point(473, 39)
        Me.chkOdeslaPodrobneInfo.Name = "chkOdeslaPodrobneInfo"
        Me.chkOdeslaPodrobneInfo.Size = New System.Drawing.Size(207, 18)
        Me.chkOdeslaPodrobneInfo.TabIndex = 385
        Me.chkOdeslaPodrobneInfo.Tag = ""
        Me.chkOdeslaPodrobneInfo.Text = "Odeslat podrobné informace"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.txtPoznamka)
        Me.Panel2.Controls.Add(Me.cboTypObjednavky)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(696, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(353, 116)
        Me.Panel2.TabIndex = 384
        '
        'cboTypObjednavky
        '
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.cboTypObjednavky.Appearance = Appearance20
        Me.cboTypObjednavky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTypObjednavky.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboTypObjednavky.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboTypObjednavky.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboTypObjednavky.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboTypObjednavky.Location = New System.Drawing.Point(0, 0)
        Me.cboTypObjednavky.Name = "cboTypObjednavky"
        Me.cboTypObjednavky.Size = New System.Drawing.Size(353, 19)
        Me.cboTypObjednavky.TabIndex = 364
        '
        'Label29
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.Label29.Appearance = Appearance21
        Me.Label29.AutoTranslate = True
        Me.Label29.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(272, 68)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(195, 28)
        Me.Label29.TabIndex = 383
        Me.Label29.Tag = ""
        Me.Label29.Text = "Použít účet střediska:"
        '
        'CboStredisko
        '
        Me.CboStredisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.CboStredisko.Appearance = Appearance22
        Me.CboStredisko.AutoSize = False
        Me.CboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboStredisko.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboStredisko.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.CboStredisko.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboStredisko.Location = New System.Drawing.Point(473, 68)
        Me.CboStredisko.Name = "CboStredisko"
        Me.CboStredisko.Size = New System.Drawing.Size(207, 28)
        Me.CboStredisko.TabIndex = 363
        '
        'chkRemoveSpace
        '
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextVAlignAsString = "Middle"
        Me.chkRemoveSpace.Appearance = Appearance23
        Me.chkRemoveSpace.AutoTranslate = True
        Me.chkRemoveSpace.BackColor = System.Drawing.Color.Transparent
        Me.chkRemoveSpace.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkRemoveSpace.Location = New System.Drawing.Point(12, 68)
        Me.chkRemoveSpace.Name = "chkRemoveSpace"
        Me.chkRemoveSpace.Size = New System.Drawing.Size(371, 18)
        Me.chkRemoveSpace.TabIndex = 4
        Me.chkRemoveSpace.Tag = ""
        Me.chkRemoveSpace.Text = "Odstranit mezery z objednacícho čísla"
        '
        'chkCislaProduktu
        '
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.chkCislaProduktu.Appearance = Appearance24
        Me.chkCislaProduktu.AutoTranslate = True
        Me.chkCislaProduktu.BackColor = System.Drawing.Color.Transparent
        Me.chkCislaProduktu.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkCislaProduktu.Location = New System.Drawing.Point(12, 49)
        Me.chkCislaProduktu.Name = "chkCislaProduktu"
        Me.chkCislaProduktu.Size = New System.Drawing.Size(371, 18)
        Me.chkCislaProduktu.TabIndex = 2
        Me.chkCislaProduktu.Tag = ""
        Me.chkCislaProduktu.Text = "Použít čísla dodavatele (interní kódy dodavatele)"
        '
        'chkZkustiBezVyrobce
        '
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.chkZkustiBezVyrobce.Appearance = Appearance25
        Me.chkZkustiBezVyrobce.AutoTranslate = True
        Me.chkZkustiBezVyrobce.BackColor = System.Drawing.Color.Transparent
        Me.chkZkustiBezVyrobce.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZkustiBezVyrobce.Location = New System.Drawing.Point(12, 31)
        Me.chkZkustiBezVyrobce.Name = "chkZkustiBezVyrobce"
        Me.chkZkustiBezVyrobce.Size = New System.Drawing.Size(371, 18)
        Me.chkZkustiBezVyrobce.TabIndex = 1
        Me.chkZkustiBezVyrobce.Tag = ""
        Me.chkZkustiBezVyrobce.Text = "Zkusit hledání bez výrobce (rozlišení výrobcem nebo prefixem)"
        '
        'chkVypMinicross
        '
        Appearance26.TextHAlignAsString = "Left"
        Appearance26.TextVAlignAsString = "Middle"
        Me.chkVypMinicross.Appearance = Appearance26
        Me.chkVypMinicross.AutoTranslate = True
        Me.chkVypMinicross.BackColor = System.Drawing.Color.Transparent
        Me.chkVypMinicross.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVypMinicross.Location = New System.Drawing.Point(12, 13)
        Me.chkVypMinicross.Name = "chkVypMinicross"
        Me.chkVypMinicross.Size = New System.Drawing.Size(478, 18)
        Me.chkVypMinicross.TabIndex = 0
        Me.chkVypMinicross.Tag = ""
        Me.chkVypMinicross.Text = "Nepoužívat minicross pro překlad čísel (dodavatel používá stejné označení položek)"
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 6, 7, 10, 2, 43, 310)
        Me.IFormMainBar1.DateTo = New Date(2016, 6, 7, 10, 2, 43, 310)
        Me.IFormMainBar1.DefaultSearchOptions = CType(0, Ixleza.Controls.SearchOptions)
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = My.Resources.EDI_Export_24
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(24, 24)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(1059, 35)
        Me.IFormMainBar1.StartDateRange = CType(1, Ixleza.Controls.IFormMainBar.StartDateRanges)
        Me.IFormMainBar1.TabIndex = 448
        Me.IFormMainBar1.Text = "EDI - Odeslání objednávek"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'pnOptions
        '
        Me.pnOptions.BackgroundImage = CType(resources.GetObject("pnOptions.BackgroundImage"), System.Drawing.Image)
        Me.pnOptions.Controls.Add(Me.ILabel1)
        Me.pnOptions.Controls.Add(Me.cboSuppStock)
        Me.pnOptions.Controls.Add(Me.chkOdeslaPodrobneInfo)
        Me.pnOptions.Controls.Add(Me.btnSupplierConfig)
        Me.pnOptions.Controls.Add(Me.Panel2)
        Me.pnOptions.Controls.Add(Me.chkVypMinicross)
        Me.pnOptions.Controls.Add(Me.chkZkustiBezVyrobce)
        Me.pnOptions.Controls.Add(Me.Label29)
        Me.pnOptions.Controls.Add(Me.chkCislaProduktu)
        Me.pnOptions.Controls.Add(Me.CboStredisko)
        Me.pnOptions.Controls.Add(Me.chkRemoveSpace)
        Me.pnOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnOptions.Location = New System.Drawing.Point(0, 35)
        Me.pnOptions.Name = "pnOptions"
        Me.pnOptions.Padding = New System.Windows.Forms.Padding(10)
        Me.pnOptions.Size = New System.Drawing.Size(1059, 136)
        Me.pnOptions.TabIndex = 449
        '
        'ILabel1
        '
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance27
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(272, 102)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(195, 28)
        Me.ILabel1.TabIndex = 388
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Sklad dodavatele:"
        '
        'cboSuppStock
        '
        Me.cboSuppStock.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Me.cboSuppStock.Appearance = Appearance28
        Me.cboSuppStock.AutoSize = False
        Me.cboSuppStock.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSuppStock.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboSuppStock.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboSuppStock.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboSuppStock.Location = New System.Drawing.Point(473, 102)
        Me.cboSuppStock.Name = "cboSuppStock"
        Me.cboSuppStock.Size = New System.Drawing.Size(207, 28)
        Me.cboSuppStock.TabIndex = 387
        '
        'btnSupplierConfig
        '
        Me.btnSupplierConfig.AutoTranslate = True
        Me.btnSupplierConfig.BackColor = System.Drawing.Color.Transparent
        Me.btnSupplierConfig.ColorModel = CType(1, Ixleza.Controls.IFormButton.ColorModels)
        Me.btnSupplierConfig.Image = Nothing
        Me.btnSupplierConfig.Location = New System.Drawing.Point(12, 97)
        Me.btnSupplierConfig.Name = "btnSupplierConfig"
        Me.btnSupplierConfig.Size = New System.Drawing.Size(192, 28)
        Me.btnSupplierConfig.TabIndex = 386
        Me.btnSupplierConfig.Text = "Konfigurace dodavatele"
        '
        'frmOdeslatObjednavky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnClose
        Me.ClientSize = New System.Drawing.Size(1059, 634)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.pnOptions)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.MinimumSize = New System.Drawing.Size(1067, 661)
        Me.Name = "frmOdeslatObjednavky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Odeslání objednávek (Ixleza.EDI)"
        Me.pnButtons.ResumeLayout(False)
        CType(Me.chkOdstranitNeodeslane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.lstItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnProgress.ClientArea.ResumeLayout(False)
        Me.pnProgress.ClientArea.PerformLayout()
        Me.pnProgress.ResumeLayout(False)
        CType(Me.txtResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.chkOdeslaPodrobneInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboTypObjednavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRemoveSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCislaProduktu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZkustiBezVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVypMinicross, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnOptions.ResumeLayout(False)
        CType(Me.cboSuppStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
