<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_DPH_DanovePriznani
    Inherits Ixleza.Controls.IForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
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
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_DPH_DanovePriznani))
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CboRok_Mesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label27 = New Ixleza.Controls.ILabel()
        Me.OptMesic = New Ixleza.Controls.IStandardOption()
        Me.OptCtvrtleti = New Ixleza.Controls.IStandardOption()
        Me.CboRok_Ctvrtleti = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.CboCtvrtleti = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.CboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OptTyp_Radne = New Ixleza.Controls.IStandardOption()
        Me.OptTyp_Dodatecne = New Ixleza.Controls.IStandardOption()
        Me.OptTyp_Opravne = New Ixleza.Controls.IStandardOption()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OptPlatce_3 = New Ixleza.Controls.IStandardOption()
        Me.OptPlatce_1 = New Ixleza.Controls.IStandardOption()
        Me.OptPlatce_2 = New Ixleza.Controls.IStandardOption()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Label23 = New Ixleza.Controls.ILabel()
        Me.TxtStat = New Ixleza.Controls.ITextEditor()
        Me.Label22 = New Ixleza.Controls.ILabel()
        Me.TxtPSC = New Ixleza.Controls.ITextEditor()
        Me.Label21 = New Ixleza.Controls.ILabel()
        Me.TxtUlice = New Ixleza.Controls.ITextEditor()
        Me.Label20 = New Ixleza.Controls.ILabel()
        Me.TxtMesto = New Ixleza.Controls.ITextEditor()
        Me.Label12 = New Ixleza.Controls.ILabel()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.TxtFO_Titul = New Ixleza.Controls.ITextEditor()
        Me.TxtFO_Jmeno = New Ixleza.Controls.ITextEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.TxtFO_Prijmeni = New Ixleza.Controls.ITextEditor()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.TxtPO_Nazev3 = New Ixleza.Controls.ITextEditor()
        Me.TxtPO_Nazev2 = New Ixleza.Controls.ITextEditor()
        Me.Label17 = New Ixleza.Controls.ILabel()
        Me.TxtPO_Nazev1 = New Ixleza.Controls.ITextEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnCisMesto = New Ixleza.Controls.IStandardButton()
        Me.CboOkec = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.Label28 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.Label26 = New Ixleza.Controls.ILabel()
        Me.Label25 = New Ixleza.Controls.ILabel()
        Me.Label24 = New Ixleza.Controls.ILabel()
        Me.TxtNazevFU = New Ixleza.Controls.ITextEditor()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.Label19 = New Ixleza.Controls.ILabel()
        Me.TxtTelefon = New Ixleza.Controls.ITextEditor()
        Me.Label18 = New Ixleza.Controls.ILabel()
        Me.TxtSestavil = New Ixleza.Controls.ITextEditor()
        Me.TxtOpravnenaOsoba_Prijmeni = New Ixleza.Controls.ITextEditor()
        Me.Label15 = New Ixleza.Controls.ILabel()
        Me.TxtOpravnenaOsoba_Pozice = New Ixleza.Controls.ITextEditor()
        Me.Label14 = New Ixleza.Controls.ILabel()
        Me.TxtOpravnenaOsoba_Jmeno = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.BtnSeting = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnTisk = New Ixleza.Controls.IStandardButton()
        Me.BtnNahled = New Ixleza.Controls.IStandardButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.UltraTabControl3 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl4 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Tisk_DPH_DanovePriznani_Fill_Panel = New System.Windows.Forms.Panel()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.CboRok_Mesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboRok_Ctvrtleti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboCtvrtleti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.TxtStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPSC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUlice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFO_Titul, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFO_Jmeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtFO_Prijmeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPO_Nazev3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPO_Nazev2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPO_Nazev1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.CboOkec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazevFU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSestavil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOpravnenaOsoba_Prijmeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOpravnenaOsoba_Pozice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOpravnenaOsoba_Jmeno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl3.SuspendLayout()
        CType(Me.UltraTabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl4.SuspendLayout()
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(480, 261)
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel6.Location = New System.Drawing.Point(8, 120)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(464, 6)
        Me.UltraLabel6.TabIndex = 352
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel5.Location = New System.Drawing.Point(8, 66)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(464, 6)
        Me.UltraLabel5.TabIndex = 351
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CboRok_Mesic)
        Me.Panel3.Controls.Add(Me.Label27)
        Me.Panel3.Controls.Add(Me.OptMesic)
        Me.Panel3.Controls.Add(Me.OptCtvrtleti)
        Me.Panel3.Controls.Add(Me.CboRok_Ctvrtleti)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.CboCtvrtleti)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.CboMesic)
        Me.Panel3.Controls.Add(Me.Label16)
        Me.Panel3.Location = New System.Drawing.Point(6, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(470, 52)
        Me.Panel3.TabIndex = 350
        '
        'CboRok_Mesic
        '
        Me.CboRok_Mesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboRok_Mesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboRok_Mesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboRok_Mesic.Location = New System.Drawing.Point(220, 26)
        Me.CboRok_Mesic.Name = "CboRok_Mesic"
        Me.CboRok_Mesic.Size = New System.Drawing.Size(78, 19)
        Me.CboRok_Mesic.TabIndex = 343
        Me.CboRok_Mesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label27
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label27.Appearance = Appearance3
        Me.Label27.Location = New System.Drawing.Point(170, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 18)
        Me.Label27.TabIndex = 342
        Me.Label27.Tag = "<LS:158#>"
        Me.Label27.Text = "Rok :"
        '
        'OptMesic
        '
        Me.OptMesic.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptMesic.Location = New System.Drawing.Point(8, 28)
        Me.OptMesic.Name = "OptMesic"
        Me.OptMesic.Size = New System.Drawing.Size(160, 18)
        Me.OptMesic.TabIndex = 341
        Me.OptMesic.Tag = "<LS:156#>"
        Me.OptMesic.Text = "Měsíc"
        Me.OptMesic.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'OptCtvrtleti
        '
        Me.OptCtvrtleti.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptCtvrtleti.Checked = True
        Me.OptCtvrtleti.Location = New System.Drawing.Point(8, 8)
        Me.OptCtvrtleti.Name = "OptCtvrtleti"
        Me.OptCtvrtleti.Size = New System.Drawing.Size(160, 18)
        Me.OptCtvrtleti.TabIndex = 310
        Me.OptCtvrtleti.TabStop = True
        Me.OptCtvrtleti.Tag = "<LS:155#>"
        Me.OptCtvrtleti.Text = "Čtvrtletí :"
        Me.OptCtvrtleti.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'CboRok_Ctvrtleti
        '
        Me.CboRok_Ctvrtleti.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboRok_Ctvrtleti.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboRok_Ctvrtleti.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboRok_Ctvrtleti.Location = New System.Drawing.Point(220, 6)
        Me.CboRok_Ctvrtleti.Name = "CboRok_Ctvrtleti"
        Me.CboRok_Ctvrtleti.Size = New System.Drawing.Size(78, 19)
        Me.CboRok_Ctvrtleti.TabIndex = 291
        Me.CboRok_Ctvrtleti.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label10
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance4
        Me.Label10.Location = New System.Drawing.Point(170, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 18)
        Me.Label10.TabIndex = 290
        Me.Label10.Tag = "<LS:157#>"
        Me.Label10.Text = "Rok :"
        '
        'CboCtvrtleti
        '
        Me.CboCtvrtleti.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboCtvrtleti.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboCtvrtleti.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboCtvrtleti.Location = New System.Drawing.Point(366, 8)
        Me.CboCtvrtleti.Name = "CboCtvrtleti"
        Me.CboCtvrtleti.Size = New System.Drawing.Size(100, 19)
        Me.CboCtvrtleti.TabIndex = 293
        Me.CboCtvrtleti.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label9
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance5
        Me.Label9.Location = New System.Drawing.Point(300, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 18)
        Me.Label9.TabIndex = 292
        Me.Label9.Tag = "<LS:159#>"
        Me.Label9.Text = "Čtvrtletí :"
        '
        'CboMesic
        '
        Me.CboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMesic.Location = New System.Drawing.Point(366, 28)
        Me.CboMesic.Name = "CboMesic"
        Me.CboMesic.Size = New System.Drawing.Size(100, 19)
        Me.CboMesic.TabIndex = 352
        Me.CboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label16.Appearance = Appearance6
        Me.Label16.Location = New System.Drawing.Point(300, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(64, 18)
        Me.Label16.TabIndex = 351
        Me.Label16.Tag = "<LS:160#>"
        Me.Label16.Text = "Měsíc :"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.OptTyp_Radne)
        Me.Panel2.Controls.Add(Me.OptTyp_Dodatecne)
        Me.Panel2.Controls.Add(Me.OptTyp_Opravne)
        Me.Panel2.Location = New System.Drawing.Point(6, 78)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(468, 36)
        Me.Panel2.TabIndex = 349
        '
        'OptTyp_Radne
        '
        Me.OptTyp_Radne.Checked = True
        Me.OptTyp_Radne.Location = New System.Drawing.Point(6, 8)
        Me.OptTyp_Radne.Name = "OptTyp_Radne"
        Me.OptTyp_Radne.Size = New System.Drawing.Size(148, 18)
        Me.OptTyp_Radne.TabIndex = 342
        Me.OptTyp_Radne.TabStop = True
        Me.OptTyp_Radne.Tag = "<LS:161#>"
        Me.OptTyp_Radne.Text = "Řádné"
        '
        'OptTyp_Dodatecne
        '
        Me.OptTyp_Dodatecne.Location = New System.Drawing.Point(312, 8)
        Me.OptTyp_Dodatecne.Name = "OptTyp_Dodatecne"
        Me.OptTyp_Dodatecne.Size = New System.Drawing.Size(148, 18)
        Me.OptTyp_Dodatecne.TabIndex = 344
        Me.OptTyp_Dodatecne.Tag = "<LS:163#>"
        Me.OptTyp_Dodatecne.Text = "Dodatečné"
        '
        'OptTyp_Opravne
        '
        Me.OptTyp_Opravne.Location = New System.Drawing.Point(158, 8)
        Me.OptTyp_Opravne.Name = "OptTyp_Opravne"
        Me.OptTyp_Opravne.Size = New System.Drawing.Size(150, 18)
        Me.OptTyp_Opravne.TabIndex = 343
        Me.OptTyp_Opravne.Tag = "<LS:162#>"
        Me.OptTyp_Opravne.Text = "Opravné"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.OptPlatce_3)
        Me.Panel1.Controls.Add(Me.OptPlatce_1)
        Me.Panel1.Controls.Add(Me.OptPlatce_2)
        Me.Panel1.Location = New System.Drawing.Point(6, 132)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(466, 78)
        Me.Panel1.TabIndex = 348
        '
        'OptPlatce_3
        '
        Me.OptPlatce_3.Location = New System.Drawing.Point(6, 48)
        Me.OptPlatce_3.Name = "OptPlatce_3"
        Me.OptPlatce_3.Size = New System.Drawing.Size(454, 18)
        Me.OptPlatce_3.TabIndex = 347
        Me.OptPlatce_3.Tag = "<LS:166#>"
        Me.OptPlatce_3.Text = "Neplátce daně § 19/5,6, § 108"
        '
        'OptPlatce_1
        '
        Me.OptPlatce_1.Checked = True
        Me.OptPlatce_1.Location = New System.Drawing.Point(6, 8)
        Me.OptPlatce_1.Name = "OptPlatce_1"
        Me.OptPlatce_1.Size = New System.Drawing.Size(454, 18)
        Me.OptPlatce_1.TabIndex = 345
        Me.OptPlatce_1.TabStop = True
        Me.OptPlatce_1.Tag = "<LS:164#>"
        Me.OptPlatce_1.Text = "Plátce daně dle § 94"
        '
        'OptPlatce_2
        '
        Me.OptPlatce_2.Location = New System.Drawing.Point(6, 28)
        Me.OptPlatce_2.Name = "OptPlatce_2"
        Me.OptPlatce_2.Size = New System.Drawing.Size(454, 18)
        Me.OptPlatce_2.TabIndex = 346
        Me.OptPlatce_2.Tag = "<LS:165#>"
        Me.OptPlatce_2.Text = "Osoba identifikovaná k dani §96"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl4.Controls.Add(Me.Label23)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtStat)
        Me.UltraTabPageControl4.Controls.Add(Me.Label22)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtPSC)
        Me.UltraTabPageControl4.Controls.Add(Me.Label21)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtUlice)
        Me.UltraTabPageControl4.Controls.Add(Me.Label20)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtMesto)
        Me.UltraTabPageControl4.Controls.Add(Me.Label12)
        Me.UltraTabPageControl4.Controls.Add(Me.Label11)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtFO_Titul)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtFO_Jmeno)
        Me.UltraTabPageControl4.Controls.Add(Me.Label5)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtFO_Prijmeni)
        Me.UltraTabPageControl4.Controls.Add(Me.Label8)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtPO_Nazev3)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtPO_Nazev2)
        Me.UltraTabPageControl4.Controls.Add(Me.Label17)
        Me.UltraTabPageControl4.Controls.Add(Me.TxtPO_Nazev1)
        Me.UltraTabPageControl4.Controls.Add(Me.Label4)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(480, 261)
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 158)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(464, 6)
        Me.UltraLabel1.TabIndex = 309
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel2.Location = New System.Drawing.Point(6, 76)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(464, 6)
        Me.UltraLabel2.TabIndex = 308
        '
        'Label23
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label23.Appearance = Appearance7
        Me.Label23.Location = New System.Drawing.Point(4, 236)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(164, 20)
        Me.Label23.TabIndex = 297
        Me.Label23.Tag = "<LS:176#>"
        Me.Label23.Text = "Stát :"
        '
        'TxtStat
        '
        Me.TxtStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtStat.Location = New System.Drawing.Point(170, 236)
        Me.TxtStat.Name = "TxtStat"
        Me.TxtStat.Size = New System.Drawing.Size(302, 19)
        Me.TxtStat.TabIndex = 296
        '
        'Label22
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label22.Appearance = Appearance8
        Me.Label22.Location = New System.Drawing.Point(4, 214)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(164, 20)
        Me.Label22.TabIndex = 295
        Me.Label22.Tag = "<LS:175#>"
        Me.Label22.Text = "PSČ :"
        '
        'TxtPSC
        '
        Me.TxtPSC.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtPSC.Location = New System.Drawing.Point(170, 214)
        Me.TxtPSC.Name = "TxtPSC"
        Me.TxtPSC.Size = New System.Drawing.Size(78, 19)
        Me.TxtPSC.TabIndex = 294
        '
        'Label21
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.Label21.Appearance = Appearance9
        Me.Label21.Location = New System.Drawing.Point(4, 192)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(164, 20)
        Me.Label21.TabIndex = 293
        Me.Label21.Tag = "<LS:174#>"
        Me.Label21.Text = "Ulice :"
        '
        'TxtUlice
        '
        Me.TxtUlice.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtUlice.Location = New System.Drawing.Point(170, 192)
        Me.TxtUlice.Name = "TxtUlice"
        Me.TxtUlice.Size = New System.Drawing.Size(302, 19)
        Me.TxtUlice.TabIndex = 292
        '
        'Label20
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance10
        Me.Label20.Location = New System.Drawing.Point(4, 170)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(164, 20)
        Me.Label20.TabIndex = 291
        Me.Label20.Tag = "<LS:173#>"
        Me.Label20.Text = "Město :"
        '
        'TxtMesto
        '
        Me.TxtMesto.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtMesto.Location = New System.Drawing.Point(170, 170)
        Me.TxtMesto.Name = "TxtMesto"
        Me.TxtMesto.Size = New System.Drawing.Size(302, 19)
        Me.TxtMesto.TabIndex = 290
        '
        'Label12
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.Label12.Appearance = Appearance11
        Me.Label12.Location = New System.Drawing.Point(4, 132)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(164, 20)
        Me.Label12.TabIndex = 281
        Me.Label12.Tag = "<LS:172#>"
        Me.Label12.Text = "Titul :"
        '
        'Label11
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label11.Appearance = Appearance12
        Me.Label11.Location = New System.Drawing.Point(4, 110)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(164, 20)
        Me.Label11.TabIndex = 280
        Me.Label11.Tag = "<LS:171#>"
        Me.Label11.Text = "Jméno :"
        '
        'TxtFO_Titul
        '
        Me.TxtFO_Titul.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtFO_Titul.Location = New System.Drawing.Point(170, 132)
        Me.TxtFO_Titul.Name = "TxtFO_Titul"
        Me.TxtFO_Titul.Size = New System.Drawing.Size(76, 19)
        Me.TxtFO_Titul.TabIndex = 279
        '
        'TxtFO_Jmeno
        '
        Me.TxtFO_Jmeno.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtFO_Jmeno.Location = New System.Drawing.Point(170, 110)
        Me.TxtFO_Jmeno.Name = "TxtFO_Jmeno"
        Me.TxtFO_Jmeno.Size = New System.Drawing.Size(302, 19)
        Me.TxtFO_Jmeno.TabIndex = 278
        '
        'Label5
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance13
        Me.Label5.Location = New System.Drawing.Point(64, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 20)
        Me.Label5.TabIndex = 277
        Me.Label5.Tag = "<LS:170#>"
        Me.Label5.Text = "Příjmení :"
        '
        'TxtFO_Prijmeni
        '
        Me.TxtFO_Prijmeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtFO_Prijmeni.Location = New System.Drawing.Point(170, 88)
        Me.TxtFO_Prijmeni.Name = "TxtFO_Prijmeni"
        Me.TxtFO_Prijmeni.Size = New System.Drawing.Size(302, 19)
        Me.TxtFO_Prijmeni.TabIndex = 276
        '
        'Label8
        '
        Appearance14.TextHAlignAsString = "Left"
        Me.Label8.Appearance = Appearance14
        Me.Label8.Location = New System.Drawing.Point(4, 88)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 20)
        Me.Label8.TabIndex = 275
        Me.Label8.Tag = "<LS:169#>"
        Me.Label8.Text = "F. osoba"
        '
        'TxtPO_Nazev3
        '
        Me.TxtPO_Nazev3.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtPO_Nazev3.Location = New System.Drawing.Point(170, 50)
        Me.TxtPO_Nazev3.Name = "TxtPO_Nazev3"
        Me.TxtPO_Nazev3.Size = New System.Drawing.Size(302, 19)
        Me.TxtPO_Nazev3.TabIndex = 274
        '
        'TxtPO_Nazev2
        '
        Me.TxtPO_Nazev2.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtPO_Nazev2.Location = New System.Drawing.Point(170, 28)
        Me.TxtPO_Nazev2.Name = "TxtPO_Nazev2"
        Me.TxtPO_Nazev2.Size = New System.Drawing.Size(302, 19)
        Me.TxtPO_Nazev2.TabIndex = 273
        '
        'Label17
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label17.Appearance = Appearance15
        Me.Label17.Location = New System.Drawing.Point(64, 6)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 20)
        Me.Label17.TabIndex = 272
        Me.Label17.Tag = "<LS:168#>"
        Me.Label17.Text = "Obchodní jméno :"
        '
        'TxtPO_Nazev1
        '
        Me.TxtPO_Nazev1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtPO_Nazev1.Location = New System.Drawing.Point(170, 6)
        Me.TxtPO_Nazev1.Name = "TxtPO_Nazev1"
        Me.TxtPO_Nazev1.Size = New System.Drawing.Size(302, 19)
        Me.TxtPO_Nazev1.TabIndex = 271
        '
        'Label4
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.Label4.Appearance = Appearance16
        Me.Label4.Location = New System.Drawing.Point(4, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 20)
        Me.Label4.TabIndex = 262
        Me.Label4.Tag = "<LS:167#>"
        Me.Label4.Text = "P. osoba"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.BtnCisMesto)
        Me.UltraTabPageControl1.Controls.Add(Me.CboOkec)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl1.Controls.Add(Me.Label28)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.Label26)
        Me.UltraTabPageControl1.Controls.Add(Me.Label25)
        Me.UltraTabPageControl1.Controls.Add(Me.Label24)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtNazevFU)
        Me.UltraTabPageControl1.Controls.Add(Me.Label13)
        Me.UltraTabPageControl1.Controls.Add(Me.Label19)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtTelefon)
        Me.UltraTabPageControl1.Controls.Add(Me.Label18)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtSestavil)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtOpravnenaOsoba_Prijmeni)
        Me.UltraTabPageControl1.Controls.Add(Me.Label15)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtOpravnenaOsoba_Pozice)
        Me.UltraTabPageControl1.Controls.Add(Me.Label14)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtOpravnenaOsoba_Jmeno)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(480, 261)
        '
        'BtnCisMesto
        '
        Appearance17.Image = resources.GetObject("Appearance17.Image")
        Me.BtnCisMesto.Appearance = Appearance17
        Me.BtnCisMesto.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnCisMesto.ForeColor = System.Drawing.Color.Black
        Me.BtnCisMesto.Location = New System.Drawing.Point(448, 230)
        Me.BtnCisMesto.Name = "BtnCisMesto"
        Me.BtnCisMesto.Size = New System.Drawing.Size(22, 19)
        Me.BtnCisMesto.TabIndex = 314
        Me.BtnCisMesto.TabStop = False
        '
        'CboOkec
        '
        Me.CboOkec.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboOkec.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboOkec.Location = New System.Drawing.Point(168, 230)
        Me.CboOkec.Name = "CboOkec"
        Me.CboOkec.Size = New System.Drawing.Size(277, 19)
        Me.CboOkec.TabIndex = 313
        Me.CboOkec.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel7.Location = New System.Drawing.Point(6, 219)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(464, 6)
        Me.UltraLabel7.TabIndex = 312
        '
        'Label28
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label28.Appearance = Appearance18
        Me.Label28.Location = New System.Drawing.Point(6, 230)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(160, 20)
        Me.Label28.TabIndex = 311
        Me.Label28.Tag = "<LS:185#>"
        Me.Label28.Text = "Hlavní obchodní činnost :"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.UltraLabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel4.Location = New System.Drawing.Point(6, 114)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(464, 6)
        Me.UltraLabel4.TabIndex = 310
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Me.UltraLabel3.Location = New System.Drawing.Point(8, 30)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(464, 6)
        Me.UltraLabel3.TabIndex = 309
        '
        'Label26
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.Label26.Appearance = Appearance19
        Me.Label26.Location = New System.Drawing.Point(2, 150)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(164, 20)
        Me.Label26.TabIndex = 296
        Me.Label26.Tag = "<LS:182#>"
        Me.Label26.Text = "Postavení :"
        '
        'Label25
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance20
        Me.Label25.Location = New System.Drawing.Point(4, 86)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(164, 20)
        Me.Label25.TabIndex = 295
        Me.Label25.Tag = "<LS:180#>"
        Me.Label25.Text = "Příjmení :"
        '
        'Label24
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance21
        Me.Label24.Location = New System.Drawing.Point(4, 64)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(164, 20)
        Me.Label24.TabIndex = 294
        Me.Label24.Tag = "<LS:179#>"
        Me.Label24.Text = "Jméno :"
        '
        'TxtNazevFU
        '
        Me.TxtNazevFU.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtNazevFU.Location = New System.Drawing.Point(170, 4)
        Me.TxtNazevFU.Name = "TxtNazevFU"
        Me.TxtNazevFU.Size = New System.Drawing.Size(302, 19)
        Me.TxtNazevFU.TabIndex = 283
        '
        'Label13
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance22
        Me.Label13.Location = New System.Drawing.Point(4, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(164, 20)
        Me.Label13.TabIndex = 282
        Me.Label13.Tag = "<LS:177#>"
        Me.Label13.Text = "Finančnímu úřadu :"
        '
        'Label19
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.Label19.Appearance = Appearance23
        Me.Label19.Location = New System.Drawing.Point(2, 194)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(164, 20)
        Me.Label19.TabIndex = 293
        Me.Label19.Tag = "<LS:184#>"
        Me.Label19.Text = "Telefon :"
        '
        'TxtTelefon
        '
        Me.TxtTelefon.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtTelefon.Location = New System.Drawing.Point(168, 194)
        Me.TxtTelefon.Name = "TxtTelefon"
        Me.TxtTelefon.Size = New System.Drawing.Size(144, 19)
        Me.TxtTelefon.TabIndex = 292
        '
        'Label18
        '
        Appearance24.TextHAlignAsString = "Right"
        Me.Label18.Appearance = Appearance24
        Me.Label18.Location = New System.Drawing.Point(2, 172)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(164, 20)
        Me.Label18.TabIndex = 291
        Me.Label18.Tag = "<LS:183#>"
        Me.Label18.Text = "Hlášení sestavil :"
        '
        'TxtSestavil
        '
        Me.TxtSestavil.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtSestavil.Location = New System.Drawing.Point(168, 172)
        Me.TxtSestavil.Name = "TxtSestavil"
        Me.TxtSestavil.Size = New System.Drawing.Size(306, 19)
        Me.TxtSestavil.TabIndex = 290
        '
        'TxtOpravnenaOsoba_Prijmeni
        '
        Me.TxtOpravnenaOsoba_Prijmeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtOpravnenaOsoba_Prijmeni.Location = New System.Drawing.Point(170, 86)
        Me.TxtOpravnenaOsoba_Prijmeni.Name = "TxtOpravnenaOsoba_Prijmeni"
        Me.TxtOpravnenaOsoba_Prijmeni.Size = New System.Drawing.Size(302, 19)
        Me.TxtOpravnenaOsoba_Prijmeni.TabIndex = 288
        '
        'Label15
        '
        Appearance25.TextHAlignAsString = "Left"
        Me.Label15.Appearance = Appearance25
        Me.Label15.Location = New System.Drawing.Point(4, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(470, 20)
        Me.Label15.TabIndex = 287
        Me.Label15.Tag = "<LS:181#>"
        Me.Label15.Text = "U právnické osoby : postavení vzhledem k právnické osobě"
        '
        'TxtOpravnenaOsoba_Pozice
        '
        Me.TxtOpravnenaOsoba_Pozice.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtOpravnenaOsoba_Pozice.Location = New System.Drawing.Point(168, 150)
        Me.TxtOpravnenaOsoba_Pozice.Name = "TxtOpravnenaOsoba_Pozice"
        Me.TxtOpravnenaOsoba_Pozice.Size = New System.Drawing.Size(306, 19)
        Me.TxtOpravnenaOsoba_Pozice.TabIndex = 286
        '
        'Label14
        '
        Appearance26.TextHAlignAsString = "Left"
        Me.Label14.Appearance = Appearance26
        Me.Label14.Location = New System.Drawing.Point(4, 42)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(470, 20)
        Me.Label14.TabIndex = 285
        Me.Label14.Tag = "<LS:178#>"
        Me.Label14.Text = "Osoba oprávněná k podpisu za daňový subjekt :"
        '
        'TxtOpravnenaOsoba_Jmeno
        '
        Me.TxtOpravnenaOsoba_Jmeno.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtOpravnenaOsoba_Jmeno.Location = New System.Drawing.Point(170, 64)
        Me.TxtOpravnenaOsoba_Jmeno.Name = "TxtOpravnenaOsoba_Jmeno"
        Me.TxtOpravnenaOsoba_Jmeno.Size = New System.Drawing.Size(302, 19)
        Me.TxtOpravnenaOsoba_Jmeno.TabIndex = 284
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Label2)
        Me.UltraTabPageControl5.Controls.Add(Me.CboDokument)
        Me.UltraTabPageControl5.Controls.Add(Me.nm_Kopie)
        Me.UltraTabPageControl5.Controls.Add(Me.CboTiskarna)
        Me.UltraTabPageControl5.Controls.Add(Me.Label1)
        Me.UltraTabPageControl5.Controls.Add(Me.Label3)
        Me.UltraTabPageControl5.Controls.Add(Me.BtnSeting)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(480, 55)
        '
        'Label2
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance27
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:186#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(86, 4)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(324, 19)
        Me.CboDokument.TabIndex = 251
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Kopie
        '
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(412, 30)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = " "c
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 19)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Kopie.TabIndex = 333
        Me.nm_Kopie.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(86, 28)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(276, 19)
        Me.CboTiskarna.TabIndex = 250
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance28
        Me.Label1.Location = New System.Drawing.Point(6, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:187#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance29
        Me.Label3.Location = New System.Drawing.Point(366, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:188#>"
        Me.Label3.Text = "Kopie :"
        '
        'BtnSeting
        '
        Me.BtnSeting.Location = New System.Drawing.Point(412, 6)
        Me.BtnSeting.Name = "BtnSeting"
        Me.BtnSeting.ShowOutline = False
        Me.BtnSeting.Size = New System.Drawing.Size(64, 20)
        Me.BtnSeting.TabIndex = 335
        Me.BtnSeting.Tag = "<LS:187#>"
        Me.BtnSeting.Text = "Nastavení"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(401, 441)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:191#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance1
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(215, 441)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(88, 28)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:189#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'BtnNahled
        '
        Me.BtnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance2
        Me.BtnNahled.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNahled.Location = New System.Drawing.Point(309, 441)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(88, 28)
        Me.BtnNahled.TabIndex = 279
        Me.BtnNahled.Tag = "<LS:190#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(72, 62)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 335
        Me.PictureBox1.TabStop = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.Location = New System.Drawing.Point(80, 4)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(408, 30)
        Me.Label6.TabIndex = 336
        Me.Label6.Tag = "<LS:153#>"
        Me.Label6.Text = "Tisk přiznání k DPH"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(80, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(408, 30)
        Me.Label7.TabIndex = 337
        Me.Label7.Tag = "<LS:154#>"
        Me.Label7.Text = "Zde můžete vytisknout sestavu - přiznání k dani z přidané hodnoty "
        '
        'UltraTabControl3
        '
        Me.UltraTabControl3.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl3.Location = New System.Drawing.Point(6, 72)
        Me.UltraTabControl3.Name = "UltraTabControl3"
        Me.UltraTabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl3.Size = New System.Drawing.Size(482, 282)
        Me.UltraTabControl3.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl3.TabIndex = 339
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Období"
        UltraTab2.Key = "POZ"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Daňový subjekt"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Ostatní"
        Me.UltraTabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.UltraTabControl3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(480, 261)
        '
        'UltraTabControl4
        '
        Me.UltraTabControl4.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.UltraTabControl4.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl4.Location = New System.Drawing.Point(6, 358)
        Me.UltraTabControl4.Name = "UltraTabControl4"
        Me.UltraTabControl4.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.UltraTabControl4.Size = New System.Drawing.Size(482, 76)
        Me.UltraTabControl4.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.UltraTabControl4.TabIndex = 340
        UltraTab4.Key = "POZ"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Tiskárna"
        Me.UltraTabControl4.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4})
        Me.UltraTabControl4.Tag = "<LS:192#>"
        Me.UltraTabControl4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl4.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(480, 55)
        '
        'Tisk_DPH_DanovePriznani_Fill_Panel
        '
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Controls.Add(Me.UltraTabControl4)
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Controls.Add(Me.UltraTabControl3)
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Controls.Add(Me.Label7)
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Controls.Add(Me.Label6)
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Controls.Add(Me.PictureBox1)
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Controls.Add(Me.BtnTisk)
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Controls.Add(Me.BtnNahled)
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Name = "Tisk_DPH_DanovePriznani_Fill_Panel"
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.Size = New System.Drawing.Size(497, 478)
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.TabIndex = 0
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        '
        '_Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left
        '
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left.Name = "_Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left"
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 478)
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right
        '
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(501, 24)
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right.Name = "_Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right"
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 478)
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top
        '
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top.Name = "_Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top"
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(505, 24)
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom
        '
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(191, 219, 255)
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 502)
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom.Name = "_Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom"
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(505, 4)
        Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Tisk_DPH_DanovePriznani
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(505, 506)
        Me.Controls.Add(Me.Tisk_DPH_DanovePriznani_Fill_Panel)
        Me.Controls.Add(Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_DPH_DanovePriznani"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:152#>"
        Me.Text = "Tisk sestav pro DPH"
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.CboRok_Mesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboRok_Ctvrtleti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboCtvrtleti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.TxtStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPSC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtUlice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFO_Titul, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFO_Jmeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtFO_Prijmeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPO_Nazev3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPO_Nazev2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPO_Nazev1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.CboOkec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazevFU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTelefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSestavil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOpravnenaOsoba_Prijmeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOpravnenaOsoba_Pozice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOpravnenaOsoba_Jmeno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl3.ResumeLayout(False)
        CType(Me.UltraTabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl4.ResumeLayout(False)
        Me.Tisk_DPH_DanovePriznani_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnSeting As Ixleza.Controls.IStandardButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabControl3 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl4 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label17 As Ixleza.Controls.ILabel
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents Label11 As Ixleza.Controls.ILabel
    Public WithEvents Label12 As Ixleza.Controls.ILabel
    Public WithEvents Label13 As Ixleza.Controls.ILabel
    Public WithEvents Label14 As Ixleza.Controls.ILabel
    Public WithEvents Label15 As Ixleza.Controls.ILabel
    Public WithEvents Label18 As Ixleza.Controls.ILabel
    Public WithEvents Label19 As Ixleza.Controls.ILabel
    Friend WithEvents TxtTelefon As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtSestavil As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtOpravnenaOsoba_Prijmeni As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtOpravnenaOsoba_Pozice As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtOpravnenaOsoba_Jmeno As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtNazevFU As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtFO_Titul As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtFO_Jmeno As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtFO_Prijmeni As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPO_Nazev3 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPO_Nazev2 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPO_Nazev1 As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents Label20 As Ixleza.Controls.ILabel
    Public WithEvents Label21 As Ixleza.Controls.ILabel
    Public WithEvents Label22 As Ixleza.Controls.ILabel
    Public WithEvents Label23 As Ixleza.Controls.ILabel
    Friend WithEvents TxtMesto As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtUlice As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPSC As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtStat As Ixleza.Controls.ITextEditor
    Public WithEvents Label24 As Ixleza.Controls.ILabel
    Public WithEvents Label25 As Ixleza.Controls.ILabel
    Public WithEvents Label26 As Ixleza.Controls.ILabel
    Friend WithEvents CboCtvrtleti As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents OptCtvrtleti As Ixleza.Controls.IStandardOption
    Friend WithEvents OptMesic As Ixleza.Controls.IStandardOption
    Friend WithEvents OptTyp_Radne As Ixleza.Controls.IStandardOption
    Friend WithEvents OptTyp_Opravne As Ixleza.Controls.IStandardOption
    Friend WithEvents OptTyp_Dodatecne As Ixleza.Controls.IStandardOption
    Friend WithEvents OptPlatce_1 As Ixleza.Controls.IStandardOption
    Friend WithEvents OptPlatce_2 As Ixleza.Controls.IStandardOption
    Friend WithEvents OptPlatce_3 As Ixleza.Controls.IStandardOption
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents Label27 As Ixleza.Controls.ILabel
    Friend WithEvents CboRok_Ctvrtleti As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboRok_Mesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents Label28 As Ixleza.Controls.ILabel
    Friend WithEvents CboOkec As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnCisMesto As Ixleza.Controls.IStandardButton
    Friend WithEvents Tisk_DPH_DanovePriznani_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Tisk_DPH_DanovePriznani_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
End Class
