<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddDoklad
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents chkPohledavkaMimoIS As Ixleza.Controls.IStandardCheckBox
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Dim components As System.ComponentModel.IContainer
    Friend WithEvents btnzVydejek As Ixleza.Controls.NButton
    Friend WithEvents Opt_Type_6 As Ixleza.Controls.IStandardOption
    Friend WithEvents Opt_Type_1 As Ixleza.Controls.IStandardOption
    Friend WithEvents Opt_Type_2 As Ixleza.Controls.IStandardOption
    Friend WithEvents Opt_Type_4 As Ixleza.Controls.IStandardOption
    Friend WithEvents Opt_Type_5 As Ixleza.Controls.IStandardOption
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Frm_SelectType_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAddDoklad))
        Me.Opt_Type_1 = New Ixleza.Controls.IStandardOption()
        Me.Opt_Type_2 = New Ixleza.Controls.IStandardOption()
        Me.Opt_Type_4 = New Ixleza.Controls.IStandardOption()
        Me.Opt_Type_5 = New Ixleza.Controls.IStandardOption()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.Frm_SelectType_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Opt_Type_6 = New Ixleza.Controls.IStandardOption()
        Me.btnzVydejek = New Ixleza.Controls.NButton(Me.components)
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.chkPohledavkaMimoIS = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl19 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Frm_SelectType_Fill_Panel.SuspendLayout()
        CType(Me.chkPohledavkaMimoIS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.UltraTabPageControl19.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Opt_Type_1
        '
        Me.Opt_Type_1.AutoTranslate = True
        Me.Opt_Type_1.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Type_1.Checked = True
        Me.Opt_Type_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Opt_Type_1.ForeColor = System.Drawing.Color.Black
        Me.Opt_Type_1.Location = New System.Drawing.Point(104, 263)
        Me.Opt_Type_1.Name = "Opt_Type_1"
        Me.Opt_Type_1.Size = New System.Drawing.Size(295, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Type_1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Type_1.TabIndex = 2
        Me.Opt_Type_1.TabStop = True
        Me.Opt_Type_1.Tag = "<LS:579#>"
        Me.Opt_Type_1.Text = "Faktura"
        Me.Opt_Type_1.UseVisualStyleBackColor = False
        '
        'Opt_Type_2
        '
        Me.Opt_Type_2.AutoTranslate = True
        Me.Opt_Type_2.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Type_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Opt_Type_2.ForeColor = System.Drawing.Color.Black
        Me.Opt_Type_2.Location = New System.Drawing.Point(104, 329)
        Me.Opt_Type_2.Name = "Opt_Type_2"
        Me.Opt_Type_2.Size = New System.Drawing.Size(295, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Type_2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Type_2.TabIndex = 5
        Me.Opt_Type_2.Tag = "<LS:582#>"
        Me.Opt_Type_2.Text = "Zálohová faktura"
        Me.Opt_Type_2.UseVisualStyleBackColor = False
        '
        'Opt_Type_4
        '
        Me.Opt_Type_4.AutoTranslate = True
        Me.Opt_Type_4.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Type_4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Opt_Type_4.ForeColor = System.Drawing.Color.Black
        Me.Opt_Type_4.Location = New System.Drawing.Point(104, 285)
        Me.Opt_Type_4.Name = "Opt_Type_4"
        Me.Opt_Type_4.Size = New System.Drawing.Size(295, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Type_4, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Type_4.TabIndex = 3
        Me.Opt_Type_4.Tag = "<LS:580#>"
        Me.Opt_Type_4.Text = "Paragon (zjednodušený daňový doklad)"
        Me.Opt_Type_4.UseVisualStyleBackColor = False
        '
        'Opt_Type_5
        '
        Me.Opt_Type_5.AutoTranslate = True
        Me.Opt_Type_5.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Type_5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Opt_Type_5.ForeColor = System.Drawing.Color.Black
        Me.Opt_Type_5.Location = New System.Drawing.Point(104, 307)
        Me.Opt_Type_5.Name = "Opt_Type_5"
        Me.Opt_Type_5.Size = New System.Drawing.Size(295, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Type_5, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Type_5.TabIndex = 4
        Me.Opt_Type_5.Tag = "<LS:581#>"
        Me.Opt_Type_5.Text = "Dobropis faktury"
        Me.Opt_Type_5.UseVisualStyleBackColor = False
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Appearance = Appearance7
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.White
        Me.BtnOK.ImageSize = New System.Drawing.Size(14, 14)
        Me.BtnOK.Location = New System.Drawing.Point(362, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:583#>"
        Me.BtnOK.Text = "OK"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Appearance = Appearance2
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.White
        Me.BtnStorno.Location = New System.Drawing.Point(440, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:584#>"
        Me.BtnStorno.Text = "Storno"
        '
        'Frm_SelectType_Fill_Panel
        '
        Me.Frm_SelectType_Fill_Panel.Controls.Add(Me.Opt_Type_6)
        Me.Frm_SelectType_Fill_Panel.Controls.Add(Me.btnzVydejek)
        Me.Frm_SelectType_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.Frm_SelectType_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Frm_SelectType_Fill_Panel.Controls.Add(Me.AX_Zakaznik1)
        Me.Frm_SelectType_Fill_Panel.Controls.Add(Me.Opt_Type_1)
        Me.Frm_SelectType_Fill_Panel.Controls.Add(Me.Opt_Type_2)
        Me.Frm_SelectType_Fill_Panel.Controls.Add(Me.Opt_Type_4)
        Me.Frm_SelectType_Fill_Panel.Controls.Add(Me.Opt_Type_5)
        Me.Frm_SelectType_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frm_SelectType_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_SelectType_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.Frm_SelectType_Fill_Panel.Name = "Frm_SelectType_Fill_Panel"
        Me.Frm_SelectType_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Frm_SelectType_Fill_Panel.Size = New System.Drawing.Size(522, 402)
        Me.InboxControlStyler1.SetStyleSettings(Me.Frm_SelectType_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Frm_SelectType_Fill_Panel.TabIndex = 0
        '
        'Opt_Type_6
        '
        Me.Opt_Type_6.AutoTranslate = True
        Me.Opt_Type_6.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Type_6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Opt_Type_6.ForeColor = System.Drawing.Color.Black
        Me.Opt_Type_6.Location = New System.Drawing.Point(104, 352)
        Me.Opt_Type_6.Name = "Opt_Type_6"
        Me.Opt_Type_6.Size = New System.Drawing.Size(295, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.Opt_Type_6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Opt_Type_6.TabIndex = 426
        Me.Opt_Type_6.Tag = ""
        Me.Opt_Type_6.Text = "Faktura za body"
        Me.Opt_Type_6.UseVisualStyleBackColor = False
        '
        'btnzVydejek
        '
        Appearance3.BackColor = System.Drawing.Color.LightGray
        Appearance3.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.btnzVydejek.Appearance = Appearance3
        Me.btnzVydejek.AutoTranslate = True
        Me.btnzVydejek.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnzVydejek.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnzVydejek.Checked = False
        Appearance4.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance4.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.btnzVydejek.HotTrackAppearance = Appearance4
        Me.btnzVydejek.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnzVydejek.Location = New System.Drawing.Point(104, 215)
        Me.btnzVydejek.Name = "btnzVydejek"
        Me.btnzVydejek.Size = New System.Drawing.Size(150, 29)
        Me.btnzVydejek.TabIndex = 7
        Me.btnzVydejek.Text = "Vytvořit z výdejek"
        Me.btnzVydejek.UseAppStyling = False
        Me.btnzVydejek.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnzVydejek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance5.ForeColor = System.Drawing.Color.DimGray
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(5, 263)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(93, 22)
        Me.UltraLabel2.TabIndex = 425
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Prázdný doklad:"
        '
        'UltraLabel1
        '
        Appearance6.ForeColor = System.Drawing.Color.DimGray
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance6
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(5, 215)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(93, 29)
        Me.UltraLabel1.TabIndex = 424
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Jiné možnosti:"
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.SystemColors.Control
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(5, 5)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(512, 189)
        Me.AX_Zakaznik1.TabIndex = 0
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
        Me.AX_Zakaznik1.ViewPrijemce = True
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = True
        Me.AX_Zakaznik1.ViewZkratka = True
        '
        'chkPohledavkaMimoIS
        '
        Me.chkPohledavkaMimoIS.AutoTranslate = True
        Me.chkPohledavkaMimoIS.Location = New System.Drawing.Point(12, 9)
        Me.chkPohledavkaMimoIS.Name = "chkPohledavkaMimoIS"
        Me.chkPohledavkaMimoIS.Size = New System.Drawing.Size(258, 25)
        Me.chkPohledavkaMimoIS.TabIndex = 2
        Me.chkPohledavkaMimoIS.Tag = ""
        Me.chkPohledavkaMimoIS.Text = "Převod dokladu z jiného informačního systému"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.chkPohledavkaMimoIS)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 437)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(522, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel6.TabIndex = 429
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.DiagonalBackwardUp
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(522, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Controls.Add(Me.TextBox2)
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(449, 391)
        '
        'TextBox2
        '
        Me.TextBox2.AcceptsReturn = True
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextBox2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox2.Location = New System.Drawing.Point(0, 0)
        Me.TextBox2.MaxLength = 500
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox2.Size = New System.Drawing.Size(449, 391)
        Me.InboxControlStyler1.SetStyleSettings(Me.TextBox2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.TextBox2.TabIndex = 198
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2015, 12, 17, 8, 28, 47, 446)
        Me.ICaptionEditForm1.DateTo = New Date(2015, 12, 17, 8, 28, 47, 447)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Document_Add1
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(522, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Year
        Me.ICaptionEditForm1.TabIndex = 431
        Me.ICaptionEditForm1.Text = "Nový vydaný doklad"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'frmAddDoklad
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(522, 481)
        Me.Controls.Add(Me.Frm_SelectType_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmAddDoklad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:578#>"
        Me.Text = "Nový vydaný doklad"
        Me.Frm_SelectType_Fill_Panel.ResumeLayout(False)
        CType(Me.chkPohledavkaMimoIS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.UltraTabPageControl19.ResumeLayout(False)
        Me.UltraTabPageControl19.PerformLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
