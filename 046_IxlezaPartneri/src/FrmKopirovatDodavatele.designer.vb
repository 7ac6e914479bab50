<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmKopirovatDodavatele
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkZpusobVypoctuCen As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents ChkMinicross As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkSlevyOdebratelu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkMinMax As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkProdKarty As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkSkladKarty As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents OptNahraditMinicross As Ixleza.Controls.IStandardOption
    Friend WithEvents FrmKopirovatDodavatele_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents OtDoplnitMinicross As Ixleza.Controls.IStandardOption

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmKopirovatDodavatele))
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.OtDoplnitMinicross = New Ixleza.Controls.IStandardOption()
        Me.OptNahraditMinicross = New Ixleza.Controls.IStandardOption()
        Me.ChkSkladKarty = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkProdKarty = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkSlevyOdebratelu = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkMinMax = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkMinicross = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkZpusobVypoctuCen = New Ixleza.Controls.IStandardCheckBox()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.FrmKopirovatDodavatele_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.ChkSkladKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkProdKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSlevyOdebratelu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMinMax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMinicross, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkZpusobVypoctuCen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmKopirovatDodavatele_Fill_Panel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(12, 23)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(607, 140)
        Me.AX_Zakaznik1.TabIndex = 7
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = False
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = True
        '
        'OtDoplnitMinicross
        '
        Me.OtDoplnitMinicross.AutoTranslate = True
        Me.OtDoplnitMinicross.Checked = True
        Me.OtDoplnitMinicross.Enabled = False
        Me.OtDoplnitMinicross.Location = New System.Drawing.Point(439, 213)
        Me.OtDoplnitMinicross.Name = "OtDoplnitMinicross"
        Me.OtDoplnitMinicross.Size = New System.Drawing.Size(72, 20)
        Me.OtDoplnitMinicross.TabIndex = 8
        Me.OtDoplnitMinicross.TabStop = True
        Me.OtDoplnitMinicross.Tag = "<LS:365#>"
        Me.OtDoplnitMinicross.Text = "Doplnit"
        '
        'OptNahraditMinicross
        '
        Me.OptNahraditMinicross.AutoTranslate = True
        Me.OptNahraditMinicross.Enabled = False
        Me.OptNahraditMinicross.Location = New System.Drawing.Point(513, 213)
        Me.OptNahraditMinicross.Name = "OptNahraditMinicross"
        Me.OptNahraditMinicross.Size = New System.Drawing.Size(72, 20)
        Me.OptNahraditMinicross.TabIndex = 7
        Me.OptNahraditMinicross.Tag = "<LS:366#>"
        Me.OptNahraditMinicross.Text = "Nahradit"
        '
        'ChkSkladKarty
        '
        Me.ChkSkladKarty.AutoTranslate = True
        Me.ChkSkladKarty.Location = New System.Drawing.Point(123, 257)
        Me.ChkSkladKarty.Name = "ChkSkladKarty"
        Me.ChkSkladKarty.Size = New System.Drawing.Size(314, 20)
        Me.ChkSkladKarty.TabIndex = 6
        Me.ChkSkladKarty.Tag = "<LS:368#>"
        Me.ChkSkladKarty.Text = "Vytvořit neexistující skladové karty (na aktuálním skladě)"
        '
        'ChkProdKarty
        '
        Me.ChkProdKarty.AutoTranslate = True
        Me.ChkProdKarty.Location = New System.Drawing.Point(107, 235)
        Me.ChkProdKarty.Name = "ChkProdKarty"
        Me.ChkProdKarty.Size = New System.Drawing.Size(330, 20)
        Me.ChkProdKarty.TabIndex = 5
        Me.ChkProdKarty.Tag = "<LS:367#>"
        Me.ChkProdKarty.Text = "Vytvořit neexistující produktové karty"
        '
        'ChkSlevyOdebratelu
        '
        Me.ChkSlevyOdebratelu.AutoTranslate = True
        Me.ChkSlevyOdebratelu.Location = New System.Drawing.Point(106, 302)
        Me.ChkSlevyOdebratelu.Name = "ChkSlevyOdebratelu"
        Me.ChkSlevyOdebratelu.Size = New System.Drawing.Size(330, 20)
        Me.ChkSlevyOdebratelu.TabIndex = 3
        Me.ChkSlevyOdebratelu.Tag = "<LS:370#>"
        Me.ChkSlevyOdebratelu.Text = "Zkopírovat dodatečné slevy odběratelů"
        '
        'ChkMinMax
        '
        Me.ChkMinMax.AutoTranslate = True
        Me.ChkMinMax.Location = New System.Drawing.Point(123, 279)
        Me.ChkMinMax.Name = "ChkMinMax"
        Me.ChkMinMax.Size = New System.Drawing.Size(314, 20)
        Me.ChkMinMax.TabIndex = 2
        Me.ChkMinMax.Tag = "<LS:369#>"
        Me.ChkMinMax.Text = "Zkopírovat nastavení minim a maxim"
        '
        'ChkMinicross
        '
        Me.ChkMinicross.AutoTranslate = True
        Me.ChkMinicross.Location = New System.Drawing.Point(107, 213)
        Me.ChkMinicross.Name = "ChkMinicross"
        Me.ChkMinicross.Size = New System.Drawing.Size(330, 20)
        Me.ChkMinicross.TabIndex = 1
        Me.ChkMinicross.Tag = "<LS:364#>"
        Me.ChkMinicross.Text = "Zkopírovat položky minicrossu"
        '
        'ChkZpusobVypoctuCen
        '
        Me.ChkZpusobVypoctuCen.AutoTranslate = True
        Me.ChkZpusobVypoctuCen.Location = New System.Drawing.Point(107, 191)
        Me.ChkZpusobVypoctuCen.Name = "ChkZpusobVypoctuCen"
        Me.ChkZpusobVypoctuCen.Size = New System.Drawing.Size(330, 20)
        Me.ChkZpusobVypoctuCen.TabIndex = 0
        Me.ChkZpusobVypoctuCen.Tag = "<LS:363#>"
        Me.ChkZpusobVypoctuCen.Text = "Zkopírovat nastavení způsobu výpočtu prodejních cen"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(560, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Tag = "<LS:372#>"
        Me.BtnCancel.Text = "Zavřít"
        Me.BtnCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(482, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 5
        Me.BtnOK.Tag = "<LS:371#>"
        Me.BtnOK.Text = "Kopírovat"
        Me.BtnOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FrmKopirovatDodavatele_Fill_Panel
        '
        Me.FrmKopirovatDodavatele_Fill_Panel.Controls.Add(Me.OtDoplnitMinicross)
        Me.FrmKopirovatDodavatele_Fill_Panel.Controls.Add(Me.AX_Zakaznik1)
        Me.FrmKopirovatDodavatele_Fill_Panel.Controls.Add(Me.OptNahraditMinicross)
        Me.FrmKopirovatDodavatele_Fill_Panel.Controls.Add(Me.ChkSkladKarty)
        Me.FrmKopirovatDodavatele_Fill_Panel.Controls.Add(Me.ChkZpusobVypoctuCen)
        Me.FrmKopirovatDodavatele_Fill_Panel.Controls.Add(Me.ChkProdKarty)
        Me.FrmKopirovatDodavatele_Fill_Panel.Controls.Add(Me.ChkMinicross)
        Me.FrmKopirovatDodavatele_Fill_Panel.Controls.Add(Me.ChkSlevyOdebratelu)
        Me.FrmKopirovatDodavatele_Fill_Panel.Controls.Add(Me.ChkMinMax)
        Me.FrmKopirovatDodavatele_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmKopirovatDodavatele_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmKopirovatDodavatele_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.FrmKopirovatDodavatele_Fill_Panel.Name = "FrmKopirovatDodavatele_Fill_Panel"
        Me.FrmKopirovatDodavatele_Fill_Panel.Size = New System.Drawing.Size(642, 373)
        Me.FrmKopirovatDodavatele_Fill_Panel.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.BtnCancel)
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 408)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(642, 44)
        Me.Panel2.TabIndex = 360
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(642, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 1, 21, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2016, 1, 21, 0, 0, 0, 0)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Search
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(642, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.ThisDay
        Me.IFormMainBar1.TabIndex = 370
        Me.IFormMainBar1.Text = "Kopírování nastavení dodavatele"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'FrmKopirovatDodavatele
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(642, 452)
        Me.Controls.Add(Me.FrmKopirovatDodavatele_Fill_Panel)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "FrmKopirovatDodavatele"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Zkopírovat nastavení dodavatele"
        CType(Me.ChkSkladKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkProdKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSlevyOdebratelu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMinMax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMinicross, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkZpusobVypoctuCen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmKopirovatDodavatele_Fill_Panel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
