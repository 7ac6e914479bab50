<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ObjednavkaDodavatel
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton12 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ObjednavkaDodavatel))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlPartner1 = New Ixleza.Partneri.ctlPartner
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblSkladZdroj = New Ixleza.Controls.ILabel
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.lblStrediskoZdroj = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.Objednavka_Dodavatel_Fill_Panel = New System.Windows.Forms.Panel
        Me.Synaptic_Objednavky_Vydane_Polozky1 = New IxleZa.Objednavky.Synaptic_Objednavky_Vydane_Polozky
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.pnEDIAvailable = New System.Windows.Forms.Panel
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.lblEDIInfo = New Ixleza.Controls.ILabel
        Me.imgEDIInfo = New System.Windows.Forms.PictureBox
        Me.btnSendEDI = New Ixleza.Controls.IStandardButton
        Me.imgEDILock = New System.Windows.Forms.PictureBox
        Me.btnVerifyState = New Ixleza.Controls.IStandardButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkBO = New Ixleza.Controls.IStandardCheckBox
        Me.btnZmenitDodavatele = New Ixleza.Controls.IStandardButton
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.Label65496 = New Ixleza.Controls.ILabel
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.DT_Termin = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.lblSkupina = New Ixleza.Controls.ILabel
        Me.TxtObjedDodavatel = New Ixleza.Controls.ITextEditor
        Me.tbSupplier = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraLabel11889 = New Ixleza.Controls.ILabel
        Me.CboZpusobOdeslani = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel55489 = New Ixleza.Controls.ILabel
        Me.Chk_Closed = New Ixleza.Controls.IStandardCheckBox
        Me.ChkOdeslano = New Ixleza.Controls.IStandardCheckBox
        Me.Label3656 = New Ixleza.Controls.ILabel
        Me.DT_Odeslani = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.LblDatumZavedeni = New Ixleza.Controls.ILabel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.nmCastkaCizi = New Ixleza.Controls.INumericEditor
        Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.nmCastkaNase = New Ixleza.Controls.INumericEditor
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor
        Me.LblMenaNase = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnPrilohy = New Ixleza.Controls.IStandardButton
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Button1 = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Objednavka_Dodavatel_Fill_Panel.SuspendLayout()
        Me.pnEDIAvailable.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.imgEDIInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgEDILock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.chkBO, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Termin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtObjedDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSupplier, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSupplier.SuspendLayout()
        CType(Me.CboZpusobOdeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chk_Closed, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkOdeslano, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Odeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.nmCastkaCizi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCastkaNase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlPartner1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(398, 50)
        '
        'CtlPartner1
        '
        Me.CtlPartner1.BackColor = System.Drawing.Color.Transparent
        Me.CtlPartner1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPartner1.HledanyText = ""
        Me.CtlPartner1.HoldSearchHistory = False
        Me.CtlPartner1.IDKontakt = -1
        Me.CtlPartner1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPartner1.Name = "CtlPartner1"
        Me.CtlPartner1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.CtlPartner1.Popisek_NazevFirmy = "Název :"
        Me.CtlPartner1.Size = New System.Drawing.Size(398, 50)
        Me.CtlPartner1.TabIndex = 0
        Me.CtlPartner1.ToolsVisible = False
        Me.CtlPartner1.ViewAddButton = False
        Me.CtlPartner1.ViewAdresa = False
        Me.CtlPartner1.ViewBankUcty = False
        Me.CtlPartner1.ViewClearButton = False
        Me.CtlPartner1.ViewDopravy = False
        Me.CtlPartner1.ViewFormyUhrady = False
        Me.CtlPartner1.ViewHledani = False
        Me.CtlPartner1.ViewIcoDic = False
        Me.CtlPartner1.ViewLokace = False
        Me.CtlPartner1.ViewMena = False
        Me.CtlPartner1.ViewMesto = False
        Me.CtlPartner1.ViewNazev = True
        Me.CtlPartner1.ViewPrijemce = False
        Me.CtlPartner1.ViewProvozovny = False
        Me.CtlPartner1.ViewStat = True
        Me.CtlPartner1.ViewVystrahy = False
        Me.CtlPartner1.ViewZkratka = False
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.lblSkladZdroj)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl3.Controls.Add(Me.lblStrediskoZdroj)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(398, 50)
        '
        'lblSkladZdroj
        '
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 8.25!
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblSkladZdroj.Appearance = Appearance1
        Me.lblSkladZdroj.AutoTranslate = True
        Me.lblSkladZdroj.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkladZdroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSkladZdroj.ForeColor = System.Drawing.Color.Crimson
        Me.lblSkladZdroj.Location = New System.Drawing.Point(142, 28)
        Me.lblSkladZdroj.Name = "lblSkladZdroj"
        Me.lblSkladZdroj.Size = New System.Drawing.Size(234, 17)
        Me.lblSkladZdroj.TabIndex = 16
        Me.lblSkladZdroj.Text = "2003001001"
        Me.lblSkladZdroj.WrapText = False
        '
        'UltraLabel10
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance9
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Location = New System.Drawing.Point(-2, 28)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(134, 17)
        Me.UltraLabel10.TabIndex = 17
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Objednávka ze skladu:"
        '
        'lblStrediskoZdroj
        '
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.FontData.SizeInPoints = 8.25!
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblStrediskoZdroj.Appearance = Appearance5
        Me.lblStrediskoZdroj.AutoTranslate = True
        Me.lblStrediskoZdroj.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStrediskoZdroj.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStrediskoZdroj.ForeColor = System.Drawing.Color.Crimson
        Me.lblStrediskoZdroj.Location = New System.Drawing.Point(142, 7)
        Me.lblStrediskoZdroj.Name = "lblStrediskoZdroj"
        Me.lblStrediskoZdroj.Size = New System.Drawing.Size(234, 17)
        Me.lblStrediskoZdroj.TabIndex = 14
        Me.lblStrediskoZdroj.Text = "2003001001"
        Me.lblStrediskoZdroj.WrapText = False
        '
        'UltraLabel6
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance13
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(-1, 7)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(134, 17)
        Me.UltraLabel6.TabIndex = 15
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Objednávka ze střediska:"
        '
        'Objednavka_Dodavatel_Fill_Panel
        '
        Me.Objednavka_Dodavatel_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Objednavka_Dodavatel_Fill_Panel.Controls.Add(Me.Synaptic_Objednavky_Vydane_Polozky1)
        Me.Objednavka_Dodavatel_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Objednavka_Dodavatel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Objednavka_Dodavatel_Fill_Panel.Location = New System.Drawing.Point(0, 305)
        Me.Objednavka_Dodavatel_Fill_Panel.Name = "Objednavka_Dodavatel_Fill_Panel"
        Me.Objednavka_Dodavatel_Fill_Panel.Size = New System.Drawing.Size(1004, 352)
        Me.Objednavka_Dodavatel_Fill_Panel.TabIndex = 441
        '
        'Synaptic_Objednavky_Vydane_Polozky1
        '
        Me.Synaptic_Objednavky_Vydane_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Objednavky_Vydane_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Objednavky_Vydane_Polozky1.Name = "Synaptic_Objednavky_Vydane_Polozky1"
        Me.Synaptic_Objednavky_Vydane_Polozky1.Size = New System.Drawing.Size(1004, 352)
        Me.Synaptic_Objednavky_Vydane_Polozky1.TabIndex = 143
        '
        'UltraLabel4
        '
        Appearance22.BackColor = System.Drawing.Color.Silver
        Appearance22.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraLabel4.Appearance = Appearance22
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 304)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(1004, 1)
        Me.UltraLabel4.TabIndex = 451
        Me.UltraLabel4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnEDIAvailable
        '
        Me.pnEDIAvailable.Controls.Add(Me.UltraPanel1)
        Me.pnEDIAvailable.Controls.Add(Me.Panel5)
        Me.pnEDIAvailable.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnEDIAvailable.Location = New System.Drawing.Point(0, 264)
        Me.pnEDIAvailable.Name = "pnEDIAvailable"
        Me.pnEDIAvailable.Size = New System.Drawing.Size(1004, 40)
        Me.pnEDIAvailable.TabIndex = 445
        '
        'UltraPanel1
        '
        Appearance26.BackColor = System.Drawing.Color.LemonChiffon
        Appearance26.BackColor2 = System.Drawing.Color.White
        Appearance26.BorderColor = System.Drawing.Color.Orange
        Me.UltraPanel1.Appearance = Appearance26
        Me.UltraPanel1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.lblEDIInfo)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.imgEDIInfo)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnSendEDI)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.imgEDILock)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.btnVerifyState)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 1)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(1004, 39)
        Me.UltraPanel1.TabIndex = 0
        '
        'lblEDIInfo
        '
        Appearance27.FontData.SizeInPoints = 11.0!
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblEDIInfo.Appearance = Appearance27
        Me.lblEDIInfo.AutoTranslate = False
        Me.lblEDIInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEDIInfo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblEDIInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblEDIInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEDIInfo.Location = New System.Drawing.Point(90, 0)
        Me.lblEDIInfo.Name = "lblEDIInfo"
        Me.lblEDIInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblEDIInfo.Size = New System.Drawing.Size(664, 39)
        Me.lblEDIInfo.TabIndex = 289
        Me.lblEDIInfo.Tag = ""
        Me.lblEDIInfo.Text = "Objednávka zatím nebyla odeslána prostřednictvím systému EDI"
        '
        'imgEDIInfo
        '
        Me.imgEDIInfo.Dock = System.Windows.Forms.DockStyle.Left
        Me.imgEDIInfo.Image = My.Resources.Resources.Info_24
        Me.imgEDIInfo.Location = New System.Drawing.Point(45, 0)
        Me.imgEDIInfo.Name = "imgEDIInfo"
        Me.imgEDIInfo.Size = New System.Drawing.Size(45, 39)
        Me.imgEDIInfo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgEDIInfo.TabIndex = 290
        Me.imgEDIInfo.TabStop = False
        '
        'btnSendEDI
        '
        Appearance28.Image = My.Resources.Resources.EDI_Export_24
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnSendEDI.Appearance = Appearance28
        Me.btnSendEDI.AutoTranslate = True
        Me.btnSendEDI.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnSendEDI.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSendEDI.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnSendEDI.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnSendEDI.Location = New System.Drawing.Point(754, 0)
        Me.btnSendEDI.Name = "btnSendEDI"
        Me.btnSendEDI.Padding = New System.Drawing.Size(5, 0)
        Me.btnSendEDI.ShowOutline = False
        Me.btnSendEDI.Size = New System.Drawing.Size(125, 39)
        Me.btnSendEDI.TabIndex = 144
        Me.btnSendEDI.Tag = ""
        Me.btnSendEDI.Text = "Odeslat pomocí EDI"
        '
        'imgEDILock
        '
        Me.imgEDILock.Dock = System.Windows.Forms.DockStyle.Left
        Me.imgEDILock.Image = My.Resources.Resources.lock_24
        Me.imgEDILock.Location = New System.Drawing.Point(0, 0)
        Me.imgEDILock.Name = "imgEDILock"
        Me.imgEDILock.Size = New System.Drawing.Size(45, 39)
        Me.imgEDILock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgEDILock.TabIndex = 146
        Me.imgEDILock.TabStop = False
        '
        'btnVerifyState
        '
        Appearance38.Image = My.Resources.Resources.verify_code_24x24
        Appearance38.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnVerifyState.Appearance = Appearance38
        Me.btnVerifyState.AutoTranslate = True
        Me.btnVerifyState.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnVerifyState.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnVerifyState.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnVerifyState.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnVerifyState.Location = New System.Drawing.Point(879, 0)
        Me.btnVerifyState.Name = "btnVerifyState"
        Me.btnVerifyState.Padding = New System.Drawing.Size(5, 0)
        Me.btnVerifyState.ShowOutline = False
        Me.btnVerifyState.Size = New System.Drawing.Size(125, 39)
        Me.btnVerifyState.TabIndex = 145
        Me.btnVerifyState.Tag = ""
        Me.btnVerifyState.Text = "Ověřit stav objednávky"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DarkOrange
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1004, 1)
        Me.Panel5.TabIndex = 1
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.Panel1)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 65)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Panel4.Size = New System.Drawing.Size(1004, 199)
        Me.Panel4.TabIndex = 450
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel15)
        Me.Panel1.Controls.Add(Me.chkBO)
        Me.Panel1.Controls.Add(Me.LblDatumZavedeni)
        Me.Panel1.Controls.Add(Me.btnZmenitDodavatele)
        Me.Panel1.Controls.Add(Me.UltraLabel14)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Controls.Add(Me.LblUzivatel)
        Me.Panel1.Controls.Add(Me.Label65496)
        Me.Panel1.Controls.Add(Me.TxtPoznamka)
        Me.Panel1.Controls.Add(Me.DT_Termin)
        Me.Panel1.Controls.Add(Me.lblSkupina)
        Me.Panel1.Controls.Add(Me.TxtObjedDodavatel)
        Me.Panel1.Controls.Add(Me.tbSupplier)
        Me.Panel1.Controls.Add(Me.UltraLabel11889)
        Me.Panel1.Controls.Add(Me.CboZpusobOdeslani)
        Me.Panel1.Controls.Add(Me.UltraLabel55489)
        Me.Panel1.Controls.Add(Me.Chk_Closed)
        Me.Panel1.Controls.Add(Me.ChkOdeslano)
        Me.Panel1.Controls.Add(Me.Label3656)
        Me.Panel1.Controls.Add(Me.DT_Odeslani)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1004, 189)
        Me.Panel1.TabIndex = 435
        '
        'chkBO
        '
        Me.chkBO.AutoTranslate = True
        Me.chkBO.Location = New System.Drawing.Point(643, 127)
        Me.chkBO.Name = "chkBO"
        Me.chkBO.Size = New System.Drawing.Size(337, 21)
        Me.chkBO.TabIndex = 336
        Me.chkBO.Tag = ""
        Me.chkBO.Text = "Dodavatel uchovává back order"
        '
        'btnZmenitDodavatele
        '
        Appearance3.Image = My.Resources.Resources.Edit
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnZmenitDodavatele.Appearance = Appearance3
        Me.btnZmenitDodavatele.AutoTranslate = True
        Me.btnZmenitDodavatele.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnZmenitDodavatele.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnZmenitDodavatele.Location = New System.Drawing.Point(293, 62)
        Me.btnZmenitDodavatele.Name = "btnZmenitDodavatele"
        Me.btnZmenitDodavatele.Padding = New System.Drawing.Size(5, 0)
        Me.btnZmenitDodavatele.ShowOutline = False
        Me.btnZmenitDodavatele.Size = New System.Drawing.Size(148, 32)
        Me.btnZmenitDodavatele.TabIndex = 335
        Me.btnZmenitDodavatele.Tag = ""
        Me.btnZmenitDodavatele.Text = "Změnit dodavatele"
        '
        'UltraLabel3
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance15
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(43, 104)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(97, 44)
        Me.UltraLabel3.TabIndex = 332
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Poznámka:"
        '
        'Label65496
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.Label65496.Appearance = Appearance16
        Me.Label65496.AutoTranslate = True
        Me.Label65496.Location = New System.Drawing.Point(487, 77)
        Me.Label65496.Name = "Label65496"
        Me.Label65496.Size = New System.Drawing.Size(150, 18)
        Me.Label65496.TabIndex = 116
        Me.Label65496.Tag = ""
        Me.Label65496.Text = "Číslo obj. dodavatele"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(146, 104)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(295, 44)
        Me.TxtPoznamka.TabIndex = 113
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DT_Termin
        '
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.DT_Termin.Appearance = Appearance19
        Me.DT_Termin.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Termin.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Termin.DateButtons.Add(DateButton12)
        Me.DT_Termin.Location = New System.Drawing.Point(643, 31)
        Me.DT_Termin.Name = "DT_Termin"
        Me.DT_Termin.NonAutoSizeHeight = 23
        Me.DT_Termin.Size = New System.Drawing.Size(92, 21)
        Me.DT_Termin.TabIndex = 1
        Me.DT_Termin.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Termin.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'lblSkupina
        '
        Me.lblSkupina.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblSkupina.Appearance = Appearance8
        Me.lblSkupina.AutoTranslate = True
        Me.lblSkupina.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkupina.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSkupina.ForeColor = System.Drawing.Color.Crimson
        Me.lblSkupina.Location = New System.Drawing.Point(643, 98)
        Me.lblSkupina.Name = "lblSkupina"
        Me.lblSkupina.Size = New System.Drawing.Size(170, 23)
        Me.lblSkupina.TabIndex = 330
        Me.lblSkupina.Text = "2003001001"
        '
        'TxtObjedDodavatel
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.TxtObjedDodavatel.Appearance = Appearance11
        Me.TxtObjedDodavatel.AutoTranslate = True
        Me.TxtObjedDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtObjedDodavatel.Location = New System.Drawing.Point(643, 75)
        Me.TxtObjedDodavatel.Multiline = True
        Me.TxtObjedDodavatel.Name = "TxtObjedDodavatel"
        Me.TxtObjedDodavatel.Size = New System.Drawing.Size(337, 20)
        Me.TxtObjedDodavatel.TabIndex = 115
        '
        'tbSupplier
        '
        Me.tbSupplier.AutoTranslate = True
        Me.tbSupplier.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbSupplier.Controls.Add(Me.UltraTabPageControl1)
        Me.tbSupplier.Controls.Add(Me.UltraTabPageControl3)
        Me.tbSupplier.Location = New System.Drawing.Point(43, 8)
        Me.tbSupplier.Name = "tbSupplier"
        Me.tbSupplier.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbSupplier.Size = New System.Drawing.Size(398, 50)
        Me.tbSupplier.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.tbSupplier.TabIndex = 334
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "tab2"
        Me.tbSupplier.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbSupplier.UseAppStyling = False
        Me.tbSupplier.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(398, 50)
        '
        'UltraLabel11889
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel11889.Appearance = Appearance12
        Me.UltraLabel11889.AutoTranslate = True
        Me.UltraLabel11889.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11889.Location = New System.Drawing.Point(487, 30)
        Me.UltraLabel11889.Name = "UltraLabel11889"
        Me.UltraLabel11889.Size = New System.Drawing.Size(150, 22)
        Me.UltraLabel11889.TabIndex = 111
        Me.UltraLabel11889.Tag = ""
        Me.UltraLabel11889.Text = "Předběžný termín dodání"
        '
        'CboZpusobOdeslani
        '
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.CboZpusobOdeslani.Appearance = Appearance25
        Me.CboZpusobOdeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        Me.CboZpusobOdeslani.ButtonsRight.Add(EditorButton1)
        Me.CboZpusobOdeslani.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboZpusobOdeslani.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboZpusobOdeslani.Location = New System.Drawing.Point(643, 54)
        Me.CboZpusobOdeslani.Name = "CboZpusobOdeslani"
        Me.CboZpusobOdeslani.Size = New System.Drawing.Size(337, 19)
        Me.CboZpusobOdeslani.TabIndex = 249
        Me.CboZpusobOdeslani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel55489
        '
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel55489.Appearance = Appearance29
        Me.UltraLabel55489.AutoTranslate = True
        Me.UltraLabel55489.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel55489.Location = New System.Drawing.Point(487, 98)
        Me.UltraLabel55489.Name = "UltraLabel55489"
        Me.UltraLabel55489.Size = New System.Drawing.Size(150, 23)
        Me.UltraLabel55489.TabIndex = 329
        Me.UltraLabel55489.Tag = ""
        Me.UltraLabel55489.Text = "Skupina objednávek"
        '
        'Chk_Closed
        '
        Me.Chk_Closed.AutoTranslate = True
        Me.Chk_Closed.Location = New System.Drawing.Point(828, 31)
        Me.Chk_Closed.Name = "Chk_Closed"
        Me.Chk_Closed.Size = New System.Drawing.Size(152, 21)
        Me.Chk_Closed.TabIndex = 144
        Me.Chk_Closed.Tag = ""
        Me.Chk_Closed.Text = "Uzavřená objednávka"
        '
        'ChkOdeslano
        '
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextVAlignAsString = "Middle"
        Me.ChkOdeslano.Appearance = Appearance35
        Me.ChkOdeslano.AutoTranslate = True
        Me.ChkOdeslano.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkOdeslano.Location = New System.Drawing.Point(487, 8)
        Me.ChkOdeslano.Name = "ChkOdeslano"
        Me.ChkOdeslano.Size = New System.Drawing.Size(150, 22)
        Me.ChkOdeslano.TabIndex = 119
        Me.ChkOdeslano.Tag = "<LS:40#>"
        Me.ChkOdeslano.Text = "Objedn. odeslána :"
        '
        'Label3656
        '
        Appearance36.TextHAlignAsString = "Right"
        Appearance36.TextVAlignAsString = "Middle"
        Me.Label3656.Appearance = Appearance36
        Me.Label3656.AutoTranslate = True
        Me.Label3656.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3656.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3656.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3656.Location = New System.Drawing.Point(487, 54)
        Me.Label3656.Name = "Label3656"
        Me.Label3656.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3656.Size = New System.Drawing.Size(150, 20)
        Me.Label3656.TabIndex = 288
        Me.Label3656.Tag = ""
        Me.Label3656.Text = "Způsob odeslání"
        '
        'DT_Odeslani
        '
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.DT_Odeslani.Appearance = Appearance21
        Me.DT_Odeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Odeslani.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Odeslani.DateButtons.Add(DateButton2)
        Me.DT_Odeslani.Location = New System.Drawing.Point(643, 8)
        Me.DT_Odeslani.Name = "DT_Odeslani"
        Me.DT_Odeslani.NonAutoSizeHeight = 23
        Me.DT_Odeslani.Size = New System.Drawing.Size(92, 21)
        Me.DT_Odeslani.TabIndex = 328
        Me.DT_Odeslani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Odeslani.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'UltraLabel15
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance2
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Location = New System.Drawing.Point(487, 154)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Padding = New System.Drawing.Size(2, 0)
        Me.UltraLabel15.Size = New System.Drawing.Size(150, 22)
        Me.UltraLabel15.TabIndex = 326
        Me.UltraLabel15.Tag = ""
        Me.UltraLabel15.Text = "Zavedeno:"
        '
        'LblDatumZavedeni
        '
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.FontData.SizeInPoints = 8.25!
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblDatumZavedeni.Appearance = Appearance4
        Me.LblDatumZavedeni.AutoTranslate = True
        Me.LblDatumZavedeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatumZavedeni.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblDatumZavedeni.ForeColor = System.Drawing.Color.Crimson
        Me.LblDatumZavedeni.Location = New System.Drawing.Point(643, 154)
        Me.LblDatumZavedeni.Name = "LblDatumZavedeni"
        Me.LblDatumZavedeni.Size = New System.Drawing.Size(92, 22)
        Me.LblDatumZavedeni.TabIndex = 327
        Me.LblDatumZavedeni.Text = "2003001001"
        '
        'UltraLabel14
        '
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance17
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Location = New System.Drawing.Point(727, 154)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(69, 22)
        Me.UltraLabel14.TabIndex = 322
        Me.UltraLabel14.Tag = ""
        Me.UltraLabel14.Text = "Zavedl:"
        '
        'LblUzivatel
        '
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.FontData.SizeInPoints = 8.25!
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblUzivatel.Appearance = Appearance6
        Me.LblUzivatel.AutoTranslate = True
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblUzivatel.ForeColor = System.Drawing.Color.Crimson
        Me.LblUzivatel.Location = New System.Drawing.Point(802, 154)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(178, 22)
        Me.LblUzivatel.TabIndex = 325
        Me.LblUzivatel.Text = "2003001001"
        '
        'cboStredisko
        '
        Me.cboStredisko.AutoSize = False
        Me.cboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboStredisko.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboStredisko.Location = New System.Drawing.Point(802, 37)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(195, 22)
        Me.cboStredisko.TabIndex = 333
        '
        'UltraLabel1
        '
        Appearance7.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance7.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance7.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 657)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(1004, 1)
        Me.UltraLabel1.TabIndex = 446
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.nmCastkaCizi)
        Me.Panel2.Controls.Add(Me.CboMena)
        Me.Panel2.Controls.Add(Me.nmCastkaNase)
        Me.Panel2.Controls.Add(Me.lblSlevaProc)
        Me.Panel2.Controls.Add(Me.nm_Kurz)
        Me.Panel2.Controls.Add(Me.LblMenaNase)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 658)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(1004, 40)
        Me.Panel2.TabIndex = 447
        '
        'nmCastkaCizi
        '
        Me.nmCastkaCizi.AcceptNegative = False
        Me.nmCastkaCizi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nmCastkaCizi.AutoRound = False
        Me.nmCastkaCizi.AutoSize = False
        Me.nmCastkaCizi.AutoTranslate = True
        Me.nmCastkaCizi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCastkaCizi.FormatString = "# ### ##0.00"
        Me.nmCastkaCizi.IsCurrencyEditor = False
        Me.nmCastkaCizi.Location = New System.Drawing.Point(629, 12)
        Me.nmCastkaCizi.MaskInput = "nnnnnnn.nn"
        Me.nmCastkaCizi.Name = "nmCastkaCizi"
        Me.nmCastkaCizi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCastkaCizi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCastkaCizi.ReadOnly = True
        Me.nmCastkaCizi.Size = New System.Drawing.Size(74, 20)
        Me.nmCastkaCizi.TabIndex = 304
        '
        'CboMena
        '
        Me.CboMena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboMena.AutoSize = False
        Me.CboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboMena.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboMena.Location = New System.Drawing.Point(706, 12)
        Me.CboMena.Name = "CboMena"
        Me.CboMena.Size = New System.Drawing.Size(56, 20)
        Me.CboMena.TabIndex = 300
        '
        'nmCastkaNase
        '
        Me.nmCastkaNase.AcceptNegative = False
        Me.nmCastkaNase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nmCastkaNase.AutoRound = False
        Me.nmCastkaNase.AutoSize = False
        Me.nmCastkaNase.AutoTranslate = True
        Me.nmCastkaNase.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCastkaNase.FormatString = "# ### ##0.00"
        Me.nmCastkaNase.IsCurrencyEditor = False
        Me.nmCastkaNase.Location = New System.Drawing.Point(881, 12)
        Me.nmCastkaNase.MaskInput = "nnnnnnn.nn"
        Me.nmCastkaNase.Name = "nmCastkaNase"
        Me.nmCastkaNase.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCastkaNase.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCastkaNase.ReadOnly = True
        Me.nmCastkaNase.Size = New System.Drawing.Size(74, 20)
        Me.nmCastkaNase.TabIndex = 306
        '
        'lblSlevaProc
        '
        Me.lblSlevaProc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance14
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(771, 12)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(48, 20)
        Me.lblSlevaProc.TabIndex = 303
        Me.lblSlevaProc.Tag = ""
        Me.lblSlevaProc.Text = "Kurz:"
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AcceptNegative = False
        Me.nm_Kurz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nm_Kurz.AutoRound = False
        Me.nm_Kurz.AutoSize = False
        Me.nm_Kurz.AutoTranslate = True
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Kurz.FormatString = "#0.0000"
        Me.nm_Kurz.IsCurrencyEditor = False
        Me.nm_Kurz.Location = New System.Drawing.Point(828, 12)
        Me.nm_Kurz.MaskInput = "nnnn.nnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(50, 20)
        Me.nm_Kurz.TabIndex = 302
        '
        'LblMenaNase
        '
        Me.LblMenaNase.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblMenaNase.Appearance = Appearance10
        Me.LblMenaNase.AutoTranslate = True
        Me.LblMenaNase.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMenaNase.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblMenaNase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblMenaNase.Location = New System.Drawing.Point(959, 12)
        Me.LblMenaNase.Name = "LblMenaNase"
        Me.LblMenaNase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblMenaNase.Size = New System.Drawing.Size(38, 20)
        Me.LblMenaNase.TabIndex = 308
        Me.LblMenaNase.Text = "---"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance18
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(498, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(129, 20)
        Me.Label2.TabIndex = 305
        Me.Label2.Tag = ""
        Me.Label2.Text = "Částka:"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnPrilohy)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.Button1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 698)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1004, 44)
        Me.Panel6.TabIndex = 443
        '
        'btnPrilohy
        '
        Appearance20.Image = My.Resources.Resources.attachment_24
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnPrilohy.Appearance = Appearance20
        Me.btnPrilohy.AutoTranslate = True
        Me.btnPrilohy.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnPrilohy.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPrilohy.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnPrilohy.Location = New System.Drawing.Point(8, 6)
        Me.btnPrilohy.Name = "btnPrilohy"
        Me.btnPrilohy.Padding = New System.Drawing.Size(5, 0)
        Me.btnPrilohy.ShowOutline = False
        Me.btnPrilohy.Size = New System.Drawing.Size(98, 32)
        Me.btnPrilohy.TabIndex = 146
        Me.btnPrilohy.Tag = ""
        Me.btnPrilohy.Text = "Přílohy"
        '
        'UltraLabel7
        '
        Appearance34.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance34.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance34.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance34
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1004, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(922, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 29
        Me.BtnStorno.Tag = "<LS:52#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance30
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(844, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 28
        Me.BtnOK.Tag = "<LS:51#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.Button1.Appearance = Appearance33
        Me.Button1.AutoTranslate = True
        Me.Button1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Location = New System.Drawing.Point(766, 10)
        Me.Button1.Name = "Button1"
        Me.Button1.ShowOutline = False
        Me.Button1.Size = New System.Drawing.Size(72, 25)
        Me.Button1.TabIndex = 143
        Me.Button1.Tag = "<LS:50#>"
        Me.Button1.Text = "Tisk"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 3, 10, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 3, 10, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.AnyWord
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document_241
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 30)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1004, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentMonth
        Me.ICaptionEditForm1.TabIndex = 452
        Me.ICaptionEditForm1.Text = "OBJEDNÁVKA K DODAVATELI"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1004, 30)
        Me.IxlezaInfoPanel1.TabIndex = 453
        Me.IxlezaInfoPanel1.Visible = False
        '
        'ObjednavkaDodavatel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1004, 742)
        Me.Controls.Add(Me.Objednavka_Dodavatel_Fill_Panel)
        Me.Controls.Add(Me.cboStredisko)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.pnEDIAvailable)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Name = "ObjednavkaDodavatel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Objednávka k dodavateli"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Objednavka_Dodavatel_Fill_Panel.ResumeLayout(False)
        Me.pnEDIAvailable.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.imgEDIInfo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgEDILock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkBO, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Termin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtObjedDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSupplier, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSupplier.ResumeLayout(False)
        CType(Me.CboZpusobOdeslani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chk_Closed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkOdeslano, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Odeslani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.nmCastkaCizi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCastkaNase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Objednavka_Dodavatel_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Synaptic_Objednavky_Vydane_Polozky1 As IxleZa.Objednavky.Synaptic_Objednavky_Vydane_Polozky
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents pnEDIAvailable As System.Windows.Forms.Panel
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Public WithEvents lblEDIInfo As Ixleza.Controls.ILabel
    Friend WithEvents imgEDIInfo As System.Windows.Forms.PictureBox
    Friend WithEvents btnSendEDI As Ixleza.Controls.IStandardButton
    Friend WithEvents imgEDILock As System.Windows.Forms.PictureBox
    Friend WithEvents btnVerifyState As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnZmenitDodavatele As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents Label65496 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents DT_Termin As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents lblSkupina As Ixleza.Controls.ILabel
    Friend WithEvents TxtObjedDodavatel As Ixleza.Controls.ITextEditor
    Friend WithEvents tbSupplier As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblSkladZdroj As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents lblStrediskoZdroj As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel11889 As Ixleza.Controls.ILabel
    Friend WithEvents CboZpusobOdeslani As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel55489 As Ixleza.Controls.ILabel
    Friend WithEvents Chk_Closed As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkOdeslano As Ixleza.Controls.IStandardCheckBox
    Public WithEvents Label3656 As Ixleza.Controls.ILabel
    Friend WithEvents DT_Odeslani As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents LblDatumZavedeni As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents nmCastkaCizi As Ixleza.Controls.INumericEditor
    Friend WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nmCastkaNase As Ixleza.Controls.INumericEditor
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Friend WithEvents nm_Kurz As Ixleza.Controls.INumericEditor
    Public WithEvents LblMenaNase As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnPrilohy As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlPartner1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents chkBO As Ixleza.Controls.IStandardCheckBox

End Class
