<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIOS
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIOS))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.IButton2 = New Ixleza.Controls.IStandardButton
        Me.lStatistikaStavuDod = New Ixleza.Controls.IStandardButton
        Me.BtnVyberDod = New Ixleza.Controls.IStandardButton
        Me.IButton3 = New Ixleza.Controls.IStandardButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.nmCenikProcenta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.cboMenaCeniku = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkPouzivatPrefix = New Ixleza.Controls.IStandardCheckBox
        Me.chkPouzivatVyrobce = New Ixleza.Controls.IStandardCheckBox
        Me.lblIDDodavatele = New Ixleza.Controls.ILabel
        Me.lblNazevDodavatele = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Synaptic_Kontakty_Ceniky_Polozky1 = New Ixleza.Partneri.Synaptic_Kontakty_Ceniky_Polozky
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel15 = New System.Windows.Forms.Panel
        Me.CtlPravidla1 = New IxleZa.Sklad.ctlPravidlaVyrobcu
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel16 = New System.Windows.Forms.Panel
        Me.CtlPravidlaParovaci1 = New IxleZa.Sklad.ctlPravidlaParovaci
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel19 = New System.Windows.Forms.Panel
        Me.CtlMinicross1 = New Ixleza.Partneri.ctlMinicross
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel17 = New System.Windows.Forms.Panel
        Me.CtlUnidentifiedBrands1 = New IxleZa.Sklad.ctlUnidentifiedBrands
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel18 = New System.Windows.Forms.Panel
        Me.CtlUnpairedItems1 = New IxleZa.Sklad.ctlUnpairedItems
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel20 = New System.Windows.Forms.Panel
        Me.CtlStatistiky1 = New IxleZa.Sklad.ctlStatistiky
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel_1 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.tbMain = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel14_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me._Panel14_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel14_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel14_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel14_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel13_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me._Panel13_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel13_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel13_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel13_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel11_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.Panel10_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.Panel7_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.Panel5_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.UltraTabPageControl15.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nmCenikProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMenaCeniku, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPouzivatPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPouzivatVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.UltraTabPageControl14.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel_1.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel_1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMain.SuspendLayout()
        Me.Panel14_Fill_Panel.SuspendLayout()
        Me.Panel13_Fill_Panel.SuspendLayout()
        Me.Panel11_Fill_Panel.SuspendLayout()
        Me.Panel10_Fill_Panel.SuspendLayout()
        Me.Panel7_Fill_Panel.SuspendLayout()
        Me.Panel5_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(0, 31)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(1028, 601)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.IButton2)
        Me.Panel5.Controls.Add(Me.lStatistikaStavuDod)
        Me.Panel5.Controls.Add(Me.BtnVyberDod)
        Me.Panel5.Controls.Add(Me.IButton3)
        Me.Panel5.Controls.Add(Me.GroupBox1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1028, 601)
        Me.Panel5.TabIndex = 0
        '
        'IButton2
        '
        Me.IButton2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.Image = My.Resources.Resources.Datasource
        Me.IButton2.Appearance = Appearance1
        Me.IButton2.AutoTranslate = True
        Me.IButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Windows7Button
        Me.IButton2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IButton2.ImageSize = New System.Drawing.Size(23, 23)
        Me.IButton2.ImageTransparentColor = System.Drawing.Color.Empty
        Me.IButton2.Location = New System.Drawing.Point(212, 158)
        Me.IButton2.Name = "IButton2"
        Me.IButton2.Size = New System.Drawing.Size(184, 44)
        Me.IButton2.TabIndex = 370
        Me.IButton2.Tag = "<LS:477#>"
        Me.IButton2.Text = "Doplnit ID_Vyrobce na produktové karty skupin"
        '
        'lStatistikaStavuDod
        '
        Me.lStatistikaStavuDod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.lStatistikaStavuDod.Appearance = Appearance2
        Me.lStatistikaStavuDod.AutoTranslate = True
        Me.lStatistikaStavuDod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Windows7Button
        Me.lStatistikaStavuDod.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lStatistikaStavuDod.ImageTransparentColor = System.Drawing.Color.Empty
        Me.lStatistikaStavuDod.Location = New System.Drawing.Point(212, 257)
        Me.lStatistikaStavuDod.Name = "lStatistikaStavuDod"
        Me.lStatistikaStavuDod.Size = New System.Drawing.Size(184, 43)
        Me.lStatistikaStavuDod.TabIndex = 407
        Me.lStatistikaStavuDod.Tag = "<LS:477#>"
        Me.lStatistikaStavuDod.Text = "Statistika stavů dodavatelů"
        '
        'BtnVyberDod
        '
        Me.BtnVyberDod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.BtnVyberDod.Appearance = Appearance3
        Me.BtnVyberDod.AutoTranslate = True
        Me.BtnVyberDod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Windows7Button
        Me.BtnVyberDod.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnVyberDod.ImageTransparentColor = System.Drawing.Color.Empty
        Me.BtnVyberDod.Location = New System.Drawing.Point(212, 16)
        Me.BtnVyberDod.Name = "BtnVyberDod"
        Me.BtnVyberDod.Size = New System.Drawing.Size(184, 51)
        Me.BtnVyberDod.TabIndex = 366
        Me.BtnVyberDod.Tag = "<LS:477#>"
        Me.BtnVyberDod.Text = "Vybrat dodavatele "
        '
        'IButton3
        '
        Me.IButton3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.IButton3.Appearance = Appearance4
        Me.IButton3.AutoTranslate = True
        Me.IButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Windows7Button
        Me.IButton3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.IButton3.ImageSize = New System.Drawing.Size(23, 23)
        Me.IButton3.ImageTransparentColor = System.Drawing.Color.Empty
        Me.IButton3.Location = New System.Drawing.Point(211, 207)
        Me.IButton3.Name = "IButton3"
        Me.IButton3.Size = New System.Drawing.Size(184, 44)
        Me.IButton3.TabIndex = 369
        Me.IButton3.Tag = "<LS:477#>"
        Me.IButton3.Text = "Vytvorit minicross"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.UltraLabel15)
        Me.GroupBox1.Controls.Add(Me.nmCenikProcenta)
        Me.GroupBox1.Controls.Add(Me.UltraLabel4)
        Me.GroupBox1.Controls.Add(Me.cboMenaCeniku)
        Me.GroupBox1.Controls.Add(Me.chkPouzivatPrefix)
        Me.GroupBox1.Controls.Add(Me.chkPouzivatVyrobce)
        Me.GroupBox1.Controls.Add(Me.lblIDDodavatele)
        Me.GroupBox1.Controls.Add(Me.lblNazevDodavatele)
        Me.GroupBox1.Location = New System.Drawing.Point(27, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(179, 280)
        Me.GroupBox1.TabIndex = 366
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vybrany dodavatel"
        '
        'UltraLabel15
        '
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance5
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(29, 145)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(129, 28)
        Me.UltraLabel15.TabIndex = 405
        Me.UltraLabel15.Tag = ""
        Me.UltraLabel15.Text = "Automaticky navýšit ceník o"
        '
        'nmCenikProcenta
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.nmCenikProcenta.Appearance = Appearance6
        Me.nmCenikProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCenikProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Windows7Button
        Me.nmCenikProcenta.FormatString = "#0.00"
        Me.nmCenikProcenta.Location = New System.Drawing.Point(59, 176)
        Me.nmCenikProcenta.MaskInput = "-nnn.nn"
        Me.nmCenikProcenta.MaxValue = 365
        Me.nmCenikProcenta.MinValue = 0
        Me.nmCenikProcenta.Name = "nmCenikProcenta"
        Me.nmCenikProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenikProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenikProcenta.ReadOnly = True
        Me.nmCenikProcenta.Size = New System.Drawing.Size(76, 19)
        Me.nmCenikProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmCenikProcenta.TabIndex = 406
        '
        'UltraLabel4
        '
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance7
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(29, 80)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(129, 29)
        Me.UltraLabel4.TabIndex = 403
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Měna nákupního ceníku dodavatele:"
        '
        'cboMenaCeniku
        '
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.cboMenaCeniku.Appearance = Appearance8
        Me.cboMenaCeniku.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMenaCeniku.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Windows7Button
        Me.cboMenaCeniku.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboMenaCeniku.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMenaCeniku.Location = New System.Drawing.Point(59, 115)
        Me.cboMenaCeniku.Name = "cboMenaCeniku"
        Me.cboMenaCeniku.ReadOnly = True
        Me.cboMenaCeniku.Size = New System.Drawing.Size(76, 19)
        Me.cboMenaCeniku.TabIndex = 404
        Me.cboMenaCeniku.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPouzivatPrefix
        '
        Me.chkPouzivatPrefix.AccessibleName = "Editors"
        Appearance9.TextHAlignAsString = "Center"
        Me.chkPouzivatPrefix.Appearance = Appearance9
        Me.chkPouzivatPrefix.AutoTranslate = True
        Me.chkPouzivatPrefix.BackColor = System.Drawing.Color.Transparent
        Me.chkPouzivatPrefix.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPouzivatPrefix.Enabled = False
        Me.chkPouzivatPrefix.Location = New System.Drawing.Point(6, 249)
        Me.chkPouzivatPrefix.Name = "chkPouzivatPrefix"
        Me.chkPouzivatPrefix.Size = New System.Drawing.Size(167, 21)
        Me.chkPouzivatPrefix.TabIndex = 402
        Me.chkPouzivatPrefix.Tag = ""
        Me.chkPouzivatPrefix.Text = "Dodavatel používá prefix"
        '
        'chkPouzivatVyrobce
        '
        Me.chkPouzivatVyrobce.AccessibleName = "Editors"
        Appearance10.TextHAlignAsString = "Center"
        Me.chkPouzivatVyrobce.Appearance = Appearance10
        Me.chkPouzivatVyrobce.AutoTranslate = True
        Me.chkPouzivatVyrobce.BackColor = System.Drawing.Color.Transparent
        Me.chkPouzivatVyrobce.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPouzivatVyrobce.Enabled = False
        Me.chkPouzivatVyrobce.Location = New System.Drawing.Point(8, 201)
        Me.chkPouzivatVyrobce.Name = "chkPouzivatVyrobce"
        Me.chkPouzivatVyrobce.Size = New System.Drawing.Size(165, 42)
        Me.chkPouzivatVyrobce.TabIndex = 391
        Me.chkPouzivatVyrobce.Tag = ""
        Me.chkPouzivatVyrobce.Text = "Dodavatel používá název výrobce (značku)"
        '
        'lblIDDodavatele
        '
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.Name = "Tahoma"
        Appearance11.FontData.SizeInPoints = 9.0!
        Appearance11.TextHAlignAsString = "Center"
        Me.lblIDDodavatele.Appearance = Appearance11
        Me.lblIDDodavatele.AutoTranslate = True
        Me.lblIDDodavatele.Location = New System.Drawing.Point(6, 20)
        Me.lblIDDodavatele.Name = "lblIDDodavatele"
        Me.lblIDDodavatele.Size = New System.Drawing.Size(167, 18)
        Me.lblIDDodavatele.TabIndex = 39
        Me.lblIDDodavatele.Text = "Id"
        '
        'lblNazevDodavatele
        '
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.FontData.SizeInPoints = 9.0!
        Appearance12.TextHAlignAsString = "Center"
        Me.lblNazevDodavatele.Appearance = Appearance12
        Me.lblNazevDodavatele.AutoTranslate = True
        Me.lblNazevDodavatele.Location = New System.Drawing.Point(6, 44)
        Me.lblNazevDodavatele.Name = "lblNazevDodavatele"
        Me.lblNazevDodavatele.Size = New System.Drawing.Size(167, 18)
        Me.lblNazevDodavatele.TabIndex = 38
        Me.lblNazevDodavatele.Text = "Nazev"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(1028, 601)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.Synaptic_Kontakty_Ceniky_Polozky1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1028, 601)
        Me.Panel6.TabIndex = 1
        '
        'Synaptic_Kontakty_Ceniky_Polozky1
        '
        Me.Synaptic_Kontakty_Ceniky_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Kontakty_Ceniky_Polozky1.IDDodavatel = -1
        Me.Synaptic_Kontakty_Ceniky_Polozky1.Initialized = False
        Me.Synaptic_Kontakty_Ceniky_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Kontakty_Ceniky_Polozky1.Name = "Synaptic_Kontakty_Ceniky_Polozky1"
        Me.Synaptic_Kontakty_Ceniky_Polozky1.Size = New System.Drawing.Size(1028, 601)
        Me.Synaptic_Kontakty_Ceniky_Polozky1.TabIndex = 0
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel15)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(1028, 594)
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel15.Controls.Add(Me.CtlPravidla1)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(1028, 594)
        Me.Panel15.TabIndex = 2
        '
        'CtlPravidla1
        '
        Me.CtlPravidla1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPravidla1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPravidla1.Name = "CtlPravidla1"
        Me.CtlPravidla1.Size = New System.Drawing.Size(1028, 594)
        Me.CtlPravidla1.TabIndex = 279
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.Panel16)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(1028, 594)
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel16.Controls.Add(Me.CtlPravidlaParovaci1)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(0, 0)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(1028, 594)
        Me.Panel16.TabIndex = 3
        '
        'CtlPravidlaParovaci1
        '
        Me.CtlPravidlaParovaci1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPravidlaParovaci1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPravidlaParovaci1.Name = "CtlPravidlaParovaci1"
        Me.CtlPravidlaParovaci1.Size = New System.Drawing.Size(1028, 594)
        Me.CtlPravidlaParovaci1.TabIndex = 279
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Controls.Add(Me.Panel19)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(1028, 594)
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel19.Controls.Add(Me.CtlMinicross1)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel19.Location = New System.Drawing.Point(0, 0)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(1028, 594)
        Me.Panel19.TabIndex = 3
        '
        'CtlMinicross1
        '
        Me.CtlMinicross1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlMinicross1.IDDodavatel = -1
        Me.CtlMinicross1.Initialized = False
        Me.CtlMinicross1.Location = New System.Drawing.Point(0, 0)
        Me.CtlMinicross1.Name = "CtlMinicross1"
        Me.CtlMinicross1.Size = New System.Drawing.Size(1028, 594)
        Me.CtlMinicross1.TabIndex = 0
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Controls.Add(Me.Panel17)
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(1028, 594)
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel17.Controls.Add(Me.CtlUnidentifiedBrands1)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(1028, 594)
        Me.Panel17.TabIndex = 3
        '
        'CtlUnidentifiedBrands1
        '
        Me.CtlUnidentifiedBrands1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlUnidentifiedBrands1.Location = New System.Drawing.Point(0, 0)
        Me.CtlUnidentifiedBrands1.Name = "CtlUnidentifiedBrands1"
        Me.CtlUnidentifiedBrands1.Size = New System.Drawing.Size(1028, 594)
        Me.CtlUnidentifiedBrands1.TabIndex = 0
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.Panel18)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(1028, 594)
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel18.Controls.Add(Me.CtlUnpairedItems1)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(0, 0)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(1028, 594)
        Me.Panel18.TabIndex = 3
        '
        'CtlUnpairedItems1
        '
        Me.CtlUnpairedItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlUnpairedItems1.Location = New System.Drawing.Point(0, 0)
        Me.CtlUnpairedItems1.Name = "CtlUnpairedItems1"
        Me.CtlUnpairedItems1.Size = New System.Drawing.Size(1028, 594)
        Me.CtlUnpairedItems1.TabIndex = 0
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.Panel20)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(1028, 594)
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel20.Controls.Add(Me.CtlStatistiky1)
        Me.Panel20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel20.Location = New System.Drawing.Point(0, 0)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(1028, 594)
        Me.Panel20.TabIndex = 3
        '
        'CtlStatistiky1
        '
        Me.CtlStatistiky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlStatistiky1.Location = New System.Drawing.Point(0, 0)
        Me.CtlStatistiky1.Name = "CtlStatistiky1"
        Me.CtlStatistiky1.Size = New System.Drawing.Size(1028, 594)
        Me.CtlStatistiky1.TabIndex = 279
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(1028, 594)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel_1)
        Me.Panel1.Location = New System.Drawing.Point(44, 236)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(200, 100)
        Me.Panel1.TabIndex = 458
        '
        'Panel1_Fill_Panel_1
        '
        '
        'Panel1_Fill_Panel_1.ClientArea
        '
        Me.Panel1_Fill_Panel_1.ClientArea.Controls.Add(Me.UltraSplitter1)
        Me.Panel1_Fill_Panel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel_1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1_Fill_Panel_1.Name = "Panel1_Fill_Panel_1"
        Me.Panel1_Fill_Panel_1.Size = New System.Drawing.Size(200, 100)
        Me.Panel1_Fill_Panel_1.TabIndex = 0
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.Location = New System.Drawing.Point(0, 0)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 0
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 100)
        Me.UltraSplitter1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1028, 637)
        Me.Panel2.TabIndex = 459
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.tbMain)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Panel4.Size = New System.Drawing.Size(1028, 637)
        Me.Panel4.TabIndex = 2
        '
        'tbMain
        '
        Me.tbMain.AccessibleName = ""
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance13.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Appearance13.FontData.BoldAsString = "False"
        Me.tbMain.ActiveTabAppearance = Appearance13
        Me.tbMain.AllowTabMoving = True
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.Color.Transparent
        Appearance14.BorderColor2 = System.Drawing.Color.Transparent
        Appearance14.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance14.FontData.SizeInPoints = 10.0!
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbMain.Appearance = Appearance14
        Me.tbMain.AutoTranslate = True
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.Color.Transparent
        Appearance15.BorderColor2 = System.Drawing.Color.Transparent
        Me.tbMain.ClientAreaAppearance = Appearance15
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl8)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl9)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl10)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl11)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl12)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl13)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl14)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl15)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Location = New System.Drawing.Point(0, 5)
        Me.tbMain.Name = "tbMain"
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance16.ForeColor = System.Drawing.Color.White
        Me.tbMain.SelectedTabAppearance = Appearance16
        Me.tbMain.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbMain.Size = New System.Drawing.Size(1028, 632)
        Me.tbMain.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(5)
        Me.tbMain.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.tbMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.tbMain.TabHeaderAreaAppearance = Appearance17
        Me.tbMain.TabIndex = 464
        Me.tbMain.TabPadding = New System.Drawing.Size(-4, 2)
        Me.tbMain.TabPageMargins.Bottom = 0
        Me.tbMain.TabPageMargins.Left = 0
        Me.tbMain.TabPageMargins.Right = 0
        Me.tbMain.TabPageMargins.Top = 5
        '
        'UltraTab1
        '
        Appearance18.Image = My.Resources.Resources.home__1_
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        UltraTab1.Appearance = Appearance18
        UltraTab1.Key = "Home"
        UltraTab1.TabPage = Me.UltraTabPageControl15
        UltraTab1.Text = ""
        '
        'UltraTab2
        '
        Appearance19.BorderColor = System.Drawing.Color.Transparent
        Appearance19.Image = My.Resources.Resources.dollar_currency_sign__1_
        UltraTab2.Appearance = Appearance19
        UltraTab2.Key = "Cenik"
        UltraTab2.TabPage = Me.UltraTabPageControl9
        UltraTab2.Text = "Ceník (zdroj. data)"
        '
        'UltraTab3
        '
        Appearance20.Image = My.Resources.Resources.process__1_
        UltraTab3.Appearance = Appearance20
        UltraTab3.Key = "PravidlaVyrobci"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Text = "Pravidla výrobců"
        '
        'UltraTab4
        '
        Appearance21.Image = My.Resources.Resources.process__1_
        UltraTab4.Appearance = Appearance21
        UltraTab4.Key = "PravidlaParovaci"
        UltraTab4.TabPage = Me.UltraTabPageControl10
        UltraTab4.Text = "Párovací pravidla"
        '
        'UltraTab5
        '
        Appearance22.Image = My.Resources.Resources.accept__1_
        UltraTab5.Appearance = Appearance22
        UltraTab5.Key = "Minicross"
        UltraTab5.TabPage = Me.UltraTabPageControl12
        UltraTab5.Text = "Převodník (minicross)"
        '
        'UltraTab6
        '
        Appearance23.Image = My.Resources.Resources.help__1_
        UltraTab6.Appearance = Appearance23
        UltraTab6.Key = "UnidentifiedBrands"
        UltraTab6.TabPage = Me.UltraTabPageControl14
        UltraTab6.Text = "Neidentifikovaní výrobci"
        '
        'UltraTab7
        '
        Appearance24.Image = My.Resources.Resources.help__1_
        UltraTab7.Appearance = Appearance24
        UltraTab7.Key = "NotPairedItems"
        UltraTab7.TabPage = Me.UltraTabPageControl11
        UltraTab7.Text = "Nespárované položky"
        '
        'UltraTab8
        '
        Appearance25.Image = My.Resources.Resources.chart__2_1
        UltraTab8.Appearance = Appearance25
        UltraTab8.Key = "Statistika"
        UltraTab8.TabPage = Me.UltraTabPageControl13
        UltraTab8.Text = "Statistika"
        '
        'UltraTab9
        '
        UltraTab9.Key = "shared"
        UltraTab9.TabPage = Me.UltraTabSharedControlsPage4
        UltraTab9.Text = "shared"
        UltraTab9.Visible = False
        Me.tbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8, UltraTab9})
        Me.tbMain.UseAppStyling = False
        Me.tbMain.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbMain.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(1028, 601)
        '
        'Panel14_Fill_Panel
        '
        Me.Panel14_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel14_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel14_Fill_Panel.Name = "Panel14_Fill_Panel"
        Me.Panel14_Fill_Panel.Size = New System.Drawing.Size(1000, 477)
        Me.Panel14_Fill_Panel.TabIndex = 0
        '
        '_Panel14_Toolbars_Dock_Area_Left
        '
        Me._Panel14_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel14_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel14_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel14_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel14_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Panel14_Toolbars_Dock_Area_Left.Name = "_Panel14_Toolbars_Dock_Area_Left"
        Me._Panel14_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 477)
        '
        '_Panel14_Toolbars_Dock_Area_Right
        '
        Me._Panel14_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel14_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel14_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel14_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel14_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1000, 27)
        Me._Panel14_Toolbars_Dock_Area_Right.Name = "_Panel14_Toolbars_Dock_Area_Right"
        Me._Panel14_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 477)
        '
        '_Panel14_Toolbars_Dock_Area_Top
        '
        Me._Panel14_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel14_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel14_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel14_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel14_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel14_Toolbars_Dock_Area_Top.Name = "_Panel14_Toolbars_Dock_Area_Top"
        Me._Panel14_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1000, 27)
        '
        '_Panel14_Toolbars_Dock_Area_Bottom
        '
        Me._Panel14_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel14_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel14_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel14_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel14_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 504)
        Me._Panel14_Toolbars_Dock_Area_Bottom.Name = "_Panel14_Toolbars_Dock_Area_Bottom"
        Me._Panel14_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1000, 0)
        '
        'Panel13_Fill_Panel
        '
        Me.Panel13_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel13_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel13_Fill_Panel.Name = "Panel13_Fill_Panel"
        Me.Panel13_Fill_Panel.Size = New System.Drawing.Size(1000, 477)
        Me.Panel13_Fill_Panel.TabIndex = 0
        '
        '_Panel13_Toolbars_Dock_Area_Left
        '
        Me._Panel13_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel13_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel13_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel13_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel13_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Panel13_Toolbars_Dock_Area_Left.Name = "_Panel13_Toolbars_Dock_Area_Left"
        Me._Panel13_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 477)
        '
        '_Panel13_Toolbars_Dock_Area_Right
        '
        Me._Panel13_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel13_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel13_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel13_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel13_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1000, 27)
        Me._Panel13_Toolbars_Dock_Area_Right.Name = "_Panel13_Toolbars_Dock_Area_Right"
        Me._Panel13_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 477)
        '
        '_Panel13_Toolbars_Dock_Area_Top
        '
        Me._Panel13_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel13_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel13_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel13_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel13_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel13_Toolbars_Dock_Area_Top.Name = "_Panel13_Toolbars_Dock_Area_Top"
        Me._Panel13_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1000, 27)
        '
        '_Panel13_Toolbars_Dock_Area_Bottom
        '
        Me._Panel13_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel13_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel13_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel13_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel13_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 504)
        Me._Panel13_Toolbars_Dock_Area_Bottom.Name = "_Panel13_Toolbars_Dock_Area_Bottom"
        Me._Panel13_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1000, 0)
        '
        'Panel11_Fill_Panel
        '
        Me.Panel11_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel11_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel11_Fill_Panel.Name = "Panel11_Fill_Panel"
        Me.Panel11_Fill_Panel.Size = New System.Drawing.Size(1000, 477)
        Me.Panel11_Fill_Panel.TabIndex = 0
        '
        'Panel10_Fill_Panel
        '
        Me.Panel10_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel10_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel10_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel10_Fill_Panel.Name = "Panel10_Fill_Panel"
        Me.Panel10_Fill_Panel.Size = New System.Drawing.Size(1000, 477)
        Me.Panel10_Fill_Panel.TabIndex = 0
        '
        'Panel7_Fill_Panel
        '
        Me.Panel7_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel7_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel7_Fill_Panel.Name = "Panel7_Fill_Panel"
        Me.Panel7_Fill_Panel.Size = New System.Drawing.Size(1000, 477)
        Me.Panel7_Fill_Panel.TabIndex = 0
        '
        'Panel5_Fill_Panel
        '
        Me.Panel5_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel5_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel5_Fill_Panel.Name = "Panel5_Fill_Panel"
        Me.Panel5_Fill_Panel.Size = New System.Drawing.Size(1000, 477)
        Me.Panel5_Fill_Panel.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 1, 11, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 1, 11, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Live
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.database
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1028, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.None
        Me.ICaptionEditForm1.TabIndex = 460
        Me.ICaptionEditForm1.Text = "IOS - Supplier data management"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'frmIOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1028, 672)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MainTabColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Name = "frmIOS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ixleza.IOS"
        Me.UltraTabPageControl15.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.nmCenikProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMenaCeniku, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPouzivatPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPouzivatVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel15.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.UltraTabPageControl14.ResumeLayout(False)
        Me.Panel17.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel_1.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel_1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMain.ResumeLayout(False)
        Me.Panel14_Fill_Panel.ResumeLayout(False)
        Me.Panel13_Fill_Panel.ResumeLayout(False)
        Me.Panel11_Fill_Panel.ResumeLayout(False)
        Me.Panel10_Fill_Panel.ResumeLayout(False)
        Me.Panel7_Fill_Panel.ResumeLayout(False)
        Me.Panel5_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblNazevDodavatele As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblIDDodavatele As Ixleza.Controls.ILabel
    Friend WithEvents BtnVyberDod As Ixleza.Controls.IStandardButton
    Friend WithEvents IButton3 As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1_Fill_Panel_1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel14_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel14_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel14_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel14_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel14_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel13_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel13_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel13_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel13_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel13_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel11_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel10_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel7_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel5_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents chkPouzivatVyrobce As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPouzivatPrefix As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboMenaCeniku As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents nmCenikProcenta As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents IButton2 As Ixleza.Controls.IStandardButton
    Friend WithEvents lStatistikaStavuDod As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents CtlPravidla1 As IxleZa.Sklad.ctlPravidlaVyrobcu
    Friend WithEvents CtlPravidlaParovaci1 As IxleZa.Sklad.ctlPravidlaParovaci
    Friend WithEvents CtlStatistiky1 As IxleZa.Sklad.ctlStatistiky
    Friend WithEvents tbMain As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents Panel17 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Synaptic_Kontakty_Ceniky_Polozky1 As Ixleza.Partneri.Synaptic_Kontakty_Ceniky_Polozky
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel18 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel19 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel20 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl14 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlMinicross1 As Ixleza.Partneri.ctlMinicross
    Friend WithEvents CtlUnidentifiedBrands1 As IxleZa.Sklad.ctlUnidentifiedBrands
    Friend WithEvents CtlUnpairedItems1 As IxleZa.Sklad.ctlUnpairedItems
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
End Class
