<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBalikPohledavek
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblDatumZavedeni As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents LblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel34 As Ixleza.Controls.ILabel
    Friend WithEvents lblCastkaZbyvaUhradit As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents lblCastkaUhrazeno As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents lblCastkaPuvodni As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Public WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents btnAktualizovat As Ixleza.Controls.IStandardButton
    Friend WithEvents lblDatumAktualizace As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Public WithEvents lblMena6 As Ixleza.Controls.ILabel
    Friend WithEvents lblCastkaPlatby As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Public WithEvents lblMena5 As Ixleza.Controls.ILabel
    Friend WithEvents lblCastkaZavazky As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Public WithEvents lblMena4 As Ixleza.Controls.ILabel
    Friend WithEvents CtlUzivatel1 As Core.NETCore.Users.GUI.ctlUzivatel
    Friend WithEvents btnArchivace As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ButtonIcon_3 As New Infragistics.Win.Appearance
        Dim Appearance36 As New Infragistics.Win.Appearance
        Dim Appearance7 As New Infragistics.Win.Appearance
        Dim Appearance37 As New Infragistics.Win.Appearance
        Dim Appearance34 As New Infragistics.Win.Appearance
        Dim Appearance6 As New Infragistics.Win.Appearance
        Dim Appearance5 As New Infragistics.Win.Appearance
        Dim Appearance19 As New Infragistics.Win.Appearance
        Dim Appearance15 As New Infragistics.Win.Appearance
        Dim Appearance1 As New Infragistics.Win.Appearance
        Dim Appearance11 As New Infragistics.Win.Appearance
        Dim Appearance3 As New Infragistics.Win.Appearance
        Dim Appearance16 As New Infragistics.Win.Appearance
        Dim Appearance9 As New Infragistics.Win.Appearance
        Dim Appearance10 As New Infragistics.Win.Appearance
        Dim Appearance2 As New Infragistics.Win.Appearance
        Dim Appearance4 As New Infragistics.Win.Appearance
        Dim Appearance25 As New Infragistics.Win.Appearance
        Dim Appearance28 As New Infragistics.Win.Appearance
        Dim Appearance29 As New Infragistics.Win.Appearance
        Dim Appearance21 As New Infragistics.Win.Appearance
        Dim Appearance22 As New Infragistics.Win.Appearance
        Dim Appearance23 As New Infragistics.Win.Appearance
        Dim Appearance24 As New Infragistics.Win.Appearance
        Dim Appearance13 As New Infragistics.Win.Appearance
        Dim Appearance12 As New Infragistics.Win.Appearance
        Dim Appearance8 As New Infragistics.Win.Appearance
        Dim Appearance26 As New Infragistics.Win.Appearance
        Dim Appearance31 As New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBalikPohledavek))
        Dim Appearance51 As New Infragistics.Win.Appearance
        Dim Appearance45 As New Infragistics.Win.Appearance
        Dim Appearance46 As New Infragistics.Win.Appearance
        Dim Appearance47 As New Infragistics.Win.Appearance
        Dim Appearance30 As New Infragistics.Win.Appearance
        Dim Appearance27 As New Infragistics.Win.Appearance
        Dim UltraTab9 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim ITabPageControl_4 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance14 As New Infragistics.Win.Appearance
        Dim Appearance17 As New Infragistics.Win.Appearance
        Dim Appearance18 As New Infragistics.Win.Appearance
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Pohledavky_Reseni1 = New IxleZa.Pohledavky.Synaptic_Pohledavky_Reseni()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Pohledavky_Doklady1 = New IxleZa.Pohledavky.Synaptic_Pohledavky_Doklady()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnAktualizovat = New Ixleza.Controls.IStandardButton()
        Me.lblDatumAktualizace = New Ixleza.Controls.ILabel()
        Me.UltraLabel11 = New Ixleza.Controls.ILabel()
        Me.lblMena6 = New Ixleza.Controls.ILabel()
        Me.lblCastkaPlatby = New Ixleza.Controls.ILabel()
        Me.UltraLabel14 = New Ixleza.Controls.ILabel()
        Me.lblMena5 = New Ixleza.Controls.ILabel()
        Me.lblCastkaZavazky = New Ixleza.Controls.ILabel()
        Me.UltraLabel17 = New Ixleza.Controls.ILabel()
        Me.lblMena4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel34 = New Ixleza.Controls.ILabel()
        Me.lblCastkaZbyvaUhradit = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.lblMena3 = New Ixleza.Controls.ILabel()
        Me.lblCastkaUhrazeno = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.lblMena2 = New Ixleza.Controls.ILabel()
        Me.lblCastkaPuvodni = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.lblMena1 = New Ixleza.Controls.ILabel()
        Me.LblDatumZavedeni = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.LblCislo = New Ixleza.Controls.ILabel()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.LblStredisko = New Ixleza.Controls.ILabel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl16 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.btnTisk = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.AddPohledavka_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.CtlUzivatel1 = New Core.NETCore.Users.GUI.ctlUzivatel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnArchivace = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AddPohledavka_Fill_Panel.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Synaptic_Pohledavky_Reseni1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 40)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(684, 303)
        '
        'Synaptic_Pohledavky_Reseni1
        '
        Me.Synaptic_Pohledavky_Reseni1.AccessibleName = "Editors"
        Me.Synaptic_Pohledavky_Reseni1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Pohledavky_Reseni1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Pohledavky_Reseni1.Name = "Synaptic_Pohledavky_Reseni1"
        Me.Synaptic_Pohledavky_Reseni1.Size = New System.Drawing.Size(684, 303)
        Me.Synaptic_Pohledavky_Reseni1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Synaptic_Pohledavky_Doklady1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(684, 303)
        '
        'Synaptic_Pohledavky_Doklady1
        '
        Me.Synaptic_Pohledavky_Doklady1.AccessibleName = "Editors"
        Me.Synaptic_Pohledavky_Doklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Pohledavky_Doklady1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Pohledavky_Doklady1.Name = "Synaptic_Pohledavky_Doklady1"
        Me.Synaptic_Pohledavky_Doklady1.Size = New System.Drawing.Size(684, 303)
        Me.Synaptic_Pohledavky_Doklady1.TabIndex = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(684, 303)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(684, 303)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.btnAktualizovat)
        Me.Panel3.Controls.Add(Me.lblDatumAktualizace)
        Me.Panel3.Controls.Add(Me.UltraLabel11)
        Me.Panel3.Controls.Add(Me.lblMena6)
        Me.Panel3.Controls.Add(Me.lblCastkaPlatby)
        Me.Panel3.Controls.Add(Me.UltraLabel14)
        Me.Panel3.Controls.Add(Me.lblMena5)
        Me.Panel3.Controls.Add(Me.lblCastkaZavazky)
        Me.Panel3.Controls.Add(Me.UltraLabel17)
        Me.Panel3.Controls.Add(Me.lblMena4)
        Me.Panel3.Controls.Add(Me.UltraLabel34)
        Me.Panel3.Controls.Add(Me.lblCastkaZbyvaUhradit)
        Me.Panel3.Controls.Add(Me.UltraLabel2)
        Me.Panel3.Controls.Add(Me.lblMena3)
        Me.Panel3.Controls.Add(Me.lblCastkaUhrazeno)
        Me.Panel3.Controls.Add(Me.UltraLabel3)
        Me.Panel3.Controls.Add(Me.lblMena2)
        Me.Panel3.Controls.Add(Me.lblCastkaPuvodni)
        Me.Panel3.Controls.Add(Me.UltraLabel7)
        Me.Panel3.Controls.Add(Me.lblMena1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(691, 182)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(366, 349)
        Me.Panel3.TabIndex = 1
        '
        'btnAktualizovat
        '
        Me.btnAktualizovat.AccessibleName = "Editors"
        Me.btnAktualizovat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ButtonIcon_3.Image = My.Resources.Resources.Refresh_16
        ButtonIcon_3.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnAktualizovat.Appearance = ButtonIcon_3
        Me.btnAktualizovat.AutoTranslate = True
        Me.btnAktualizovat.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnAktualizovat.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnAktualizovat.Location = New System.Drawing.Point(183, 308)
        Me.btnAktualizovat.Name = "btnAktualizovat"
        Me.btnAktualizovat.ShowOutline = False
        Me.btnAktualizovat.Size = New System.Drawing.Size(121, 25)
        Me.btnAktualizovat.TabIndex = 433
        Me.btnAktualizovat.Tag = "<LS:88#>"
        Me.btnAktualizovat.Text = "Aktualizovat nyní"
        '
        'lblDatumAktualizace
        '
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.FontData.Name = "Tahoma"
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblDatumAktualizace.Appearance = Appearance36
        Me.lblDatumAktualizace.AutoTranslate = True
        Me.lblDatumAktualizace.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDatumAktualizace.Location = New System.Drawing.Point(181, 284)
        Me.lblDatumAktualizace.Name = "lblDatumAktualizace"
        Me.lblDatumAktualizace.Size = New System.Drawing.Size(120, 18)
        Me.lblDatumAktualizace.TabIndex = 432
        Me.lblDatumAktualizace.Text = "0.0"
        '
        'UltraLabel11
        '
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance7
        Me.UltraLabel11.AutoTranslate = True
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel11.Location = New System.Drawing.Point(21, 284)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel11.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel11.TabIndex = 430
        Me.UltraLabel11.Tag = "<LS:87#>"
        Me.UltraLabel11.Text = "Datum aktualizace :"
        '
        'lblMena6
        '
        Appearance37.FontData.Name = "Tahoma"
        Appearance37.TextHAlignAsString = "Left"
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblMena6.Appearance = Appearance37
        Me.lblMena6.AutoTranslate = True
        Me.lblMena6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena6.Location = New System.Drawing.Point(313, 284)
        Me.lblMena6.Name = "lblMena6"
        Me.lblMena6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena6.Size = New System.Drawing.Size(35, 18)
        Me.lblMena6.TabIndex = 431
        Me.lblMena6.Text = "---"
        '
        'lblCastkaPlatby
        '
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.FontData.Name = "Tahoma"
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblCastkaPlatby.Appearance = Appearance34
        Me.lblCastkaPlatby.AutoTranslate = True
        Me.lblCastkaPlatby.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCastkaPlatby.Location = New System.Drawing.Point(181, 264)
        Me.lblCastkaPlatby.Name = "lblCastkaPlatby"
        Me.lblCastkaPlatby.Size = New System.Drawing.Size(120, 18)
        Me.lblCastkaPlatby.TabIndex = 429
        Me.lblCastkaPlatby.Text = "0.0"
        Me.lblCastkaPlatby.Visible = False
        '
        'UltraLabel14
        '
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance6
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel14.Location = New System.Drawing.Point(21, 264)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel14.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel14.TabIndex = 427
        Me.UltraLabel14.Tag = "<LS:86#>"
        Me.UltraLabel14.Text = "Nespárované platby :"
        Me.UltraLabel14.Visible = False
        '
        'lblMena5
        '
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMena5.Appearance = Appearance5
        Me.lblMena5.AutoTranslate = True
        Me.lblMena5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena5.Location = New System.Drawing.Point(313, 264)
        Me.lblMena5.Name = "lblMena5"
        Me.lblMena5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena5.Size = New System.Drawing.Size(35, 18)
        Me.lblMena5.TabIndex = 428
        Me.lblMena5.Text = "---"
        Me.lblMena5.Visible = False
        '
        'lblCastkaZavazky
        '
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.Name = "Tahoma"
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblCastkaZavazky.Appearance = Appearance19
        Me.lblCastkaZavazky.AutoTranslate = True
        Me.lblCastkaZavazky.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCastkaZavazky.Location = New System.Drawing.Point(181, 244)
        Me.lblCastkaZavazky.Name = "lblCastkaZavazky"
        Me.lblCastkaZavazky.Size = New System.Drawing.Size(120, 18)
        Me.lblCastkaZavazky.TabIndex = 426
        Me.lblCastkaZavazky.Text = "0.0"
        Me.lblCastkaZavazky.Visible = False
        '
        'UltraLabel17
        '
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance15
        Me.UltraLabel17.AutoTranslate = True
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel17.Location = New System.Drawing.Point(21, 244)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel17.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel17.TabIndex = 424
        Me.UltraLabel17.Tag = "<LS:85#>"
        Me.UltraLabel17.Text = "Naše závazky :"
        Me.UltraLabel17.Visible = False
        '
        'lblMena4
        '
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMena4.Appearance = Appearance1
        Me.lblMena4.AutoTranslate = True
        Me.lblMena4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena4.Location = New System.Drawing.Point(313, 244)
        Me.lblMena4.Name = "lblMena4"
        Me.lblMena4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena4.Size = New System.Drawing.Size(35, 18)
        Me.lblMena4.TabIndex = 425
        Me.lblMena4.Text = "---"
        Me.lblMena4.Visible = False
        '
        'UltraLabel34
        '
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.Name = "Tahoma"
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel34.Appearance = Appearance11
        Me.UltraLabel34.AutoTranslate = True
        Me.UltraLabel34.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel34.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel34.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel34.Location = New System.Drawing.Point(5, 5)
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel34.Size = New System.Drawing.Size(356, 20)
        Me.UltraLabel34.TabIndex = 423
        Me.UltraLabel34.Tag = "<LS:81#>"
        Me.UltraLabel34.Text = "Rekapitulace:"
        '
        'lblCastkaZbyvaUhradit
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblCastkaZbyvaUhradit.Appearance = Appearance3
        Me.lblCastkaZbyvaUhradit.AutoTranslate = True
        Me.lblCastkaZbyvaUhradit.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCastkaZbyvaUhradit.Location = New System.Drawing.Point(181, 223)
        Me.lblCastkaZbyvaUhradit.Name = "lblCastkaZbyvaUhradit"
        Me.lblCastkaZbyvaUhradit.Size = New System.Drawing.Size(120, 18)
        Me.lblCastkaZbyvaUhradit.TabIndex = 416
        Me.lblCastkaZbyvaUhradit.Text = "0.0"
        '
        'UltraLabel2
        '
        Appearance16.FontData.Name = "Tahoma"
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance16
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(21, 223)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel2.TabIndex = 414
        Me.UltraLabel2.Tag = "<LS:84#>"
        Me.UltraLabel2.Text = "Zbývá uhradit :"
        '
        'lblMena3
        '
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = Appearance9
        Me.lblMena3.AutoTranslate = True
        Me.lblMena3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena3.Location = New System.Drawing.Point(313, 223)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena3.Size = New System.Drawing.Size(35, 18)
        Me.lblMena3.TabIndex = 415
        Me.lblMena3.Text = "---"
        '
        'lblCastkaUhrazeno
        '
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.Name = "Tahoma"
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblCastkaUhrazeno.Appearance = Appearance10
        Me.lblCastkaUhrazeno.AutoTranslate = True
        Me.lblCastkaUhrazeno.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCastkaUhrazeno.Location = New System.Drawing.Point(181, 203)
        Me.lblCastkaUhrazeno.Name = "lblCastkaUhrazeno"
        Me.lblCastkaUhrazeno.Size = New System.Drawing.Size(120, 18)
        Me.lblCastkaUhrazeno.TabIndex = 413
        Me.lblCastkaUhrazeno.Text = "0.0"
        '
        'UltraLabel3
        '
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(21, 203)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel3.TabIndex = 411
        Me.UltraLabel3.Tag = "<LS:83#>"
        Me.UltraLabel3.Text = "Částka uhrazená :"
        '
        'lblMena2
        '
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance4
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena2.Location = New System.Drawing.Point(313, 203)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena2.Size = New System.Drawing.Size(35, 18)
        Me.lblMena2.TabIndex = 412
        Me.lblMena2.Text = "---"
        '
        'lblCastkaPuvodni
        '
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.FontData.Name = "Tahoma"
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblCastkaPuvodni.Appearance = Appearance25
        Me.lblCastkaPuvodni.AutoTranslate = True
        Me.lblCastkaPuvodni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCastkaPuvodni.Location = New System.Drawing.Point(181, 183)
        Me.lblCastkaPuvodni.Name = "lblCastkaPuvodni"
        Me.lblCastkaPuvodni.Size = New System.Drawing.Size(120, 18)
        Me.lblCastkaPuvodni.TabIndex = 410
        Me.lblCastkaPuvodni.Text = "0.0"
        '
        'UltraLabel7
        '
        Appearance28.FontData.Name = "Tahoma"
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance28
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel7.Location = New System.Drawing.Point(21, 183)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel7.Size = New System.Drawing.Size(154, 20)
        Me.UltraLabel7.TabIndex = 408
        Me.UltraLabel7.Tag = "<LS:82#>"
        Me.UltraLabel7.Text = "Částka původní :"
        '
        'lblMena1
        '
        Appearance29.FontData.Name = "Tahoma"
        Appearance29.TextHAlignAsString = "Left"
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance29
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena1.Location = New System.Drawing.Point(313, 183)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena1.Size = New System.Drawing.Size(35, 18)
        Me.lblMena1.TabIndex = 409
        Me.lblMena1.Text = "---"
        '
        'LblDatumZavedeni
        '
        Appearance21.FontData.Name = "Tahoma"
        Appearance21.FontData.SizeInPoints = 8.25!
        Appearance21.ForeColor = System.Drawing.Color.Black
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblDatumZavedeni.Appearance = Appearance21
        Me.LblDatumZavedeni.AutoTranslate = False
        Me.LblDatumZavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumZavedeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblDatumZavedeni.ForeColor = System.Drawing.Color.Crimson
        Me.LblDatumZavedeni.Location = New System.Drawing.Point(685, 61)
        Me.LblDatumZavedeni.Name = "LblDatumZavedeni"
        Me.LblDatumZavedeni.Size = New System.Drawing.Size(350, 17)
        Me.LblDatumZavedeni.TabIndex = 327
        Me.LblDatumZavedeni.Text = "2003001001"
        '
        'UltraLabel4
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance22
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(545, 59)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(134, 20)
        Me.UltraLabel4.TabIndex = 326
        Me.UltraLabel4.Tag = "<LS:73#>"
        Me.UltraLabel4.Text = "Datum zavedení :"
        '
        'LblCislo
        '
        Appearance23.FontData.Name = "Tahoma"
        Appearance23.FontData.SizeInPoints = 8.25!
        Appearance23.ForeColor = System.Drawing.Color.Black
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextVAlignAsString = "Middle"
        Me.LblCislo.Appearance = Appearance23
        Me.LblCislo.AutoTranslate = False
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(685, 19)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(114, 17)
        Me.LblCislo.TabIndex = 12
        Me.LblCislo.Text = "2003001001"
        '
        'LblUzivatel
        '
        Appearance24.FontData.Name = "Tahoma"
        Appearance24.FontData.SizeInPoints = 8.25!
        Appearance24.ForeColor = System.Drawing.Color.Black
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.LblUzivatel.Appearance = Appearance24
        Me.LblUzivatel.AutoTranslate = False
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblUzivatel.ForeColor = System.Drawing.Color.Crimson
        Me.LblUzivatel.Location = New System.Drawing.Point(685, 40)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(350, 17)
        Me.LblUzivatel.TabIndex = 325
        Me.LblUzivatel.Text = "2003001001"
        '
        'LblStredisko
        '
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.FontData.SizeInPoints = 8.25!
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblStredisko.Appearance = Appearance13
        Me.LblStredisko.AutoTranslate = False
        Me.LblStredisko.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblStredisko.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblStredisko.ForeColor = System.Drawing.Color.Crimson
        Me.LblStredisko.Location = New System.Drawing.Point(865, 19)
        Me.LblStredisko.Name = "LblStredisko"
        Me.LblStredisko.Size = New System.Drawing.Size(170, 17)
        Me.LblStredisko.TabIndex = 324
        Me.LblStredisko.Text = "2003001001"
        '
        'UltraLabel9
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance12
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(787, 19)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(72, 17)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = "<LS:74#>"
        Me.UltraLabel9.Text = "Středisko :"
        '
        'UltraLabel8
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance8
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(546, 37)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(134, 20)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = "<LS:72#>"
        Me.UltraLabel8.Text = "Zavedl :"
        '
        'UltraLabel6
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance26
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(546, 19)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(134, 17)
        Me.UltraLabel6.TabIndex = 13
        Me.UltraLabel6.Tag = "<LS:71#>"
        Me.UltraLabel6.Text = "Interní číslo :"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(685, 108)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(349, 54)
        Me.TxtPoznamka.TabIndex = 113
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(492, 133)
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(1086, 307)
        '
        'UltraTabPageControl16
        '
        Me.UltraTabPageControl16.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl16.Name = "UltraTabPageControl16"
        Me.UltraTabPageControl16.Size = New System.Drawing.Size(1086, 307)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(978, 7)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 327
        Me.BtnStorno.Tag = "<LS:78#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'btnTisk
        '
        Me.btnTisk.AccessibleName = "Editors"
        Me.btnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.Image = resources.GetObject("Appearance29.Image")
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnTisk.Appearance = Appearance31
        Me.btnTisk.AutoTranslate = True
        Me.btnTisk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTisk.Location = New System.Drawing.Point(825, 7)
        Me.btnTisk.Name = "btnTisk"
        Me.btnTisk.ShowOutline = False
        Me.btnTisk.Size = New System.Drawing.Size(72, 25)
        Me.btnTisk.TabIndex = 328
        Me.btnTisk.Tag = "<LS:76#>"
        Me.btnTisk.Text = "Tisk"
        '
        'BtnOK
        '
        Me.BtnOK.AccessibleName = "Editors"
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance51.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance51
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(902, 7)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 326
        Me.BtnOK.Tag = "<LS:77#>"
        Me.BtnOK.Text = "Uložit"
        '
        'AddPohledavka_Fill_Panel
        '
        Me.AddPohledavka_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AddPohledavka_Fill_Panel.Controls.Add(Me.Panel5)
        Me.AddPohledavka_Fill_Panel.Controls.Add(Me.Panel3)
        Me.AddPohledavka_Fill_Panel.Controls.Add(Me.MenuSplitterH1)
        Me.AddPohledavka_Fill_Panel.Controls.Add(Me.Panel2)
        Me.AddPohledavka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddPohledavka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddPohledavka_Fill_Panel.Location = New System.Drawing.Point(0, 72)
        Me.AddPohledavka_Fill_Panel.Name = "AddPohledavka_Fill_Panel"
        Me.AddPohledavka_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.AddPohledavka_Fill_Panel.Size = New System.Drawing.Size(1062, 536)
        Me.AddPohledavka_Fill_Panel.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.tbPhones_Customer)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(5, 182)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(0, 5, 0, 0)
        Me.Panel5.Size = New System.Drawing.Size(686, 349)
        Me.Panel5.TabIndex = 436
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance45.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance45.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.BorderColor = System.Drawing.Color.Transparent
        Appearance45.FontData.BoldAsString = "False"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance46.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance46.FontData.SizeInPoints = 10.0!
        Appearance46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.Appearance = Appearance46
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance47.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance47
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl3)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(0, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance30.ForeColor = System.Drawing.Color.White
        Me.tbPhones_Customer.SelectedTabAppearance = Appearance30
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbPhones_Customer.Size = New System.Drawing.Size(686, 344)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance27
        Me.tbPhones_Customer.TabIndex = 454
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        Me.tbPhones_Customer.TabPageMargins.Bottom = 0
        Me.tbPhones_Customer.TabPageMargins.Left = 0
        Me.tbPhones_Customer.TabPageMargins.Right = 0
        Me.tbPhones_Customer.TabPageMargins.Top = 5
        UltraTab9.Key = "Reseni"
        UltraTab9.TabPage = Me.UltraTabPageControl6
        UltraTab9.Text = "Postup řešení"
        UltraTab10.Key = "Polozky"
        UltraTab10.TabPage = Me.UltraTabPageControl2
        UltraTab10.Text = "Doklady v balíku"
        UltraTab11.Key = "Prilohy"
        UltraTab11.TabPage = Me.UltraTabPageControl3
        UltraTab11.Text = "Dokumenty (přílohy)"
        ITabPageControl_4.TabPage = Me.UltraTabSharedControlsPage4
        ITabPageControl_4.Visible = False
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab9, UltraTab10, UltraTab11, ITabPageControl_4})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(684, 303)
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(5, 180)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(1052, 2)
        Me.MenuSplitterH1.TabIndex = 437
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.ILabel1)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.CtlUzivatel1)
        Me.Panel2.Controls.Add(Me.TxtPoznamka)
        Me.Panel2.Controls.Add(Me.LblDatumZavedeni)
        Me.Panel2.Controls.Add(Me.UltraLabel6)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.UltraLabel9)
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Controls.Add(Me.LblCislo)
        Me.Panel2.Controls.Add(Me.LblStredisko)
        Me.Panel2.Controls.Add(Me.LblUzivatel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel2.Size = New System.Drawing.Size(1052, 175)
        Me.Panel2.TabIndex = 434
        '
        'ILabel1
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance14
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Location = New System.Drawing.Point(546, 108)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(134, 20)
        Me.ILabel1.TabIndex = 331
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Poznámka:"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.AX_Zakaznik1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(10, 10)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(541, 155)
        Me.Panel4.TabIndex = 330
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(541, 155)
        Me.AX_Zakaznik1.TabIndex = 324
        Me.AX_Zakaznik1.ToolsVisible = False
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = False
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'CtlUzivatel1
        '
        Me.CtlUzivatel1.Caption = "Řešitel :"
        Me.CtlUzivatel1.IDOsoba = -1
        Me.CtlUzivatel1.isReadOnly = False
        Me.CtlUzivatel1.Location = New System.Drawing.Point(595, 83)
        Me.CtlUzivatel1.Name = "CtlUzivatel1"
        Me.CtlUzivatel1.Size = New System.Drawing.Size(440, 22)
        Me.CtlUzivatel1.TabIndex = 329
        Me.CtlUzivatel1.ViewArchived = False
        Me.CtlUzivatel1.ViewClearButton = True
        Me.CtlUzivatel1.ViewEditButton = True
        Me.CtlUzivatel1.ViewGetButton = True
        Me.CtlUzivatel1.ViewJensPokladnou = False
        Me.CtlUzivatel1.ViewType = Core.NETCore.Users.Enums.UserTypes.All
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.btnArchivace)
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.btnTisk)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 608)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1062, 40)
        Me.Panel1.TabIndex = 432
        '
        'btnArchivace
        '
        Me.btnArchivace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.Image = My.Resources.Resources.ChronoSyncGray_16
        Me.btnArchivace.Appearance = Appearance17
        Me.btnArchivace.AutoTranslate = True
        Me.btnArchivace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnArchivace.Location = New System.Drawing.Point(727, 7)
        Me.btnArchivace.Name = "btnArchivace"
        Me.btnArchivace.ShowOutline = False
        Me.btnArchivace.Size = New System.Drawing.Size(92, 25)
        Me.btnArchivace.TabIndex = 339
        Me.btnArchivace.Tag = "<LS:75#>"
        Me.btnArchivace.Text = "Archivace"
        '
        'UltraLabel5
        '
        Appearance18.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance18.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel5.Appearance = Appearance18
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(1062, 1)
        Me.UltraLabel5.TabIndex = 275
        Me.UltraLabel5.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel5.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(492, 200)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Balík pohledávek"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Certificate_Warning1
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1062, 42)
        Me.ICaptionEditForm1.TabIndex = 434
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 42)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1062, 30)
        Me.IxlezaInfoPanel1.TabIndex = 435
        Me.IxlezaInfoPanel1.Visible = False
        '
        'frmBalikPohledavek
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1062, 648)
        Me.Controls.Add(Me.AddPohledavka_Fill_Panel)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmBalikPohledavek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:69#>"
        Me.Text = "Balík pohledávek"
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AddPohledavka_Fill_Panel.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents Synaptic_Pohledavky_Doklady1 As IxleZa.Pohledavky.Synaptic_Pohledavky_Doklady
    Friend WithEvents Synaptic_Pohledavky_Reseni1 As IxleZa.Pohledavky.Synaptic_Pohledavky_Reseni
    Friend WithEvents btnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents AddPohledavka_Fill_Panel As System.Windows.Forms.Panel
End Class
