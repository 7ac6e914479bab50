<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFiltrKaret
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim DateButton5 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFiltrKaret))
        Me.chkArchived = New Ixleza.Controls.IStandardCheckBox()
        Me.chkCode = New Ixleza.Controls.IStandardCheckBox()
        Me.TxtCodeFrom = New Ixleza.Controls.ITextEditor()
        Me.txtCodeTo = New Ixleza.Controls.ITextEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.chkFilterEnabled = New Ixleza.Controls.IStandardCheckBox()
        Me.optArchivedHide = New Ixleza.Controls.IStandardOption()
        Me.optArchivedShow = New Ixleza.Controls.IStandardOption()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.txtNakCenaDo = New Ixleza.Controls.ITextEditor()
        Me.txtNakCenaOd = New Ixleza.Controls.ITextEditor()
        Me.chkNakCena = New Ixleza.Controls.IStandardCheckBox()
        Me.lblMena1 = New Ixleza.Controls.ILabel()
        Me.lblMena3 = New Ixleza.Controls.ILabel()
        Me.chkKartySeZustatkem = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optNenulovyStavHide = New Ixleza.Controls.IStandardOption()
        Me.optNenulovyStavView = New Ixleza.Controls.IStandardOption()
        Me.txtDodavatel = New Ixleza.Controls.ITextEditor()
        Me.chkDodavatel = New Ixleza.Controls.IStandardCheckBox()
        Me.txtZnacka = New Ixleza.Controls.ITextEditor()
        Me.chkZnacka = New Ixleza.Controls.IStandardCheckBox()
        Me.txtKartyBezPohybu_Dny = New Ixleza.Controls.ITextEditor()
        Me.chkKartyBezPohybu_Dny = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.chkKartyBezPohybu_Datum = New Ixleza.Controls.IStandardCheckBox()
        Me.dtPosledniPohyb = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.txtMinimumDo = New Ixleza.Controls.ITextEditor()
        Me.txtMinimumOd = New Ixleza.Controls.ITextEditor()
        Me.chkMinimum = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.txtMaximumDo = New Ixleza.Controls.ITextEditor()
        Me.txtMaximumOd = New Ixleza.Controls.ITextEditor()
        Me.chkMaximum = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNeprodaneZbozi = New Ixleza.Controls.IStandardCheckBox()
        Me.chkNakoupeneZbozi = New Ixleza.Controls.IStandardCheckBox()
        Me.dtNeprodaneOd = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.dtNakoupeneOd = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.dtNeprodaneDo = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.dtNakoupeneDo = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.chkArchived, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCodeFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCodeTo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.chkFilterEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txtNakCenaDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNakCenaOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNakCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKartySeZustatkem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKartyBezPohybu_Dny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKartyBezPohybu_Dny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKartyBezPohybu_Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtPosledniPohyb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinimumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMinimumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMinimum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaximumDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMaximumOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMaximum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNeprodaneZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNakoupeneZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtNeprodaneOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtNakoupeneOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtNeprodaneDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtNakoupeneDo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkArchived
        '
        Me.chkArchived.AutoTranslate = True
        Me.chkArchived.Location = New System.Drawing.Point(31, 219)
        Me.chkArchived.Name = "chkArchived"
        Me.chkArchived.Size = New System.Drawing.Size(161, 22)
        Me.chkArchived.TabIndex = 3
        Me.chkArchived.Tag = ""
        Me.chkArchived.Text = "Archivované karty"
        '
        'chkCode
        '
        Me.chkCode.AutoTranslate = True
        Me.chkCode.Location = New System.Drawing.Point(31, 242)
        Me.chkCode.Name = "chkCode"
        Me.chkCode.Size = New System.Drawing.Size(161, 22)
        Me.chkCode.TabIndex = 10
        Me.chkCode.Tag = ""
        Me.chkCode.Text = "Karty od kódu skupiny"
        '
        'TxtCodeFrom
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.TxtCodeFrom.Appearance = Appearance1
        Me.TxtCodeFrom.AutoTranslate = True
        Me.TxtCodeFrom.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCodeFrom.Location = New System.Drawing.Point(198, 245)
        Me.TxtCodeFrom.Name = "TxtCodeFrom"
        Me.TxtCodeFrom.Size = New System.Drawing.Size(127, 19)
        Me.TxtCodeFrom.TabIndex = 11
        Me.TxtCodeFrom.Tag = ""
        '
        'txtCodeTo
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.txtCodeTo.Appearance = Appearance2
        Me.txtCodeTo.AutoTranslate = True
        Me.txtCodeTo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtCodeTo.Location = New System.Drawing.Point(389, 245)
        Me.txtCodeTo.Name = "txtCodeTo"
        Me.txtCodeTo.Size = New System.Drawing.Size(127, 19)
        Me.txtCodeTo.TabIndex = 12
        Me.txtCodeTo.Tag = ""
        '
        'Label9
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance3
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(331, 245)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 19)
        Me.Label9.TabIndex = 273
        Me.Label9.Tag = ""
        Me.Label9.Text = "do :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 428)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(544, 44)
        Me.Panel6.TabIndex = 427
        '
        'UltraLabel7
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance4
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(544, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = "Editors"
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.Location = New System.Drawing.Point(384, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 274
        Me.BtnOK.Tag = "<LS:323#>"
        Me.BtnOK.Text = "OK"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(462, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 273
        Me.BtnStorno.Tag = "<LS:324#>"
        Me.BtnStorno.Text = "Storno"
        '
        'chkFilterEnabled
        '
        Me.chkFilterEnabled.AutoTranslate = True
        Me.chkFilterEnabled.Location = New System.Drawing.Point(12, 81)
        Me.chkFilterEnabled.Name = "chkFilterEnabled"
        Me.chkFilterEnabled.Size = New System.Drawing.Size(517, 22)
        Me.chkFilterEnabled.TabIndex = 428
        Me.chkFilterEnabled.Tag = ""
        Me.chkFilterEnabled.Text = "Zapnout filtr výběru"
        '
        'optArchivedHide
        '
        Me.optArchivedHide.AutoTranslate = True
        Me.optArchivedHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.optArchivedHide.Location = New System.Drawing.Point(190, 0)
        Me.optArchivedHide.Name = "optArchivedHide"
        Me.optArchivedHide.Size = New System.Drawing.Size(190, 24)
        Me.optArchivedHide.TabIndex = 430
        Me.optArchivedHide.Tag = "<LS:301#>"
        Me.optArchivedHide.Text = "Nezobrazovat"
        Me.optArchivedHide.UseVisualStyleBackColor = True
        '
        'optArchivedShow
        '
        Me.optArchivedShow.AutoTranslate = True
        Me.optArchivedShow.Checked = True
        Me.optArchivedShow.Dock = System.Windows.Forms.DockStyle.Left
        Me.optArchivedShow.Location = New System.Drawing.Point(0, 0)
        Me.optArchivedShow.Name = "optArchivedShow"
        Me.optArchivedShow.Size = New System.Drawing.Size(190, 24)
        Me.optArchivedShow.TabIndex = 429
        Me.optArchivedShow.TabStop = True
        Me.optArchivedShow.Tag = "<LS:299#>"
        Me.optArchivedShow.Text = "Zobrazit"
        Me.optArchivedShow.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.optArchivedHide)
        Me.Panel2.Controls.Add(Me.optArchivedShow)
        Me.Panel2.Location = New System.Drawing.Point(198, 219)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(318, 24)
        Me.Panel2.TabIndex = 434
        Me.Panel2.Tag = ""
        '
        'UltraLabel2
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(331, 267)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel2.TabIndex = 443
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "do :"
        '
        'txtNakCenaDo
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.txtNakCenaDo.Appearance = Appearance6
        Me.txtNakCenaDo.AutoTranslate = True
        Me.txtNakCenaDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNakCenaDo.Location = New System.Drawing.Point(389, 267)
        Me.txtNakCenaDo.Name = "txtNakCenaDo"
        Me.txtNakCenaDo.Size = New System.Drawing.Size(98, 19)
        Me.txtNakCenaDo.TabIndex = 442
        Me.txtNakCenaDo.Tag = ""
        '
        'txtNakCenaOd
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.txtNakCenaOd.Appearance = Appearance7
        Me.txtNakCenaOd.AutoTranslate = True
        Me.txtNakCenaOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNakCenaOd.Location = New System.Drawing.Point(198, 266)
        Me.txtNakCenaOd.Name = "txtNakCenaOd"
        Me.txtNakCenaOd.Size = New System.Drawing.Size(98, 19)
        Me.txtNakCenaOd.TabIndex = 441
        Me.txtNakCenaOd.Tag = ""
        '
        'chkNakCena
        '
        Me.chkNakCena.AutoTranslate = True
        Me.chkNakCena.Location = New System.Drawing.Point(31, 263)
        Me.chkNakCena.Name = "chkNakCena"
        Me.chkNakCena.Size = New System.Drawing.Size(161, 22)
        Me.chkNakCena.TabIndex = 440
        Me.chkNakCena.Tag = ""
        Me.chkNakCena.Text = "Skladová cena od"
        '
        'lblMena1
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance8
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.Location = New System.Drawing.Point(301, 266)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(28, 19)
        Me.lblMena1.TabIndex = 448
        Me.lblMena1.Tag = ""
        Me.lblMena1.Text = "do :"
        '
        'lblMena3
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = Appearance9
        Me.lblMena3.AutoTranslate = True
        Me.lblMena3.Location = New System.Drawing.Point(489, 269)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.Size = New System.Drawing.Size(28, 19)
        Me.lblMena3.TabIndex = 450
        Me.lblMena3.Tag = ""
        Me.lblMena3.Text = "do :"
        '
        'chkKartySeZustatkem
        '
        Me.chkKartySeZustatkem.AutoTranslate = True
        Me.chkKartySeZustatkem.Location = New System.Drawing.Point(31, 198)
        Me.chkKartySeZustatkem.Name = "chkKartySeZustatkem"
        Me.chkKartySeZustatkem.Size = New System.Drawing.Size(161, 22)
        Me.chkKartySeZustatkem.TabIndex = 454
        Me.chkKartySeZustatkem.Tag = ""
        Me.chkKartySeZustatkem.Text = "Karty s nulovým stavem"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.optNenulovyStavHide)
        Me.Panel1.Controls.Add(Me.optNenulovyStavView)
        Me.Panel1.Location = New System.Drawing.Point(198, 198)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(318, 24)
        Me.Panel1.TabIndex = 455
        Me.Panel1.Tag = ""
        '
        'optNenulovyStavHide
        '
        Me.optNenulovyStavHide.AutoTranslate = True
        Me.optNenulovyStavHide.Dock = System.Windows.Forms.DockStyle.Left
        Me.optNenulovyStavHide.Location = New System.Drawing.Point(190, 0)
        Me.optNenulovyStavHide.Name = "optNenulovyStavHide"
        Me.optNenulovyStavHide.Size = New System.Drawing.Size(129, 24)
        Me.optNenulovyStavHide.TabIndex = 430
        Me.optNenulovyStavHide.Tag = "<LS:322#>"
        Me.optNenulovyStavHide.Text = "Nezobrazovat"
        Me.optNenulovyStavHide.UseVisualStyleBackColor = True
        '
        'optNenulovyStavView
        '
        Me.optNenulovyStavView.AutoTranslate = True
        Me.optNenulovyStavView.Checked = True
        Me.optNenulovyStavView.Dock = System.Windows.Forms.DockStyle.Left
        Me.optNenulovyStavView.Location = New System.Drawing.Point(0, 0)
        Me.optNenulovyStavView.Name = "optNenulovyStavView"
        Me.optNenulovyStavView.Size = New System.Drawing.Size(190, 24)
        Me.optNenulovyStavView.TabIndex = 429
        Me.optNenulovyStavView.TabStop = True
        Me.optNenulovyStavView.Tag = "<LS:321#>"
        Me.optNenulovyStavView.Text = "Zobrazit"
        Me.optNenulovyStavView.UseVisualStyleBackColor = True
        '
        'txtDodavatel
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.txtDodavatel.Appearance = Appearance10
        Me.txtDodavatel.AutoTranslate = True
        Me.txtDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtDodavatel.Location = New System.Drawing.Point(198, 133)
        Me.txtDodavatel.Name = "txtDodavatel"
        Me.txtDodavatel.Size = New System.Drawing.Size(318, 19)
        Me.txtDodavatel.TabIndex = 459
        Me.txtDodavatel.Tag = ""
        '
        'chkDodavatel
        '
        Me.chkDodavatel.AutoTranslate = True
        Me.chkDodavatel.Location = New System.Drawing.Point(31, 130)
        Me.chkDodavatel.Name = "chkDodavatel"
        Me.chkDodavatel.Size = New System.Drawing.Size(161, 22)
        Me.chkDodavatel.TabIndex = 458
        Me.chkDodavatel.Tag = ""
        Me.chkDodavatel.Text = "Dodavatel (zkratka)"
        '
        'txtZnacka
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.txtZnacka.Appearance = Appearance11
        Me.txtZnacka.AutoTranslate = True
        Me.txtZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtZnacka.Location = New System.Drawing.Point(198, 112)
        Me.txtZnacka.Name = "txtZnacka"
        Me.txtZnacka.Size = New System.Drawing.Size(318, 19)
        Me.txtZnacka.TabIndex = 461
        Me.txtZnacka.Tag = ""
        '
        'chkZnacka
        '
        Me.chkZnacka.AutoTranslate = True
        Me.chkZnacka.Location = New System.Drawing.Point(31, 109)
        Me.chkZnacka.Name = "chkZnacka"
        Me.chkZnacka.Size = New System.Drawing.Size(161, 22)
        Me.chkZnacka.TabIndex = 460
        Me.chkZnacka.Tag = ""
        Me.chkZnacka.Text = "Výrobce/značka"
        '
        'txtKartyBezPohybu_Dny
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.txtKartyBezPohybu_Dny.Appearance = Appearance12
        Me.txtKartyBezPohybu_Dny.AutoTranslate = True
        Me.txtKartyBezPohybu_Dny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtKartyBezPohybu_Dny.Location = New System.Drawing.Point(198, 154)
        Me.txtKartyBezPohybu_Dny.Name = "txtKartyBezPohybu_Dny"
        Me.txtKartyBezPohybu_Dny.Size = New System.Drawing.Size(72, 19)
        Me.txtKartyBezPohybu_Dny.TabIndex = 463
        Me.txtKartyBezPohybu_Dny.Tag = ""
        '
        'chkKartyBezPohybu_Dny
        '
        Me.chkKartyBezPohybu_Dny.AutoTranslate = True
        Me.chkKartyBezPohybu_Dny.Location = New System.Drawing.Point(31, 151)
        Me.chkKartyBezPohybu_Dny.Name = "chkKartyBezPohybu_Dny"
        Me.chkKartyBezPohybu_Dny.Size = New System.Drawing.Size(161, 22)
        Me.chkKartyBezPohybu_Dny.TabIndex = 462
        Me.chkKartyBezPohybu_Dny.Tag = ""
        Me.chkKartyBezPohybu_Dny.Text = "Poslední výdej před"
        '
        'UltraLabel6
        '
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance13
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(276, 154)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(100, 19)
        Me.UltraLabel6.TabIndex = 464
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "(dny)"
        '
        'chkKartyBezPohybu_Datum
        '
        Me.chkKartyBezPohybu_Datum.AutoTranslate = True
        Me.chkKartyBezPohybu_Datum.Location = New System.Drawing.Point(31, 174)
        Me.chkKartyBezPohybu_Datum.Name = "chkKartyBezPohybu_Datum"
        Me.chkKartyBezPohybu_Datum.Size = New System.Drawing.Size(161, 22)
        Me.chkKartyBezPohybu_Datum.TabIndex = 465
        Me.chkKartyBezPohybu_Datum.Tag = ""
        Me.chkKartyBezPohybu_Datum.Text = "Poslední výdej před"
        '
        'dtPosledniPohyb
        '
        Me.dtPosledniPohyb.DateButtons.Add(DateButton1)
        Me.dtPosledniPohyb.Location = New System.Drawing.Point(198, 175)
        Me.dtPosledniPohyb.Name = "dtPosledniPohyb"
        Me.dtPosledniPohyb.NonAutoSizeHeight = 21
        Me.dtPosledniPohyb.Size = New System.Drawing.Size(98, 21)
        Me.dtPosledniPohyb.TabIndex = 466
        '
        'UltraLabel4
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance14
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(331, 288)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel4.TabIndex = 470
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "do :"
        '
        'txtMinimumDo
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.txtMinimumDo.Appearance = Appearance15
        Me.txtMinimumDo.AutoTranslate = True
        Me.txtMinimumDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMinimumDo.Location = New System.Drawing.Point(389, 288)
        Me.txtMinimumDo.Name = "txtMinimumDo"
        Me.txtMinimumDo.Size = New System.Drawing.Size(98, 19)
        Me.txtMinimumDo.TabIndex = 469
        Me.txtMinimumDo.Tag = ""
        '
        'txtMinimumOd
        '
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.txtMinimumOd.Appearance = Appearance16
        Me.txtMinimumOd.AutoTranslate = True
        Me.txtMinimumOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMinimumOd.Location = New System.Drawing.Point(198, 287)
        Me.txtMinimumOd.Name = "txtMinimumOd"
        Me.txtMinimumOd.Size = New System.Drawing.Size(98, 19)
        Me.txtMinimumOd.TabIndex = 468
        Me.txtMinimumOd.Tag = ""
        '
        'chkMinimum
        '
        Me.chkMinimum.AutoTranslate = True
        Me.chkMinimum.Location = New System.Drawing.Point(31, 284)
        Me.chkMinimum.Name = "chkMinimum"
        Me.chkMinimum.Size = New System.Drawing.Size(161, 22)
        Me.chkMinimum.TabIndex = 467
        Me.chkMinimum.Tag = ""
        Me.chkMinimum.Text = "Minimum od:"
        '
        'UltraLabel1
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance17
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(331, 309)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel1.TabIndex = 474
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "do :"
        '
        'txtMaximumDo
        '
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.txtMaximumDo.Appearance = Appearance18
        Me.txtMaximumDo.AutoTranslate = True
        Me.txtMaximumDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMaximumDo.Location = New System.Drawing.Point(389, 309)
        Me.txtMaximumDo.Name = "txtMaximumDo"
        Me.txtMaximumDo.Size = New System.Drawing.Size(98, 19)
        Me.txtMaximumDo.TabIndex = 473
        Me.txtMaximumDo.Tag = ""
        '
        'txtMaximumOd
        '
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.txtMaximumOd.Appearance = Appearance19
        Me.txtMaximumOd.AutoTranslate = True
        Me.txtMaximumOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtMaximumOd.Location = New System.Drawing.Point(198, 308)
        Me.txtMaximumOd.Name = "txtMaximumOd"
        Me.txtMaximumOd.Size = New System.Drawing.Size(98, 19)
        Me.txtMaximumOd.TabIndex = 472
        Me.txtMaximumOd.Tag = ""
        '
        'chkMaximum
        '
        Me.chkMaximum.AutoTranslate = True
        Me.chkMaximum.Location = New System.Drawing.Point(31, 305)
        Me.chkMaximum.Name = "chkMaximum"
        Me.chkMaximum.Size = New System.Drawing.Size(161, 22)
        Me.chkMaximum.TabIndex = 471
        Me.chkMaximum.Tag = ""
        Me.chkMaximum.Text = "Maximum od:"
        '
        'chkNeprodaneZbozi
        '
        Me.chkNeprodaneZbozi.AutoTranslate = True
        Me.chkNeprodaneZbozi.Location = New System.Drawing.Point(31, 342)
        Me.chkNeprodaneZbozi.Name = "chkNeprodaneZbozi"
        Me.chkNeprodaneZbozi.Size = New System.Drawing.Size(161, 22)
        Me.chkNeprodaneZbozi.TabIndex = 475
        Me.chkNeprodaneZbozi.Tag = ""
        Me.chkNeprodaneZbozi.Text = "Neprodané v období"
        '
        'chkNakoupeneZbozi
        '
        Me.chkNakoupeneZbozi.AutoTranslate = True
        Me.chkNakoupeneZbozi.Location = New System.Drawing.Point(31, 366)
        Me.chkNakoupeneZbozi.Name = "chkNakoupeneZbozi"
        Me.chkNakoupeneZbozi.Size = New System.Drawing.Size(161, 22)
        Me.chkNakoupeneZbozi.TabIndex = 476
        Me.chkNakoupeneZbozi.Tag = ""
        Me.chkNakoupeneZbozi.Text = "Nakoupené v období"
        '
        'dtNeprodaneOd
        '
        Me.dtNeprodaneOd.DateButtons.Add(DateButton2)
        Me.dtNeprodaneOd.Location = New System.Drawing.Point(198, 342)
        Me.dtNeprodaneOd.Name = "dtNeprodaneOd"
        Me.dtNeprodaneOd.NonAutoSizeHeight = 21
        Me.dtNeprodaneOd.Size = New System.Drawing.Size(98, 21)
        Me.dtNeprodaneOd.TabIndex = 477
        '
        'dtNakoupeneOd
        '
        Me.dtNakoupeneOd.DateButtons.Add(DateButton3)
        Me.dtNakoupeneOd.Location = New System.Drawing.Point(198, 366)
        Me.dtNakoupeneOd.Name = "dtNakoupeneOd"
        Me.dtNakoupeneOd.NonAutoSizeHeight = 21
        Me.dtNakoupeneOd.Size = New System.Drawing.Size(98, 21)
        Me.dtNakoupeneOd.TabIndex = 478
        '
        'dtNeprodaneDo
        '
        Me.dtNeprodaneDo.DateButtons.Add(DateButton4)
        Me.dtNeprodaneDo.Location = New System.Drawing.Point(389, 341)
        Me.dtNeprodaneDo.Name = "dtNeprodaneDo"
        Me.dtNeprodaneDo.NonAutoSizeHeight = 21
        Me.dtNeprodaneDo.Size = New System.Drawing.Size(98, 21)
        Me.dtNeprodaneDo.TabIndex = 479
        '
        'dtNakoupeneDo
        '
        Me.dtNakoupeneDo.DateButtons.Add(DateButton5)
        Me.dtNakoupeneDo.Location = New System.Drawing.Point(389, 365)
        Me.dtNakoupeneDo.Name = "dtNakoupeneDo"
        Me.dtNakoupeneDo.NonAutoSizeHeight = 21
        Me.dtNakoupeneDo.Size = New System.Drawing.Size(98, 21)
        Me.dtNakoupeneDo.TabIndex = 480
        '
        'UltraLabel3
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance20
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(331, 367)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel3.TabIndex = 481
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "do :"
        '
        'UltraLabel5
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance21
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(331, 343)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(52, 19)
        Me.UltraLabel5.TabIndex = 482
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "do :"
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 3, 28, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2016, 3, 28, 0, 0, 0, 0)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(544, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Today
        Me.IFormMainBar1.TabIndex = 483
        Me.IFormMainBar1.Text = "Filtr výběru"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'frmFiltrKaret
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(544, 472)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.dtNakoupeneDo)
        Me.Controls.Add(Me.dtNeprodaneDo)
        Me.Controls.Add(Me.dtNakoupeneOd)
        Me.Controls.Add(Me.dtNeprodaneOd)
        Me.Controls.Add(Me.chkNakoupeneZbozi)
        Me.Controls.Add(Me.chkNeprodaneZbozi)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtMaximumDo)
        Me.Controls.Add(Me.txtMaximumOd)
        Me.Controls.Add(Me.chkMaximum)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.txtMinimumDo)
        Me.Controls.Add(Me.txtMinimumOd)
        Me.Controls.Add(Me.chkMinimum)
        Me.Controls.Add(Me.dtPosledniPohyb)
        Me.Controls.Add(Me.chkKartyBezPohybu_Datum)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.txtKartyBezPohybu_Dny)
        Me.Controls.Add(Me.chkKartyBezPohybu_Dny)
        Me.Controls.Add(Me.txtZnacka)
        Me.Controls.Add(Me.chkZnacka)
        Me.Controls.Add(Me.txtDodavatel)
        Me.Controls.Add(Me.chkDodavatel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkKartySeZustatkem)
        Me.Controls.Add(Me.lblMena3)
        Me.Controls.Add(Me.lblMena1)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.txtNakCenaDo)
        Me.Controls.Add(Me.txtNakCenaOd)
        Me.Controls.Add(Me.chkNakCena)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.chkFilterEnabled)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtCodeTo)
        Me.Controls.Add(Me.TxtCodeFrom)
        Me.Controls.Add(Me.chkCode)
        Me.Controls.Add(Me.chkArchived)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFiltrKaret"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Filtr výběru skladových karet"
        CType(Me.chkArchived, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCodeFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCodeTo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkFilterEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.txtNakCenaDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNakCenaOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNakCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKartySeZustatkem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKartyBezPohybu_Dny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKartyBezPohybu_Dny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKartyBezPohybu_Datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtPosledniPohyb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinimumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMinimumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMinimum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaximumDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMaximumOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMaximum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNeprodaneZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNakoupeneZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtNeprodaneOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtNakoupeneOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtNeprodaneDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtNakoupeneDo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkArchived As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkCode As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents TxtCodeFrom As Ixleza.Controls.ITextEditor
    Friend WithEvents txtCodeTo As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents chkFilterEnabled As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents optArchivedHide As Ixleza.Controls.IStandardOption
    Friend WithEvents optArchivedShow As Ixleza.Controls.IStandardOption
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtNakCenaDo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtNakCenaOd As Ixleza.Controls.ITextEditor
    Friend WithEvents chkNakCena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents chkKartySeZustatkem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optNenulovyStavHide As Ixleza.Controls.IStandardOption
    Friend WithEvents optNenulovyStavView As Ixleza.Controls.IStandardOption
    Friend WithEvents txtDodavatel As Ixleza.Controls.ITextEditor
    Friend WithEvents chkDodavatel As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtZnacka As Ixleza.Controls.ITextEditor
    Friend WithEvents chkZnacka As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtKartyBezPohybu_Dny As Ixleza.Controls.ITextEditor
    Friend WithEvents chkKartyBezPohybu_Dny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents chkKartyBezPohybu_Datum As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtPosledniPohyb As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtMinimumDo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMinimumOd As Ixleza.Controls.ITextEditor
    Friend WithEvents chkMinimum As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtMaximumDo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtMaximumOd As Ixleza.Controls.ITextEditor
    Friend WithEvents chkMaximum As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNeprodaneZbozi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNakoupeneZbozi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtNeprodaneOd As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents dtNakoupeneOd As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents dtNeprodaneDo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents dtNakoupeneDo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
