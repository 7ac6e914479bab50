Partial Class Karta_Oem
    Inherits Ixleza.Controls.IForm


    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents Label15 As Ixleza.Controls.ILabel
    Friend WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents TxtCislo As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Karta_Skupiny_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox4 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtVyrobce As Ixleza.Controls.ITextEditor
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlCrossSearchInterfaceParts1 As ctlCrossSearchInterfaceParts
    Friend WithEvents Synaptic_Cross_Replacing1 As Synaptic_Cross_Replacing
    Friend WithEvents Synaptic_Cross_Servicing1 As Synaptic_Cross_Servicing
    Friend WithEvents Synaptic_Cross_Rozklad_Oem1 As Synaptic_Cross_Rozklad_Oem
    Friend WithEvents AX_Cross_Vlastnosti1 As AX_Cross_Vlastnosti
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Private components As System.ComponentModel.IContainer
    Friend WithEvents TxtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents btnArchivace As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton9 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton7 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Test")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton8 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Karta_Oem))
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlCrossSearchInterfaceParts1 = New ctlCrossSearchInterfaceParts
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Synaptic_Cross_Rozklad_Oem1 = New Synaptic_Cross_Rozklad_Oem
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Synaptic_Cross_Replacing1 = New Synaptic_Cross_Replacing
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Synaptic_Cross_Servicing1 = New Synaptic_Cross_Servicing
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.AX_Cross_Vlastnosti1 = New AX_Cross_Vlastnosti
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPopis = New Ixleza.Controls.ITextEditor
        Me.btnArchivace = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.TxtNazev = New Ixleza.Controls.ITextEditor
        Me.Label15 = New Ixleza.Controls.ILabel
        Me.Label12 = New Ixleza.Controls.ILabel
        Me.TxtCislo = New Ixleza.Controls.ITextEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.Karta_Skupiny_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.UltraGroupBox4 = New Ixleza.Controls.IGroupBox
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.txtVyrobce = New Ixleza.Controls.ITextEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.AxCaption1 = New Core.AXCaption
        Me.InfoLabel1 = New Core.InfoLabel
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Karta_Skupiny_Fill_Panel.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.txtVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.CtlCrossSearchInterfaceParts1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(948, 315)
        '
        'CtlCrossSearchInterfaceParts1
        '
        Me.CtlCrossSearchInterfaceParts1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlCrossSearchInterfaceParts1.IDCelek = -1
        Me.CtlCrossSearchInterfaceParts1.IDTypCelku = ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vlastni
        Me.CtlCrossSearchInterfaceParts1.IsInitialized = False
        Me.CtlCrossSearchInterfaceParts1.Location = New System.Drawing.Point(0, 0)
        Me.CtlCrossSearchInterfaceParts1.Name = "CtlCrossSearchInterfaceParts1"
        Me.CtlCrossSearchInterfaceParts1.Size = New System.Drawing.Size(948, 315)
        Me.CtlCrossSearchInterfaceParts1.TabIndex = 0
        Me.CtlCrossSearchInterfaceParts1.WievToBasketButtons = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Synaptic_Cross_Rozklad_Oem1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(948, 315)
        '
        'Synaptic_Cross_Rozklad_Oem1
        '
        Me.Synaptic_Cross_Rozklad_Oem1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Cross_Rozklad_Oem1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Cross_Rozklad_Oem1.Name = "Synaptic_Cross_Rozklad_Oem1"
        Me.Synaptic_Cross_Rozklad_Oem1.p_KartaID = -1
        Me.Synaptic_Cross_Rozklad_Oem1.p_TypCisla = Synaptic_Cross_Rozklad_Oem.crs_TypKarty.crs_Vyrobce
        Me.Synaptic_Cross_Rozklad_Oem1.Size = New System.Drawing.Size(948, 315)
        Me.Synaptic_Cross_Rozklad_Oem1.TabIndex = 2
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.Synaptic_Cross_Replacing1)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(948, 315)
        '
        'Synaptic_Cross_Replacing1
        '
        Me.Synaptic_Cross_Replacing1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Cross_Replacing1.Karta_Oem = Nothing
        Me.Synaptic_Cross_Replacing1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Cross_Replacing1.Name = "Synaptic_Cross_Replacing1"
        Me.Synaptic_Cross_Replacing1.Size = New System.Drawing.Size(948, 315)
        Me.Synaptic_Cross_Replacing1.TabIndex = 1
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.Synaptic_Cross_Servicing1)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(948, 315)
        '
        'Synaptic_Cross_Servicing1
        '
        Me.Synaptic_Cross_Servicing1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Cross_Servicing1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Cross_Servicing1.Name = "Synaptic_Cross_Servicing1"
        Me.Synaptic_Cross_Servicing1.p_KartaID = -1
        Me.Synaptic_Cross_Servicing1.p_TypCisla = Synaptic_Cross_Servicing.crs_TypKarty.crs_Vlastni
        Me.Synaptic_Cross_Servicing1.Size = New System.Drawing.Size(948, 315)
        Me.Synaptic_Cross_Servicing1.TabIndex = 1
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.AX_Cross_Vlastnosti1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(948, 315)
        '
        'AX_Cross_Vlastnosti1
        '
        Me.AX_Cross_Vlastnosti1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Cross_Vlastnosti1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Cross_Vlastnosti1.Name = "AX_Cross_Vlastnosti1"
        Me.AX_Cross_Vlastnosti1.p_KrataProduktuID = 0
        Me.AX_Cross_Vlastnosti1.p_TypKarty = AX_Cross_Vlastnosti.crs_TypKarty.crs_CisloVyrobce
        Me.AX_Cross_Vlastnosti1.Size = New System.Drawing.Size(948, 315)
        Me.AX_Cross_Vlastnosti1.TabIndex = 247
        Me.AX_Cross_Vlastnosti1.Tag = CType(0, Long)
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(948, 315)
        '
        'TxtPopis
        '
        Me.TxtPopis.AccessibleDescription = "Editors"
        Me.TxtPopis.AccessibleName = "Editors"
        Me.TxtPopis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.White
        Me.TxtPopis.Appearance = Appearance2
        Me.TxtPopis.BackColor = System.Drawing.Color.White
        Me.TxtPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPopis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.StandardAllStates
        Me.TxtPopis.Location = New System.Drawing.Point(132, 84)
        Me.TxtPopis.MaximumSize = New System.Drawing.Size(653, 19)
        Me.TxtPopis.MaxLength = 250
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(653, 19)
        Me.TxtPopis.TabIndex = 226
        Me.TxtPopis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnArchivace
        '
        Me.btnArchivace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.Image = My.Resources.Resources.ChronoSync_16
        Me.btnArchivace.Appearance = Appearance8
        Me.btnArchivace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.btnArchivace.Location = New System.Drawing.Point(747, 10)
        Me.btnArchivace.Name = "btnArchivace"
        Me.btnArchivace.ShowOutline = False
        Me.btnArchivace.Size = New System.Drawing.Size(83, 25)
        Me.btnArchivace.TabIndex = 272
        Me.btnArchivace.Text = "Archivace"
        Me.btnArchivace.Visible = False
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(913, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 273
        Me.BtnStorno.Text = "Zavřít"
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.AccessibleName = ""
        Appearance31.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance31.BackColor2 = System.Drawing.Color.White
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance31.BorderColor = System.Drawing.Color.Gray
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.Name = "Tahoma"
        Me.UltraTabControl2.ActiveTabAppearance = Appearance31
        Appearance22.BackColor = System.Drawing.Color.White
        Me.UltraTabControl2.Appearance = Appearance22
        Appearance7.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.Color.Gray
        Me.UltraTabControl2.ClientAreaAppearance = Appearance7
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl7)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl11)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl2.Location = New System.Drawing.Point(0, 15)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.Size = New System.Drawing.Size(950, 336)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.UltraTabControl2.TabIndex = 321
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Rozklady (čísla skupin produktů)"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Rozklady (OE čísla)"
        UltraTab5.TabPage = Me.UltraTabPageControl11
        UltraTab5.Text = "Náhrady (Replacing)"
        UltraTab2.TabPage = Me.UltraTabPageControl9
        UltraTab2.Text = "Výskyt v celcích (Servicing)"
        UltraTab7.TabPage = Me.UltraTabPageControl4
        UltraTab7.Text = "Technické vlastnosti"
        UltraTab4.TabPage = Me.UltraTabPageControl7
        UltraTab4.Text = "Obrázky"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab3, UltraTab5, UltraTab2, UltraTab7, UltraTab4})
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(948, 315)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(701, 285)
        '
        'Label16
        '
        Appearance23.ForeColor = System.Drawing.Color.Black
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance23
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(11, 62)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 19)
        Me.Label16.TabIndex = 162
        Me.Label16.Text = "Název :"
        '
        'TxtNazev
        '
        Me.TxtNazev.AccessibleDescription = "Editors"
        Me.TxtNazev.AccessibleName = "Editors"
        Me.TxtNazev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.White
        Me.TxtNazev.Appearance = Appearance9
        Me.TxtNazev.BackColor = System.Drawing.Color.White
        Me.TxtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.TextHAlignAsString = "Center"
        EditorButton9.Appearance = Appearance21
        EditorButton9.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        EditorButton9.Key = "Get"
        EditorButton9.Text = "..."
        EditorButton9.Width = 20
        Me.TxtNazev.ButtonsRight.Add(EditorButton9)
        Me.TxtNazev.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.StandardAllStates
        Me.TxtNazev.Location = New System.Drawing.Point(132, 62)
        Me.TxtNazev.MaximumSize = New System.Drawing.Size(653, 19)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(653, 19)
        Me.TxtNazev.TabIndex = 229
        Me.TxtNazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label15
        '
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.TextHAlignAsString = "Right"
        Me.Label15.Appearance = Appearance24
        Me.Label15.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(603, 35)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(81, 18)
        Me.Label15.TabIndex = 163
        Me.Label15.Text = "Sortiment :"
        '
        'Label12
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.TextHAlignAsString = "Right"
        Me.Label12.Appearance = Appearance25
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(603, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(81, 18)
        Me.Label12.TabIndex = 164
        Me.Label12.Text = "Status :"
        '
        'TxtCislo
        '
        Me.TxtCislo.AccessibleDescription = "Editors"
        Me.TxtCislo.AccessibleName = "Editors"
        Appearance22222.BackColor = System.Drawing.Color.White
        Appearance22222.BackColor2 = System.Drawing.Color.White
        Appearance22222.FontData.Name = "Tahoma"
        Me.TxtCislo.Appearance = Appearance22222
        Me.TxtCislo.AutoSize = False
        Me.TxtCislo.BackColor = System.Drawing.Color.White
        Me.TxtCislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance40.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance40.TextHAlignAsString = "Center"
        Appearance40.TextVAlignAsString = "Middle"
        EditorButton7.Appearance = Appearance40
        EditorButton7.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        EditorButton7.Key = "Test"
        EditorButton7.Text = ""
        EditorButton7.Width = 20
        Me.TxtCislo.ButtonsRight.Add(EditorButton7)
        Me.TxtCislo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.StandardAllStates
        Me.TxtCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxtCislo.Location = New System.Drawing.Point(132, 38)
        Me.TxtCislo.MaxLength = 20
        Me.TxtCislo.Name = "TxtCislo"
        Me.TxtCislo.Size = New System.Drawing.Size(177, 20)
        Me.TxtCislo.TabIndex = 21
        Me.TxtCislo.Text = "00000000000000000000"
        Me.TxtCislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Me.UltraLabel2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel2.Location = New System.Drawing.Point(15, 15)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel2.Size = New System.Drawing.Size(965, 2)
        Me.UltraLabel2.TabIndex = 323
        '
        'Karta_Skupiny_Fill_Panel
        '
        Me.Karta_Skupiny_Fill_Panel.BackColor = System.Drawing.Color.White
        Me.Karta_Skupiny_Fill_Panel.Controls.Add(Me.Panel5)
        Me.Karta_Skupiny_Fill_Panel.Controls.Add(Me.UltraGroupBox4)
        Me.Karta_Skupiny_Fill_Panel.Controls.Add(Me.Label12)
        Me.Karta_Skupiny_Fill_Panel.Controls.Add(Me.Label15)
        Me.Karta_Skupiny_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Karta_Skupiny_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Karta_Skupiny_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Karta_Skupiny_Fill_Panel.Location = New System.Drawing.Point(0, 82)
        Me.Karta_Skupiny_Fill_Panel.Name = "Karta_Skupiny_Fill_Panel"
        Me.Karta_Skupiny_Fill_Panel.Padding = New System.Windows.Forms.Padding(15)
        Me.Karta_Skupiny_Fill_Panel.Size = New System.Drawing.Size(995, 500)
        Me.Karta_Skupiny_Fill_Panel.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UltraTabControl2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(15, 134)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 15, 15, 0)
        Me.Panel5.Size = New System.Drawing.Size(965, 351)
        Me.Panel5.TabIndex = 341
        '
        'UltraGroupBox4
        '
        Appearance42.BackColor = System.Drawing.Color.White
        Appearance42.BorderColor = System.Drawing.Color.Gray
        Me.UltraGroupBox4.Appearance = Appearance42
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.Color.LightSlateGray
        Me.UltraGroupBox4.ContentAreaAppearance = Appearance10
        Me.UltraGroupBox4.ContentPadding.Bottom = 5
        Me.UltraGroupBox4.ContentPadding.Left = 5
        Me.UltraGroupBox4.ContentPadding.Right = 5
        Me.UltraGroupBox4.ContentPadding.Top = 5
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox4.Controls.Add(Me.txtVyrobce)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox4.Controls.Add(Me.TxtPopis)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox4.Controls.Add(Me.Label16)
        Me.UltraGroupBox4.Controls.Add(Me.TxtNazev)
        Me.UltraGroupBox4.Controls.Add(Me.TxtCislo)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox4.Location = New System.Drawing.Point(15, 17)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(965, 117)
        Me.UltraGroupBox4.TabIndex = 338
        Me.UltraGroupBox4.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraLabel8
        '
        Appearance43.ForeColor = System.Drawing.Color.Black
        Appearance43.TextHAlignAsString = "Left"
        Appearance43.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance43
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(132, 17)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(163, 19)
        Me.UltraLabel8.TabIndex = 338
        Me.UltraLabel8.Text = "Číslo výrobce (OE číslo) :"
        '
        'txtVyrobce
        '
        Me.txtVyrobce.AccessibleDescription = "Editors"
        Me.txtVyrobce.AccessibleName = "Editors"
        Me.txtVyrobce.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.White
        Me.txtVyrobce.Appearance = Appearance13
        Me.txtVyrobce.BackColor = System.Drawing.Color.White
        Me.txtVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance33.TextHAlignAsString = "Center"
        EditorButton8.Appearance = Appearance33
        EditorButton8.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        EditorButton8.Key = "Get"
        EditorButton8.Text = "..."
        EditorButton8.Width = 20
        Me.txtVyrobce.ButtonsRight.Add(EditorButton8)
        Me.txtVyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.StandardAllStates
        Me.txtVyrobce.Location = New System.Drawing.Point(315, 39)
        Me.txtVyrobce.MaximumSize = New System.Drawing.Size(470, 0)
        Me.txtVyrobce.MaxLength = 80
        Me.txtVyrobce.Name = "txtVyrobce"
        Me.txtVyrobce.Size = New System.Drawing.Size(470, 19)
        Me.txtVyrobce.TabIndex = 337
        Me.txtVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel5
        '
        Appearance26.ForeColor = System.Drawing.Color.Black
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance26
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(11, 83)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(115, 19)
        Me.UltraLabel5.TabIndex = 336
        Me.UltraLabel5.Text = "Poznámka :"
        '
        'UltraLabel4
        '
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance11
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(315, 17)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(177, 19)
        Me.UltraLabel4.TabIndex = 335
        Me.UltraLabel4.Text = "Výrobce/značka :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.btnArchivace)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 582)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(995, 44)
        Me.Panel6.TabIndex = 426
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleDescription = "Editors"
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.BtnOK.Location = New System.Drawing.Point(836, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 275
        Me.BtnOK.Text = "Uložit"
        '
        'UltraLabel7
        '
        Appearance41.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance41.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.SolidAdjacent
        Me.UltraLabel7.Appearance = Appearance41
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(995, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AxCaption1
        '
        Me.AxCaption1.AccessibleRole = System.Windows.Forms.AccessibleRole.Window
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Karta čísla výrobce (CROSS )"
        Me.AxCaption1.Description = "Karta převodníku čísla výrobce na číslo skupiy v systému."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Copy_Refresh
        Me.AxCaption1.Location = New System.Drawing.Point(0, 22)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(995, 60)
        Me.AxCaption1.TabIndex = 425
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Information
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(995, 22)
        Me.InfoLabel1.TabIndex = 427
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'Karta_Oem
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(995, 626)
        Me.Controls.Add(Me.Karta_Skupiny_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.AxCaption1)
        Me.Controls.Add(Me.InfoLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Karta_Oem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Karta skupiny"
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCislo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Karta_Skupiny_Fill_Panel.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.txtVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
