<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPracovniPomer
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
   Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
      Private Sub InitializeComponent()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPracovniPomer))
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton28 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton29 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton30 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton31 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.OptVyplataNaUcet = New Ixleza.Controls.IStandardOption
        Me.OptVyplataHotove = New Ixleza.Controls.IStandardOption
        Me.CboUcet = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label59 = New Ixleza.Controls.ILabel
        Me.tPracNapln = New Ixleza.Controls.ITextEditor
        Me.btnMzdovaSkupina = New Ixleza.Controls.IStandardButton
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cboMzdovaSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.rbJSV = New Ixleza.Controls.IStandardOption
        Me.ChkStravenky = New Ixleza.Controls.IStandardCheckBox
        Me.cboZkDobaDate = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnCisPlatTrida = New Ixleza.Controls.IStandardButton
        Me.cboPracDelka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboPlatovaTrida = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label28 = New Ixleza.Controls.ILabel
        Me.Label40 = New Ixleza.Controls.ILabel
        Me.btnCisDUDoba = New Ixleza.Controls.IStandardButton
        Me.Label39 = New Ixleza.Controls.ILabel
        Me.Label38 = New Ixleza.Controls.ILabel
        Me.Label37 = New Ixleza.Controls.ILabel
        Me.btnCisZDDoba = New Ixleza.Controls.IStandardButton
        Me.cboPracFce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnCisFce = New Ixleza.Controls.IStandardButton
        Me.Label36 = New Ixleza.Controls.ILabel
        Me.btnCisPP = New Ixleza.Controls.IStandardButton
        Me.Label35 = New Ixleza.Controls.ILabel
        Me.chckSlevaDane = New Ixleza.Controls.IStandardCheckBox
        Me.Label41 = New Ixleza.Controls.ILabel
        Me.rbPPDU = New Ixleza.Controls.IStandardOption
        Me.cboPracPomer = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.rbPPDN = New Ixleza.Controls.IStandardOption
        Me.Button1 = New Ixleza.Controls.IStandardButton
        Me.CboPracovniStav = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chckRozvazani = New Ixleza.Controls.IStandardCheckBox
        Me.Label32 = New Ixleza.Controls.ILabel
        Me.Label33 = New Ixleza.Controls.ILabel
        Me.Label34 = New Ixleza.Controls.ILabel
        Me.cboRozvazaniDuvod = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.frmPracovniPomer_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.tDPU = New Ixleza.Controls.INumericEditor
        Me.tZkDoba = New Ixleza.Controls.INumericEditor
        Me.tHodMzda = New Ixleza.Controls.INumericEditor
        Me.tZaklPlat = New Ixleza.Controls.INumericEditor
        Me.nm_Odmena_Pevna = New Ixleza.Controls.INumericEditor
        Me.cboRozvazaniDen = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.cboRozvazaniZadostDen = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.cboPPDo = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.cboPracVznik = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.lblMena3 = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.lblMena1 = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Panel_Cancel = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.FilesView1 = New Core.FilesView
        Me.Uzivatele_BankUcty1 = New Uzivatele_BankUcty
        Me.IxlezaCaptionForm1 = New Core.IxlezaCaptionForm
        CType(Me.CboUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPracNapln, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMzdovaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkStravenky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZkDobaDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPracDelka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPlatovaTrida, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPracFce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chckSlevaDane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPracPomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPracovniStav, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chckRozvazani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRozvazaniDuvod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmPracovniPomer_Fill_Panel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.tDPU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tZkDoba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tHodMzda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tZaklPlat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Odmena_Pevna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRozvazaniDen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRozvazaniZadostDen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPPDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPracVznik, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Cancel.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.SuspendLayout()
        '
        'OptVyplataNaUcet
        '
        Me.OptVyplataNaUcet.AutoTranslate = True
        Me.OptVyplataNaUcet.BackColor = System.Drawing.Color.Transparent
        Me.OptVyplataNaUcet.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptVyplataNaUcet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptVyplataNaUcet.Location = New System.Drawing.Point(5, 2)
        Me.OptVyplataNaUcet.Name = "OptVyplataNaUcet"
        Me.OptVyplataNaUcet.Size = New System.Drawing.Size(237, 18)
        Me.OptVyplataNaUcet.TabIndex = 8
        Me.OptVyplataNaUcet.Text = "Zasílat na účet"
        Me.OptVyplataNaUcet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptVyplataNaUcet.UseVisualStyleBackColor = False
        '
        'OptVyplataHotove
        '
        Me.OptVyplataHotove.AutoTranslate = True
        Me.OptVyplataHotove.BackColor = System.Drawing.Color.Transparent
        Me.OptVyplataHotove.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptVyplataHotove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptVyplataHotove.Location = New System.Drawing.Point(5, 24)
        Me.OptVyplataHotove.Name = "OptVyplataHotove"
        Me.OptVyplataHotove.Size = New System.Drawing.Size(237, 20)
        Me.OptVyplataHotove.TabIndex = 10
        Me.OptVyplataHotove.Text = "Vyplácet v hotovosti"
        Me.OptVyplataHotove.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptVyplataHotove.UseVisualStyleBackColor = False
        '
        'CboUcet
        '
        Me.CboUcet.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboUcet.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboUcet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Me.CboUcet.Location = New System.Drawing.Point(258, 142)
        Me.CboUcet.MaxDropDownItems = 15
        Me.CboUcet.Name = "CboUcet"
        Me.CboUcet.Size = New System.Drawing.Size(310, 19)
        Me.CboUcet.TabIndex = 9
        Me.CboUcet.Tag = "admin"
        Me.CboUcet.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label59
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.Label59.Appearance = Appearance15
        Me.Label59.AutoTranslate = True
        Me.Label59.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label59.Location = New System.Drawing.Point(631, 161)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(115, 20)
        Me.Label59.TabIndex = 443
        Me.Label59.Text = "Pevná odměna :"
        '
        'tPracNapln
        '
        Me.tPracNapln.AutoTranslate = True
        Me.tPracNapln.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.tPracNapln.Location = New System.Drawing.Point(258, 265)
        Me.tPracNapln.Multiline = True
        Me.tPracNapln.Name = "tPracNapln"
        Me.tPracNapln.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.tPracNapln.Size = New System.Drawing.Size(698, 77)
        Me.tPracNapln.TabIndex = 21
        Me.tPracNapln.Tag = "auto"
        Me.tPracNapln.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnMzdovaSkupina
        '
        Appearance17.Image = Global.IxleZa.Personalistika.My.Resources.Resources.Options_16
        Me.btnMzdovaSkupina.Appearance = Appearance17
        Me.btnMzdovaSkupina.AutoTranslate = True
        Me.btnMzdovaSkupina.ForeColor = System.Drawing.Color.Black
        Me.btnMzdovaSkupina.Location = New System.Drawing.Point(258, 217)
        Me.btnMzdovaSkupina.Name = "btnMzdovaSkupina"
        Me.btnMzdovaSkupina.ShowOutline = False
        Me.btnMzdovaSkupina.Size = New System.Drawing.Size(310, 28)
        Me.btnMzdovaSkupina.TabIndex = 12
        Me.btnMzdovaSkupina.TabStop = False
        Me.btnMzdovaSkupina.Tag = "auto"
        Me.btnMzdovaSkupina.Text = "Nastavení mzdových skupin"
        '
        'UltraLabel1
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance20
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 193)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(244, 18)
        Me.UltraLabel1.TabIndex = 442
        Me.UltraLabel1.Text = "Mzdová skupina:"
        '
        'cboMzdovaSkupina
        '
        Me.cboMzdovaSkupina.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboMzdovaSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMzdovaSkupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Me.cboMzdovaSkupina.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboMzdovaSkupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMzdovaSkupina.Location = New System.Drawing.Point(258, 192)
        Me.cboMzdovaSkupina.MaxDropDownItems = 15
        Me.cboMzdovaSkupina.Name = "cboMzdovaSkupina"
        Me.cboMzdovaSkupina.Size = New System.Drawing.Size(310, 19)
        Me.cboMzdovaSkupina.TabIndex = 11
        Me.cboMzdovaSkupina.Tag = "admin"
        Me.cboMzdovaSkupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'rbJSV
        '
        Me.rbJSV.AutoTranslate = True
        Me.rbJSV.BackColor = System.Drawing.Color.Transparent
        Me.rbJSV.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbJSV.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rbJSV.Location = New System.Drawing.Point(12, 55)
        Me.rbJSV.Name = "rbJSV"
        Me.rbJSV.Size = New System.Drawing.Size(240, 19)
        Me.rbJSV.TabIndex = 2
        Me.rbJSV.Tag = "admin"
        Me.rbJSV.Text = "Jiný smluvní vztah"
        Me.rbJSV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbJSV.UseVisualStyleBackColor = False
        '
        'ChkStravenky
        '
        Me.ChkStravenky.AutoTranslate = True
        Me.ChkStravenky.BackColor = System.Drawing.Color.Transparent
        Me.ChkStravenky.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkStravenky.Location = New System.Drawing.Point(258, 386)
        Me.ChkStravenky.Name = "ChkStravenky"
        Me.ChkStravenky.Size = New System.Drawing.Size(698, 22)
        Me.ChkStravenky.TabIndex = 23
        Me.ChkStravenky.Tag = "auto"
        Me.ChkStravenky.Text = "Nárok na stravenky"
        Me.ChkStravenky.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'cboZkDobaDate
        '
        Me.cboZkDobaDate.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboZkDobaDate.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZkDobaDate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Me.cboZkDobaDate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboZkDobaDate.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboZkDobaDate.Location = New System.Drawing.Point(858, 141)
        Me.cboZkDobaDate.MaxDropDownItems = 15
        Me.cboZkDobaDate.Name = "cboZkDobaDate"
        Me.cboZkDobaDate.Size = New System.Drawing.Size(90, 19)
        Me.cboZkDobaDate.TabIndex = 19
        Me.cboZkDobaDate.Tag = "admin"
        Me.cboZkDobaDate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCisPlatTrida
        '
        Appearance3.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.btnCisPlatTrida.Appearance = Appearance3
        Me.btnCisPlatTrida.AutoTranslate = True
        Me.btnCisPlatTrida.ForeColor = System.Drawing.Color.Black
        Me.btnCisPlatTrida.Location = New System.Drawing.Point(858, 57)
        Me.btnCisPlatTrida.Name = "btnCisPlatTrida"
        Me.btnCisPlatTrida.ShowOutline = False
        Me.btnCisPlatTrida.Size = New System.Drawing.Size(21, 19)
        Me.btnCisPlatTrida.TabIndex = 432
        Me.btnCisPlatTrida.TabStop = False
        Me.btnCisPlatTrida.Tag = "admin"
        '
        'cboPracDelka
        '
        Me.cboPracDelka.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboPracDelka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPracDelka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Me.cboPracDelka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboPracDelka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPracDelka.Location = New System.Drawing.Point(858, 120)
        Me.cboPracDelka.MaxDropDownItems = 15
        Me.cboPracDelka.Name = "cboPracDelka"
        Me.cboPracDelka.Size = New System.Drawing.Size(90, 19)
        Me.cboPracDelka.TabIndex = 17
        Me.cboPracDelka.Tag = "admin"
        Me.cboPracDelka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboPlatovaTrida
        '
        Me.cboPlatovaTrida.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboPlatovaTrida.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPlatovaTrida.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Me.cboPlatovaTrida.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPlatovaTrida.Location = New System.Drawing.Point(748, 57)
        Me.cboPlatovaTrida.MaxDropDownItems = 15
        Me.cboPlatovaTrida.Name = "cboPlatovaTrida"
        Me.cboPlatovaTrida.Size = New System.Drawing.Size(108, 19)
        Me.cboPlatovaTrida.TabIndex = 13
        Me.cboPlatovaTrida.Tag = "admin"
        Me.cboPlatovaTrida.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label28
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.Label28.Appearance = Appearance21
        Me.Label28.AutoTranslate = True
        Me.Label28.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(631, 57)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(115, 18)
        Me.Label28.TabIndex = 430
        Me.Label28.Text = "Platová třída :"
        '
        'Label40
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.Label40.Appearance = Appearance5
        Me.Label40.AutoTranslate = True
        Me.Label40.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label40.Location = New System.Drawing.Point(12, 76)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(244, 20)
        Me.Label40.TabIndex = 417
        Me.Label40.Text = "Datum vzniku pracovního poměru:"
        '
        'btnCisDUDoba
        '
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.btnCisDUDoba.Appearance = Appearance7
        Me.btnCisDUDoba.AutoTranslate = True
        Me.btnCisDUDoba.ForeColor = System.Drawing.Color.Black
        Me.btnCisDUDoba.Location = New System.Drawing.Point(949, 120)
        Me.btnCisDUDoba.Name = "btnCisDUDoba"
        Me.btnCisDUDoba.ShowOutline = False
        Me.btnCisDUDoba.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDUDoba.TabIndex = 429
        Me.btnCisDUDoba.TabStop = False
        Me.btnCisDUDoba.Tag = "admin"
        '
        'Label39
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label39.Appearance = Appearance2
        Me.Label39.AutoTranslate = True
        Me.Label39.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label39.Location = New System.Drawing.Point(12, 99)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(244, 18)
        Me.Label39.TabIndex = 418
        Me.Label39.Text = "Funkce:"
        '
        'Label38
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label38.Appearance = Appearance11
        Me.Label38.AutoTranslate = True
        Me.Label38.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label38.Location = New System.Drawing.Point(592, 78)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(154, 18)
        Me.Label38.TabIndex = 419
        Me.Label38.Text = "Základní plat :"
        '
        'Label37
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label37.Appearance = Appearance13
        Me.Label37.AutoTranslate = True
        Me.Label37.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(631, 141)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(115, 18)
        Me.Label37.TabIndex = 420
        Me.Label37.Text = "Zkušební doba :"
        '
        'btnCisZDDoba
        '
        Appearance9.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.btnCisZDDoba.Appearance = Appearance9
        Me.btnCisZDDoba.AutoTranslate = True
        Me.btnCisZDDoba.ForeColor = System.Drawing.Color.Black
        Me.btnCisZDDoba.Location = New System.Drawing.Point(949, 141)
        Me.btnCisZDDoba.Name = "btnCisZDDoba"
        Me.btnCisZDDoba.ShowOutline = False
        Me.btnCisZDDoba.Size = New System.Drawing.Size(21, 19)
        Me.btnCisZDDoba.TabIndex = 426
        Me.btnCisZDDoba.TabStop = False
        Me.btnCisZDDoba.Tag = "admin"
        '
        'cboPracFce
        '
        Me.cboPracFce.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboPracFce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPracFce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Me.cboPracFce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboPracFce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPracFce.Location = New System.Drawing.Point(258, 99)
        Me.cboPracFce.MaxDropDownItems = 15
        Me.cboPracFce.Name = "cboPracFce"
        Me.cboPracFce.Size = New System.Drawing.Size(310, 19)
        Me.cboPracFce.TabIndex = 6
        Me.cboPracFce.Tag = "auto"
        Me.cboPracFce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCisFce
        '
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Me.btnCisFce.Appearance = Appearance12
        Me.btnCisFce.AutoTranslate = True
        Me.btnCisFce.ForeColor = System.Drawing.Color.Black
        Me.btnCisFce.Location = New System.Drawing.Point(574, 99)
        Me.btnCisFce.Name = "btnCisFce"
        Me.btnCisFce.ShowOutline = False
        Me.btnCisFce.Size = New System.Drawing.Size(21, 19)
        Me.btnCisFce.TabIndex = 425
        Me.btnCisFce.TabStop = False
        Me.btnCisFce.Tag = "auto"
        '
        'Label36
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label36.Appearance = Appearance4
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(601, 120)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(145, 18)
        Me.Label36.TabIndex = 421
        Me.Label36.Text = "Délka úvazku :"
        '
        'btnCisPP
        '
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Me.btnCisPP.Appearance = Appearance14
        Me.btnCisPP.AutoTranslate = True
        Me.btnCisPP.ForeColor = System.Drawing.Color.Black
        Me.btnCisPP.Location = New System.Drawing.Point(574, 55)
        Me.btnCisPP.Name = "btnCisPP"
        Me.btnCisPP.ShowOutline = False
        Me.btnCisPP.Size = New System.Drawing.Size(21, 19)
        Me.btnCisPP.TabIndex = 424
        Me.btnCisPP.TabStop = False
        Me.btnCisPP.Tag = "admin"
        '
        'Label35
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label35.Appearance = Appearance6
        Me.Label35.AutoTranslate = True
        Me.Label35.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(601, 100)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(145, 18)
        Me.Label35.TabIndex = 422
        Me.Label35.Text = "Hodinová mzda :"
        '
        'chckSlevaDane
        '
        Me.chckSlevaDane.AutoTranslate = True
        Me.chckSlevaDane.BackColor = System.Drawing.Color.Transparent
        Me.chckSlevaDane.BackColorInternal = System.Drawing.Color.Transparent
        Me.chckSlevaDane.Location = New System.Drawing.Point(258, 361)
        Me.chckSlevaDane.Name = "chckSlevaDane"
        Me.chckSlevaDane.Size = New System.Drawing.Size(698, 22)
        Me.chckSlevaDane.TabIndex = 22
        Me.chckSlevaDane.Tag = "auto"
        Me.chckSlevaDane.Text = "Nárok na slevu daně ze mzdy je uplatňován u jiné organizace"
        Me.chckSlevaDane.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Label41
        '
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.Label41.Appearance = Appearance23
        Me.Label41.AutoTranslate = True
        Me.Label41.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label41.Location = New System.Drawing.Point(365, 76)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(95, 20)
        Me.Label41.TabIndex = 416
        Me.Label41.Text = "Datum ukončení :"
        '
        'rbPPDU
        '
        Me.rbPPDU.AutoTranslate = True
        Me.rbPPDU.BackColor = System.Drawing.Color.Transparent
        Me.rbPPDU.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPPDU.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rbPPDU.Location = New System.Drawing.Point(12, 37)
        Me.rbPPDU.Name = "rbPPDU"
        Me.rbPPDU.Size = New System.Drawing.Size(240, 16)
        Me.rbPPDU.TabIndex = 1
        Me.rbPPDU.Tag = "admin"
        Me.rbPPDU.Text = "Pracovní poměr na dobu určitou"
        Me.rbPPDU.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPPDU.UseVisualStyleBackColor = False
        '
        'cboPracPomer
        '
        Me.cboPracPomer.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboPracPomer.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPracPomer.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Me.cboPracPomer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboPracPomer.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPracPomer.Location = New System.Drawing.Point(258, 55)
        Me.cboPracPomer.MaxDropDownItems = 15
        Me.cboPracPomer.Name = "cboPracPomer"
        Me.cboPracPomer.Size = New System.Drawing.Size(310, 19)
        Me.cboPracPomer.TabIndex = 3
        Me.cboPracPomer.Tag = "admin"
        Me.cboPracPomer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'rbPPDN
        '
        Me.rbPPDN.AutoTranslate = True
        Me.rbPPDN.BackColor = System.Drawing.Color.Transparent
        Me.rbPPDN.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPPDN.Checked = True
        Me.rbPPDN.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.rbPPDN.Location = New System.Drawing.Point(12, 17)
        Me.rbPPDN.Name = "rbPPDN"
        Me.rbPPDN.Size = New System.Drawing.Size(240, 16)
        Me.rbPPDN.TabIndex = 0
        Me.rbPPDN.TabStop = True
        Me.rbPPDN.Tag = "admin"
        Me.rbPPDN.Text = "Pracovní poměr na dobu neurčitou"
        Me.rbPPDN.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.rbPPDN.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Appearance16.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Me.Button1.Appearance = Appearance16
        Me.Button1.AutoTranslate = True
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(574, 120)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(21, 19)
        Me.Button1.TabIndex = 443
        Me.Button1.TabStop = False
        Me.Button1.Tag = "auto"
        '
        'CboPracovniStav
        '
        Me.CboPracovniStav.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboPracovniStav.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboPracovniStav.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Popup
        Me.CboPracovniStav.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.CboPracovniStav.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboPracovniStav.Location = New System.Drawing.Point(258, 120)
        Me.CboPracovniStav.MaxDropDownItems = 15
        Me.CboPracovniStav.Name = "CboPracovniStav"
        Me.CboPracovniStav.Size = New System.Drawing.Size(310, 19)
        Me.CboPracovniStav.TabIndex = 7
        Me.CboPracovniStav.Tag = "admin"
        Me.CboPracovniStav.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chckRozvazani
        '
        Me.chckRozvazani.AutoTranslate = True
        Me.chckRozvazani.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.chckRozvazani.Location = New System.Drawing.Point(258, 425)
        Me.chckRozvazani.Name = "chckRozvazani"
        Me.chckRozvazani.Size = New System.Drawing.Size(698, 22)
        Me.chckRozvazani.TabIndex = 24
        Me.chckRozvazani.Tag = "auto"
        Me.chckRozvazani.Text = "Rozvázání pracovního poměru"
        '
        'Label32
        '
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.Label32.Appearance = Appearance24
        Me.Label32.AutoTranslate = True
        Me.Label32.Location = New System.Drawing.Point(12, 498)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(244, 19)
        Me.Label32.TabIndex = 456
        Me.Label32.Text = "Rozvázání prac poměru na základě:"
        '
        'Label33
        '
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.Label33.Appearance = Appearance25
        Me.Label33.AutoTranslate = True
        Me.Label33.Location = New System.Drawing.Point(12, 474)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(244, 21)
        Me.Label33.TabIndex = 455
        Me.Label33.Text = "Rozvázání pracovního poměru ke dni:"
        '
        'Label34
        '
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.Label34.Appearance = Appearance27
        Me.Label34.AutoTranslate = True
        Me.Label34.Location = New System.Drawing.Point(12, 450)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(244, 21)
        Me.Label34.TabIndex = 454
        Me.Label34.Text = "Den podání žádosti o rozvázání prac. poměru:"
        '
        'cboRozvazaniDuvod
        '
        Me.cboRozvazaniDuvod.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboRozvazaniDuvod.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboRozvazaniDuvod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cboRozvazaniDuvod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboRozvazaniDuvod.Location = New System.Drawing.Point(258, 498)
        Me.cboRozvazaniDuvod.MaxDropDownItems = 15
        Me.cboRozvazaniDuvod.Name = "cboRozvazaniDuvod"
        Me.cboRozvazaniDuvod.Size = New System.Drawing.Size(698, 19)
        Me.cboRozvazaniDuvod.TabIndex = 27
        Me.cboRozvazaniDuvod.Tag = "auto"
        '
        'frmPracovniPomer_Fill_Panel
        '
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Panel4)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.tDPU)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.tZkDoba)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.tHodMzda)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.tZaklPlat)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.nm_Odmena_Pevna)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.cboRozvazaniDen)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.cboRozvazaniZadostDen)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.cboPPDo)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.cboPracVznik)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.lblMena3)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.lblMena2)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.lblMena1)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.UltraLabel5)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Panel3)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Panel2)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.ChkStravenky)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Panel1)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Label34)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.UltraLabel4)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.cboRozvazaniDuvod)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Label33)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.tPracNapln)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Label32)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.chckRozvazani)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.CboUcet)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Label59)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.btnMzdovaSkupina)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Button1)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.cboZkDobaDate)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.cboMzdovaSkupina)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.btnCisPlatTrida)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.CboPracovniStav)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.cboPracDelka)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.rbJSV)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.cboPlatovaTrida)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Label28)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.btnCisDUDoba)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.rbPPDN)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Label38)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.cboPracPomer)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.rbPPDU)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Label37)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.btnCisZDDoba)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Label41)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Label36)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Label35)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.btnCisPP)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.chckSlevaDane)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.btnCisFce)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Label40)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.cboPracFce)
        Me.frmPracovniPomer_Fill_Panel.Controls.Add(Me.Label39)
        Me.frmPracovniPomer_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmPracovniPomer_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmPracovniPomer_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.frmPracovniPomer_Fill_Panel.Name = "frmPracovniPomer_Fill_Panel"
        Me.frmPracovniPomer_Fill_Panel.Size = New System.Drawing.Size(982, 540)
        Me.frmPracovniPomer_Fill_Panel.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.OptVyplataNaUcet)
        Me.Panel4.Controls.Add(Me.OptVyplataHotove)
        Me.Panel4.Location = New System.Drawing.Point(12, 141)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(244, 46)
        Me.Panel4.TabIndex = 471
        '
        'tDPU
        '
        Me.tDPU.AcceptNegative = False
        Me.tDPU.AlwaysInEditMode = True
        Me.tDPU.AutoRound = False
        Me.tDPU.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tDPU.FormatString = "#0.0"
        Me.tDPU.IsCurrencyEditor = False
        Me.tDPU.Location = New System.Drawing.Point(748, 120)
        Me.tDPU.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.tDPU.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.tDPU.MaskInput = "nnnn.n"
        Me.tDPU.Name = "tDPU"
        Me.tDPU.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.tDPU.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.tDPU.Size = New System.Drawing.Size(108, 19)
        Me.tDPU.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.tDPU.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tDPU.TabIndex = 16
        Me.tDPU.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'tZkDoba
        '
        Me.tZkDoba.AcceptNegative = False
        Me.tZkDoba.AlwaysInEditMode = True
        Me.tZkDoba.AutoRound = False
        Me.tZkDoba.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tZkDoba.FormatString = "#0.0"
        Me.tZkDoba.IsCurrencyEditor = False
        Me.tZkDoba.Location = New System.Drawing.Point(748, 141)
        Me.tZkDoba.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.tZkDoba.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.tZkDoba.MaskInput = "nnnn.n"
        Me.tZkDoba.Name = "tZkDoba"
        Me.tZkDoba.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.tZkDoba.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.tZkDoba.Size = New System.Drawing.Size(108, 19)
        Me.tZkDoba.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.tZkDoba.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.tZkDoba.TabIndex = 18
        Me.tZkDoba.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'tHodMzda
        '
        Me.tHodMzda.AcceptNegative = False
        Me.tHodMzda.AlwaysInEditMode = True
        Me.tHodMzda.AutoRound = False
        Me.tHodMzda.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tHodMzda.FormatString = "# ### ##0.00"
        Me.tHodMzda.IsCurrencyEditor = False
        Me.tHodMzda.Location = New System.Drawing.Point(748, 99)
        Me.tHodMzda.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.tHodMzda.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.tHodMzda.MaskInput = "-nnnnnnnn.nn"
        Me.tHodMzda.Name = "tHodMzda"
        Me.tHodMzda.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.tHodMzda.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.tHodMzda.Size = New System.Drawing.Size(108, 19)
        Me.tHodMzda.TabIndex = 15
        Me.tHodMzda.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'tZaklPlat
        '
        Me.tZaklPlat.AcceptNegative = False
        Me.tZaklPlat.AlwaysInEditMode = True
        Me.tZaklPlat.AutoRound = False
        Me.tZaklPlat.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.tZaklPlat.FormatString = "# ### ##0.00"
        Me.tZaklPlat.IsCurrencyEditor = False
        Me.tZaklPlat.Location = New System.Drawing.Point(748, 78)
        Me.tZaklPlat.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.tZaklPlat.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.tZaklPlat.MaskInput = "-nnnnnnnn.nn"
        Me.tZaklPlat.Name = "tZaklPlat"
        Me.tZaklPlat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.tZaklPlat.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.tZaklPlat.Size = New System.Drawing.Size(108, 19)
        Me.tZaklPlat.TabIndex = 14
        Me.tZaklPlat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'nm_Odmena_Pevna
        '
        Me.nm_Odmena_Pevna.AcceptNegative = False
        Me.nm_Odmena_Pevna.AlwaysInEditMode = True
        Me.nm_Odmena_Pevna.AutoRound = False
        Me.nm_Odmena_Pevna.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Odmena_Pevna.FormatString = "# ### ##0.00"
        Me.nm_Odmena_Pevna.IsCurrencyEditor = False
        Me.nm_Odmena_Pevna.Location = New System.Drawing.Point(748, 162)
        Me.nm_Odmena_Pevna.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Odmena_Pevna.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_Odmena_Pevna.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Odmena_Pevna.Name = "nm_Odmena_Pevna"
        Me.nm_Odmena_Pevna.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Odmena_Pevna.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Odmena_Pevna.Size = New System.Drawing.Size(108, 19)
        Me.nm_Odmena_Pevna.TabIndex = 20
        Me.nm_Odmena_Pevna.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'cboRozvazaniDen
        '
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.cboRozvazaniDen.Appearance = Appearance32
        Me.cboRozvazaniDen.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRozvazaniDen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboRozvazaniDen.DateButtons.Add(DateButton28)
        Me.cboRozvazaniDen.Format = "dd.MM.yyyy"
        Me.cboRozvazaniDen.Location = New System.Drawing.Point(258, 474)
        Me.cboRozvazaniDen.Name = "cboRozvazaniDen"
        Me.cboRozvazaniDen.NonAutoSizeHeight = 23
        Me.cboRozvazaniDen.NullDateLabel = "(není)"
        Me.cboRozvazaniDen.Size = New System.Drawing.Size(104, 21)
        Me.cboRozvazaniDen.TabIndex = 26
        Me.cboRozvazaniDen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboRozvazaniDen.Value = ""
        '
        'cboRozvazaniZadostDen
        '
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.cboRozvazaniZadostDen.Appearance = Appearance29
        Me.cboRozvazaniZadostDen.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRozvazaniZadostDen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboRozvazaniZadostDen.DateButtons.Add(DateButton29)
        Me.cboRozvazaniZadostDen.Format = "dd.MM.yyyy"
        Me.cboRozvazaniZadostDen.Location = New System.Drawing.Point(258, 450)
        Me.cboRozvazaniZadostDen.Name = "cboRozvazaniZadostDen"
        Me.cboRozvazaniZadostDen.NonAutoSizeHeight = 23
        Me.cboRozvazaniZadostDen.NullDateLabel = "(není)"
        Me.cboRozvazaniZadostDen.Size = New System.Drawing.Size(104, 21)
        Me.cboRozvazaniZadostDen.TabIndex = 25
        Me.cboRozvazaniZadostDen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboRozvazaniZadostDen.Value = ""
        '
        'cboPPDo
        '
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.cboPPDo.Appearance = Appearance30
        Me.cboPPDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPPDo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboPPDo.DateButtons.Add(DateButton30)
        Me.cboPPDo.Format = "dd.MM.yyyy"
        Me.cboPPDo.Location = New System.Drawing.Point(464, 76)
        Me.cboPPDo.Name = "cboPPDo"
        Me.cboPPDo.NonAutoSizeHeight = 23
        Me.cboPPDo.NullDateLabel = "(není)"
        Me.cboPPDo.Size = New System.Drawing.Size(104, 21)
        Me.cboPPDo.TabIndex = 5
        Me.cboPPDo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboPPDo.Value = ""
        '
        'cboPracVznik
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.cboPracVznik.Appearance = Appearance1
        Me.cboPracVznik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPracVznik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboPracVznik.DateButtons.Add(DateButton31)
        Me.cboPracVznik.Format = "dd.MM.yyyy"
        Me.cboPracVznik.Location = New System.Drawing.Point(258, 76)
        Me.cboPracVznik.Name = "cboPracVznik"
        Me.cboPracVznik.NonAutoSizeHeight = 23
        Me.cboPracVznik.NullDateLabel = "(není)"
        Me.cboPracVznik.Size = New System.Drawing.Size(104, 21)
        Me.cboPracVznik.TabIndex = 4
        Me.cboPracVznik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cboPracVznik.Value = ""
        '
        'lblMena3
        '
        Appearance26.TextHAlignAsString = "Left"
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = Appearance26
        Me.lblMena3.AutoTranslate = True
        Me.lblMena3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena3.Location = New System.Drawing.Point(858, 162)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.Size = New System.Drawing.Size(90, 17)
        Me.lblMena3.TabIndex = 470
        Me.lblMena3.Text = "CCC"
        '
        'lblMena2
        '
        Appearance28.TextHAlignAsString = "Left"
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance28
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Location = New System.Drawing.Point(858, 100)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(90, 17)
        Me.lblMena2.TabIndex = 469
        Me.lblMena2.Text = "CCC"
        '
        'lblMena1
        '
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance31
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Location = New System.Drawing.Point(858, 79)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(90, 17)
        Me.lblMena1.TabIndex = 468
        Me.lblMena1.Text = "CCC"
        '
        'UltraLabel5
        '
        Appearance18.Image = Global.IxleZa.Personalistika.My.Resources.Resources.Info_16
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Top"
        Me.UltraLabel5.Appearance = Appearance18
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(574, 193)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(268, 52)
        Me.UltraLabel5.TabIndex = 467
        Me.UltraLabel5.Text = "Nastavení mzdové skupiny umožňuje hodnocení zaměstnanců a návrh hrubých mezd pomoc" & _
            "í automatizovaného systému."
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Location = New System.Drawing.Point(258, 352)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(698, 1)
        Me.Panel3.TabIndex = 466
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Location = New System.Drawing.Point(258, 255)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(698, 1)
        Me.Panel2.TabIndex = 465
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(258, 415)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(698, 1)
        Me.Panel1.TabIndex = 464
        '
        'UltraLabel4
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance19
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(12, 120)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(244, 19)
        Me.UltraLabel4.TabIndex = 463
        Me.UltraLabel4.Text = "Aktuální pracovní stav:"
        '
        'UltraLabel3
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance8
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 267)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(240, 18)
        Me.UltraLabel3.TabIndex = 462
        Me.UltraLabel3.Text = "Náplň práce (podrobně):"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(901, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(826, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Text = "Uložit"
        '
        'Panel_Cancel
        '
        Me.Panel_Cancel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel_Cancel.Controls.Add(Me.UltraLabel2)
        Me.Panel_Cancel.Controls.Add(Me.BtnStorno)
        Me.Panel_Cancel.Controls.Add(Me.BtnOK)
        Me.Panel_Cancel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel_Cancel.Location = New System.Drawing.Point(0, 575)
        Me.Panel_Cancel.Name = "Panel_Cancel"
        Me.Panel_Cancel.Size = New System.Drawing.Size(982, 44)
        Me.Panel_Cancel.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance22.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance22.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance22
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(982, 1)
        Me.UltraLabel2.TabIndex = 10
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Controls.Add(Me.FilesView1)
        Me.UltraTabPageControl12.Controls.Add(Me.Uzivatele_BankUcty1)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(976, 466)
        '
        'FilesView1
        '
        Me.FilesView1.IDDokument = -1
        Me.FilesView1.IDTypDokumentu = Core.IO.Files.Enums.AttachDocType.Undefined
        Me.FilesView1.Location = New System.Drawing.Point(-39, 74)
        Me.FilesView1.Name = "FilesView1"
        Me.FilesView1.Size = New System.Drawing.Size(275, 446)
        Me.FilesView1.TabIndex = 0
        '
        'Uzivatele_BankUcty1
        '
        Me.Uzivatele_BankUcty1.Location = New System.Drawing.Point(151, 124)
        Me.Uzivatele_BankUcty1.Name = "Uzivatele_BankUcty1"
        Me.Uzivatele_BankUcty1.Size = New System.Drawing.Size(326, 251)
        Me.Uzivatele_BankUcty1.TabIndex = 1
        '
        'IxlezaCaptionForm1
        '
        Me.IxlezaCaptionForm1.AutoTranslate = True
        Me.IxlezaCaptionForm1.Caption = "PRACOVNÍ POMĚR"
        Me.IxlezaCaptionForm1.Description = "Popis aktualniho panelu"
        Me.IxlezaCaptionForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionForm1.Image = Global.IxleZa.Personalistika.My.Resources.Resources.Zamestnanec_32
        Me.IxlezaCaptionForm1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionForm1.Name = "IxlezaCaptionForm1"
        Me.IxlezaCaptionForm1.OptionsToolbarManager = Nothing
        Me.IxlezaCaptionForm1.OptionsToolbarMenuKey = ""
        Me.IxlezaCaptionForm1.OptionsVisible = False
        Me.IxlezaCaptionForm1.Size = New System.Drawing.Size(982, 35)
        Me.IxlezaCaptionForm1.TabIndex = 3
        Me.IxlezaCaptionForm1.ViewBackButtonControl = False
        Me.IxlezaCaptionForm1.ViewCaption = True
        Me.IxlezaCaptionForm1.ViewImage = True
        '
        'frmPracovniPomer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(982, 619)
        Me.Controls.Add(Me.frmPracovniPomer_Fill_Panel)
        Me.Controls.Add(Me.IxlezaCaptionForm1)
        Me.Controls.Add(Me.Panel_Cancel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmPracovniPomer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmPracovniPomer"
        CType(Me.CboUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPracNapln, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMzdovaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkStravenky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZkDobaDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPracDelka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPlatovaTrida, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPracFce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chckSlevaDane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPracPomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPracovniStav, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chckRozvazani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRozvazaniDuvod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmPracovniPomer_Fill_Panel.ResumeLayout(False)
        Me.frmPracovniPomer_Fill_Panel.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        CType(Me.tDPU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tZkDoba, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tHodMzda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tZaklPlat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Odmena_Pevna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRozvazaniDen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRozvazaniZadostDen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPPDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPracVznik, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Cancel.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    Friend WithEvents CboPracovniStav As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents OptVyplataNaUcet As Ixleza.Controls.IStandardOption
    Friend WithEvents OptVyplataHotove As Ixleza.Controls.IStandardOption
    Friend WithEvents CboUcet As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents tPracNapln As Ixleza.Controls.ITextEditor
    Friend WithEvents Label59 As Ixleza.Controls.ILabel
    Friend WithEvents chckRozvazani As Ixleza.Controls.IStandardCheckBox
    Public WithEvents Label32 As Ixleza.Controls.ILabel
    Public WithEvents Label33 As Ixleza.Controls.ILabel
    Public WithEvents Label34 As Ixleza.Controls.ILabel
    Friend WithEvents cboRozvazaniDuvod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents frmPracovniPomer_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel_Cancel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaCaptionForm1 As Core.IxlezaCaptionForm
    Friend WithEvents btnMzdovaSkupina As Ixleza.Controls.IStandardButton
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboMzdovaSkupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents rbJSV As Ixleza.Controls.IStandardOption
    Friend WithEvents ChkStravenky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboZkDobaDate As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisPlatTrida As Ixleza.Controls.IStandardButton
    Friend WithEvents cboPracDelka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboPlatovaTrida As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label28 As Ixleza.Controls.ILabel
    Public WithEvents Label40 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisDUDoba As Ixleza.Controls.IStandardButton
    Public WithEvents Label39 As Ixleza.Controls.ILabel
    Public WithEvents Label38 As Ixleza.Controls.ILabel
    Public WithEvents Label37 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisZDDoba As Ixleza.Controls.IStandardButton
    Friend WithEvents cboPracFce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisFce As Ixleza.Controls.IStandardButton
    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisPP As Ixleza.Controls.IStandardButton
    Public WithEvents Label35 As Ixleza.Controls.ILabel
    Friend WithEvents chckSlevaDane As Ixleza.Controls.IStandardCheckBox
    Public WithEvents Label41 As Ixleza.Controls.ILabel
    Friend WithEvents rbPPDU As Ixleza.Controls.IStandardOption
    Friend WithEvents cboPracPomer As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents rbPPDN As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents FilesView1 As Core.FilesView
    Friend WithEvents Uzivatele_BankUcty1 As Uzivatele_BankUcty
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents lblMena2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents cboRozvazaniDen As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents cboRozvazaniZadostDen As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents cboPPDo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents cboPracVznik As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Private WithEvents nm_Odmena_Pevna As Ixleza.Controls.INumericEditor
    Private WithEvents tHodMzda As Ixleza.Controls.INumericEditor
    Private WithEvents tZaklPlat As Ixleza.Controls.INumericEditor
    Private WithEvents tDPU As Ixleza.Controls.INumericEditor
    Private WithEvents tZkDoba As Ixleza.Controls.INumericEditor
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
End Class
