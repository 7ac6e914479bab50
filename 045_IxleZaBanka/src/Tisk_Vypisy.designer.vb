<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_Vypisy
    Inherits Ixleza.Controls.IForm

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboKvalita As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboZdrojPapiru As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnSeting As Ixleza.Controls.IStandardButton
    Friend WithEvents dt_ToDokl As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents dt_FromDokl As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents Tisk_Vypisy_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents bu As Core.Setting.ActiveXControls.sctlSetBankovniUcty

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_Vypisy))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnSeting = New Ixleza.Controls.IStandardButton()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.CboKvalita = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.CboZdrojPapiru = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dt_ToDokl = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.dt_FromDokl = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnTisk = New Ixleza.Controls.IStandardButton()
        Me.BtnNahled = New Ixleza.Controls.IStandardButton()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Tisk_Vypisy_Fill_Panel = New System.Windows.Forms.Panel()
        Me.bu = New Core.Setting.ActiveXControls.sctlSetBankovniUcty()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.CboKvalita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboZdrojPapiru, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dt_ToDokl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_FromDokl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.Tisk_Vypisy_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.BtnSeting)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Controls.Add(Me.CboDokument)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.nm_Kopie)
        Me.UltraTabPageControl1.Controls.Add(Me.CboTiskarna)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(2, 24)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(564, 50)
        '
        'BtnSeting
        '
        Me.BtnSeting.AutoTranslate = True
        Me.BtnSeting.Location = New System.Drawing.Point(496, 4)
        Me.BtnSeting.Name = "BtnSeting"
        Me.BtnSeting.ShowOutline = False
        Me.BtnSeting.Size = New System.Drawing.Size(64, 20)
        Me.BtnSeting.TabIndex = 335
        Me.BtnSeting.Tag = "<LS:207#>"
        Me.BtnSeting.Text = "Nastavení"
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance1
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(6, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:206#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance2
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(450, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:208#>"
        Me.Label3.Text = "Kopie :"
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(86, 4)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(410, 19)
        Me.CboDokument.TabIndex = 251
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Label2
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance3
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:205#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AcceptNegative = False
        Me.nm_Kopie.AutoSize = False
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.IsCurrencyEditor = False
        Me.nm_Kopie.Location = New System.Drawing.Point(496, 26)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nm_Kopie.PromptChar = " "c
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = 1.0R
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(86, 26)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(362, 19)
        Me.CboTiskarna.TabIndex = 250
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Label5)
        Me.UltraTabPageControl2.Controls.Add(Me.CboKvalita)
        Me.UltraTabPageControl2.Controls.Add(Me.Label4)
        Me.UltraTabPageControl2.Controls.Add(Me.CboZdrojPapiru)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(564, 50)
        '
        'Label5
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance4
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(8, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Tag = "<LS:210#>"
        Me.Label5.Text = "Zdroj papíru :"
        '
        'CboKvalita
        '
        Me.CboKvalita.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboKvalita.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboKvalita.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKvalita.Location = New System.Drawing.Point(142, 4)
        Me.CboKvalita.Name = "CboKvalita"
        Me.CboKvalita.Size = New System.Drawing.Size(270, 19)
        Me.CboKvalita.TabIndex = 252
        Me.CboKvalita.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Label4
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance5
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(8, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(132, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Tag = "<LS:209#>"
        Me.Label4.Text = "Kvalita :"
        '
        'CboZdrojPapiru
        '
        Me.CboZdrojPapiru.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZdrojPapiru.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboZdrojPapiru.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboZdrojPapiru.Location = New System.Drawing.Point(142, 26)
        Me.CboZdrojPapiru.Name = "CboZdrojPapiru"
        Me.CboZdrojPapiru.Size = New System.Drawing.Size(268, 19)
        Me.CboZdrojPapiru.TabIndex = 253
        Me.CboZdrojPapiru.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dt_ToDokl)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.dt_FromDokl)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 262)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(568, 52)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<LS:202#>"
        Me.GroupBox2.Text = "Další možnosti"
        '
        'dt_ToDokl
        '
        Me.dt_ToDokl.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.dt_ToDokl.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007ScrollbarButton
        Me.dt_ToDokl.DateButtons.Add(DateButton1)
        Me.dt_ToDokl.Location = New System.Drawing.Point(316, 22)
        Me.dt_ToDokl.Name = "dt_ToDokl"
        Me.dt_ToDokl.NonAutoSizeHeight = 23
        Me.dt_ToDokl.Size = New System.Drawing.Size(98, 21)
        Me.dt_ToDokl.TabIndex = 251
        Me.dt_ToDokl.Value = New Date(2003, 10, 11, 0, 0, 0, 0)
        '
        'Label6
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance6
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(232, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 21)
        Me.Label6.TabIndex = 250
        Me.Label6.Tag = "<LS:204#>"
        Me.Label6.Text = "Do :"
        '
        'dt_FromDokl
        '
        Me.dt_FromDokl.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.dt_FromDokl.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007ScrollbarButton
        Me.dt_FromDokl.DateButtons.Add(DateButton2)
        Me.dt_FromDokl.Location = New System.Drawing.Point(124, 20)
        Me.dt_FromDokl.Name = "dt_FromDokl"
        Me.dt_FromDokl.NonAutoSizeHeight = 23
        Me.dt_FromDokl.Size = New System.Drawing.Size(104, 21)
        Me.dt_FromDokl.TabIndex = 249
        Me.dt_FromDokl.Value = New Date(2003, 10, 11, 0, 0, 0, 0)
        '
        'Label7
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance7
        Me.Label7.AutoTranslate = True
        Me.Label7.Location = New System.Drawing.Point(10, 20)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 21)
        Me.Label7.TabIndex = 248
        Me.Label7.Tag = "<LS:203#>"
        Me.Label7.Text = "Datum výpisu od :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(505, 352)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:213#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.Image = resources.GetObject("Appearance8.Image")
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance8
        Me.BtnTisk.AutoTranslate = True
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(319, 352)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(88, 28)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:211#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'BtnNahled
        '
        Me.BtnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.Image = resources.GetObject("Appearance9.Image")
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance9
        Me.BtnNahled.AutoTranslate = True
        Me.BtnNahled.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNahled.Location = New System.Drawing.Point(413, 352)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(88, 28)
        Me.BtnNahled.TabIndex = 279
        Me.BtnNahled.Tag = "<LS:212#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Location = New System.Drawing.Point(10, 184)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(568, 76)
        Me.UltraTabControl1.TabIndex = 334
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Možnosti"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Nastavení"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(564, 50)
        '
        'Tisk_Vypisy_Fill_Panel
        '
        Me.Tisk_Vypisy_Fill_Panel.Controls.Add(Me.bu)
        Me.Tisk_Vypisy_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Tisk_Vypisy_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Tisk_Vypisy_Fill_Panel.Controls.Add(Me.BtnTisk)
        Me.Tisk_Vypisy_Fill_Panel.Controls.Add(Me.BtnNahled)
        Me.Tisk_Vypisy_Fill_Panel.Controls.Add(Me.GroupBox2)
        Me.Tisk_Vypisy_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_Vypisy_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_Vypisy_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Tisk_Vypisy_Fill_Panel.Name = "Tisk_Vypisy_Fill_Panel"
        Me.Tisk_Vypisy_Fill_Panel.Size = New System.Drawing.Size(597, 383)
        Me.Tisk_Vypisy_Fill_Panel.TabIndex = 0
        '
        'bu
        '
        Me.bu.Location = New System.Drawing.Point(10, 2)
        Me.bu.Name = "bu"
        Me.bu.Size = New System.Drawing.Size(568, 178)
        Me.bu.TabIndex = 335
        Me.bu.Tag = 0
        '
        'Tisk_Vypisy
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(597, 383)
        Me.Controls.Add(Me.Tisk_Vypisy_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_Vypisy"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:201#>"
        Me.Text = "Tisk"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.CboKvalita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboZdrojPapiru, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.dt_ToDokl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_FromDokl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.Tisk_Vypisy_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
