<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportEdpol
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportEdpol))
        Dim CustomPagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel()
        Me.ClientArea_Fill_Panel_1_2 = New Infragistics.Win.Misc.UltraPanel()
        Me.ClientArea_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.grd = New Core.IxleZaGrid()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraPanel4 = New Infragistics.Win.Misc.UltraPanel()
        Me.txtFilePath = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.nm_KurzDPH = New Ixleza.Controls.INumericEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor()
        Me.CboMena1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSlevaProc = New Ixleza.Controls.ILabel()
        Me.ChkBezDPH = New Ixleza.Controls.IStandardCheckBox()
        Me.btnGetEdiOnline = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.CboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label29 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtResult = New Ixleza.Controls.ITextEditor()
        Me.chkOtevritNove = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnClose = New Ixleza.Controls.IStandardButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btn_ImportStart = New Ixleza.Controls.IStandardButton()
        Me.IxlezaCaptionForm1 = New Core.IxlezaCaptionForm()
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel()
        Me.Main = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        Me.ClientArea_Fill_Panel_1_2.ClientArea.SuspendLayout()
        Me.ClientArea_Fill_Panel_1_2.SuspendLayout()
        Me.ClientArea_Fill_Panel.ClientArea.SuspendLayout()
        Me.ClientArea_Fill_Panel.SuspendLayout()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraPanel4.ClientArea.SuspendLayout()
        Me.UltraPanel4.SuspendLayout()
        CType(Me.txtFilePath, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_KurzDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkBezDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtResult, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOtevritNove, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        CType(Me.Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Main.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraPanel2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(639, 396)
        '
        'UltraPanel2
        '
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraPanel3)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraPanel4)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(639, 396)
        Me.UltraPanel2.TabIndex = 448
        '
        'UltraPanel3
        '
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel_1_2)
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel3.Location = New System.Drawing.Point(0, 152)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(639, 244)
        Me.UltraPanel3.TabIndex = 448
        '
        'ClientArea_Fill_Panel_1_2
        '
        '
        'ClientArea_Fill_Panel_1_2.ClientArea
        '
        Me.ClientArea_Fill_Panel_1_2.ClientArea.Controls.Add(Me.ClientArea_Fill_Panel)
        Me.ClientArea_Fill_Panel_1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel_1_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel_1_2.Location = New System.Drawing.Point(0, 0)
        Me.ClientArea_Fill_Panel_1_2.Name = "ClientArea_Fill_Panel_1_2"
        Me.ClientArea_Fill_Panel_1_2.Size = New System.Drawing.Size(639, 244)
        Me.ClientArea_Fill_Panel_1_2.TabIndex = 0
        '
        'ClientArea_Fill_Panel
        '
        '
        'ClientArea_Fill_Panel.ClientArea
        '
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.grd)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.ClientArea_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel3)
        Me.ClientArea_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClientArea_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ClientArea_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.ClientArea_Fill_Panel.Name = "ClientArea_Fill_Panel"
        Me.ClientArea_Fill_Panel.Size = New System.Drawing.Size(639, 244)
        Me.ClientArea_Fill_Panel.TabIndex = 0
        '
        'grd
        '
        Me.grd.AddButtonText = "Nová položka"
        Me.grd.ApprovingAutoCheck = False
        Me.grd.ApprovingFieldDocument = ""
        Me.grd.ApprovingFieldIndicator = ""
        Me.grd.ApprovingVisibleFields = CType(resources.GetObject("grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grd.AutoTranslate = True
        Me.grd.CommandTimeout = 600000
        Me.grd.DefaultPageSize = 30000
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.HoldSelection = True
        Me.grd.iAdapter1 = Nothing
        Me.grd.iAdapter2 = Nothing
        Me.grd.iChildColumn = ""
        Me.grd.iDataSet = Nothing
        Me.grd.iParentColumn = ""
        Me.grd.iQryLevel1 = ""
        Me.grd.iQryLevel2 = ""
        Me.grd.IsSuspended = False
        Me.grd.Location = New System.Drawing.Point(0, 1)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        CustomPagingInfo1.ColumnForCount = "ID"
        CustomPagingInfo1.ColumnSortOver = "Kod_Zbozi"
        CustomPagingInfo1.CurrentPageIndex = 1
        CustomPagingInfo1.PageSize = 30000
        CustomPagingInfo1.Rows = 0
        Me.grd.Pager = CustomPagingInfo1
        Me.grd.PagerEnabled = False
        Me.grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Progress
        Me.grd.RowIndicatorCondition_Black = -1
        Me.grd.RowIndicatorCondition_Blue = -1
        Me.grd.RowIndicatorCondition_BlueDark = -1
        Me.grd.RowIndicatorCondition_BlueLight = -1
        Me.grd.RowIndicatorCondition_Gray = -1
        Me.grd.RowIndicatorCondition_GrayDark = -1
        Me.grd.RowIndicatorCondition_GrayLight = -1
        Me.grd.RowIndicatorCondition_Green = -1
        Me.grd.RowIndicatorCondition_GreenLight = -1
        Me.grd.RowIndicatorCondition_Red = -1
        Me.grd.RowIndicatorCondition_RedCrimson = -1
        Me.grd.RowIndicatorCondition_RedDark = -1
        Me.grd.RowIndicatorCondition_RedLight = -1
        Me.grd.RowIndicatorCondition_White = -1
        Me.grd.RowIndicatorCondition_Yelow = -1
        Me.grd.RowIndicatorCondition_YelowDark = -1
        Me.grd.RowIndicatorCondition_YelowLight = -1
        Me.grd.RowIndicatorEnabled = False
        Me.grd.RowIndicatorFieldData = ""
        Me.grd.SetDataReadOnly = True
        Me.grd.Size = New System.Drawing.Size(639, 221)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 443
        Me.grd.Text = "IxleZaGrid1"
        Me.grd.ViewAddButton = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 222)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(639, 22)
        Me.AxGridInfo1.TabIndex = 444
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'UltraLabel3
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(639, 1)
        Me.UltraLabel3.TabIndex = 445
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel4
        '
        Appearance68.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraPanel4.Appearance = Appearance68
        '
        'UltraPanel4.ClientArea
        '
        Me.UltraPanel4.ClientArea.Controls.Add(Me.txtFilePath)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.nm_KurzDPH)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel2)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.nm_Kurz)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.CboMena1)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.lblSlevaProc)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.ChkBezDPH)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.btnGetEdiOnline)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.UltraLabel5)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.CboStredisko)
        Me.UltraPanel4.ClientArea.Controls.Add(Me.Label29)
        Me.UltraPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel4.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel4.Name = "UltraPanel4"
        Me.UltraPanel4.Size = New System.Drawing.Size(639, 152)
        Me.UltraPanel4.TabIndex = 449
        '
        'txtFilePath
        '
        Appearance69.BorderColor = System.Drawing.Color.Silver
        Me.txtFilePath.Appearance = Appearance69
        Me.txtFilePath.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Me.txtFilePath.Location = New System.Drawing.Point(186, 17)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(429, 19)
        Me.txtFilePath.TabIndex = 471
        '
        'UltraLabel1
        '
        Appearance70.TextHAlignAsString = "Right"
        Appearance70.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance70
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(30, 70)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(151, 18)
        Me.UltraLabel1.TabIndex = 470
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Měna dokladů:"
        '
        'nm_KurzDPH
        '
        Me.nm_KurzDPH.AcceptNegative = False
        Appearance71.BorderColor = System.Drawing.Color.Silver
        Me.nm_KurzDPH.Appearance = Appearance71
        Me.nm_KurzDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Me.nm_KurzDPH.FormatString = "##0.000000"
        Me.nm_KurzDPH.IsCurrencyEditor = False
        Me.nm_KurzDPH.Location = New System.Drawing.Point(186, 118)
        Me.nm_KurzDPH.MaskInput = "nnnn.nnnnnn"
        Me.nm_KurzDPH.Name = "nm_KurzDPH"
        Me.nm_KurzDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_KurzDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_KurzDPH.Size = New System.Drawing.Size(86, 19)
        Me.nm_KurzDPH.TabIndex = 466
        Me.nm_KurzDPH.TabStop = False
        Me.nm_KurzDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance72.TextHAlignAsString = "Right"
        Appearance72.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance72
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(30, 118)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(151, 18)
        Me.UltraLabel2.TabIndex = 469
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Kurz (pro DPH):"
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AcceptNegative = False
        Appearance73.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance73
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Me.nm_Kurz.FormatString = "##0.000000"
        Me.nm_Kurz.IsCurrencyEditor = False
        Me.nm_Kurz.Location = New System.Drawing.Point(186, 94)
        Me.nm_Kurz.MaskInput = "nnnn.nnnnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(86, 19)
        Me.nm_Kurz.TabIndex = 465
        Me.nm_Kurz.TabStop = False
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboMena1
        '
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Me.CboMena1.Appearance = Appearance74
        Me.CboMena1.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Me.CboMena1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboMena1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMena1.Location = New System.Drawing.Point(186, 69)
        Me.CboMena1.Name = "CboMena1"
        Me.CboMena1.Size = New System.Drawing.Size(86, 19)
        Me.CboMena1.TabIndex = 464
        Me.CboMena1.TabStop = False
        Me.CboMena1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSlevaProc
        '
        Appearance75.TextHAlignAsString = "Right"
        Appearance75.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance75
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(30, 94)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(151, 18)
        Me.lblSlevaProc.TabIndex = 468
        Me.lblSlevaProc.Tag = ""
        Me.lblSlevaProc.Text = "Kurz:"
        '
        'ChkBezDPH
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ChkBezDPH.Appearance = Appearance4
        Me.ChkBezDPH.AutoTranslate = True
        Me.ChkBezDPH.BackColor = System.Drawing.Color.Transparent
        Me.ChkBezDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBezDPH.Location = New System.Drawing.Point(286, 119)
        Me.ChkBezDPH.Name = "ChkBezDPH"
        Me.ChkBezDPH.Size = New System.Drawing.Size(132, 18)
        Me.ChkBezDPH.TabIndex = 467
        Me.ChkBezDPH.TabStop = False
        Me.ChkBezDPH.Tag = "<LS:1062#>"
        Me.ChkBezDPH.Text = "Doklad bez DPH"
        '
        'btnGetEdiOnline
        '
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.btnGetEdiOnline.Appearance = Appearance11
        Me.btnGetEdiOnline.AutoTranslate = True
        Me.btnGetEdiOnline.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnGetEdiOnline.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnGetEdiOnline.Location = New System.Drawing.Point(448, 44)
        Me.btnGetEdiOnline.Name = "btnGetEdiOnline"
        Me.btnGetEdiOnline.Size = New System.Drawing.Size(167, 42)
        Me.btnGetEdiOnline.TabIndex = 452
        Me.btnGetEdiOnline.Text = "Načíst data ze souboru "
        '
        'UltraLabel5
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance5
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(30, 17)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(151, 21)
        Me.UltraLabel5.TabIndex = 460
        Me.UltraLabel5.Text = "Soubor k importu:"
        '
        'CboStredisko
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.CboStredisko.Appearance = Appearance6
        Me.CboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.[Solid]
        Me.CboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboStredisko.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboStredisko.Location = New System.Drawing.Point(186, 44)
        Me.CboStredisko.Name = "CboStredisko"
        Me.CboStredisko.Size = New System.Drawing.Size(232, 19)
        Me.CboStredisko.TabIndex = 453
        '
        'Label29
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label29.Appearance = Appearance7
        Me.Label29.AutoTranslate = True
        Me.Label29.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(30, 44)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(151, 18)
        Me.Label29.TabIndex = 454
        Me.Label29.Tag = ""
        Me.Label29.Text = "Importovat pro středisko:"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txtResult)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(639, 396)
        '
        'txtResult
        '
        Me.txtResult.AutoTranslate = True
        Me.txtResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResult.Location = New System.Drawing.Point(0, 0)
        Me.txtResult.Multiline = True
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult.Size = New System.Drawing.Size(639, 396)
        Me.txtResult.TabIndex = 1
        '
        'chkOtevritNove
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.chkOtevritNove.Appearance = Appearance8
        Me.chkOtevritNove.AutoTranslate = True
        Me.chkOtevritNove.BackColor = System.Drawing.Color.Transparent
        Me.chkOtevritNove.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkOtevritNove.Checked = True
        Me.chkOtevritNove.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOtevritNove.Location = New System.Drawing.Point(12, 15)
        Me.chkOtevritNove.Name = "chkOtevritNove"
        Me.chkOtevritNove.Size = New System.Drawing.Size(371, 18)
        Me.chkOtevritNove.TabIndex = 451
        Me.chkOtevritNove.Tag = ""
        Me.chkOtevritNove.Text = "Otevřít nově vzniklé doklady"
        '
        'UltraLabel7
        '
        Appearance9.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance9.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance9
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(639, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnClose.AutoTranslate = True
        Me.BtnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(557, 10)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.ShowOutline = False
        Me.BtnClose.Size = New System.Drawing.Size(72, 25)
        Me.BtnClose.TabIndex = 34
        Me.BtnClose.Tag = "<LS:14#>"
        Me.BtnClose.Text = "Zavřít"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.chkOtevritNove)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnClose)
        Me.Panel6.Controls.Add(Me.btn_ImportStart)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 431)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(639, 45)
        Me.Panel6.TabIndex = 458
        '
        'btn_ImportStart
        '
        Me.btn_ImportStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn_ImportStart.AutoTranslate = True
        Me.btn_ImportStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btn_ImportStart.Location = New System.Drawing.Point(443, 10)
        Me.btn_ImportStart.Name = "btn_ImportStart"
        Me.btn_ImportStart.ShowOutline = False
        Me.btn_ImportStart.Size = New System.Drawing.Size(108, 25)
        Me.btn_ImportStart.TabIndex = 33
        Me.btn_ImportStart.Tag = ""
        Me.btn_ImportStart.Text = "Spustit import"
        '
        'IxlezaCaptionForm1
        '
        Me.IxlezaCaptionForm1.AutoTranslate = True
        Me.IxlezaCaptionForm1.Caption = "EDI - SELBENIX Sp. z o.o."
        Me.IxlezaCaptionForm1.Description = "Přijem faktur"
        Me.IxlezaCaptionForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionForm1.Image = CType(resources.GetObject("IxlezaCaptionForm1.Image"), System.Drawing.Image)
        Me.IxlezaCaptionForm1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionForm1.Name = "IxlezaCaptionForm1"
        Me.IxlezaCaptionForm1.OptionsToolbarManager = Nothing
        Me.IxlezaCaptionForm1.OptionsToolbarMenuKey = ""
        Me.IxlezaCaptionForm1.OptionsVisible = False
        Me.IxlezaCaptionForm1.Size = New System.Drawing.Size(639, 35)
        Me.IxlezaCaptionForm1.TabIndex = 460
        Me.IxlezaCaptionForm1.ViewBackButtonControl = False
        Me.IxlezaCaptionForm1.ViewCaption = True
        Me.IxlezaCaptionForm1.ViewImage = True
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Main)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.IxlezaCaptionForm1)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(639, 431)
        Me.UltraPanel1.TabIndex = 461
        '
        'Main
        '
        Me.Main.AutoTranslate = True
        Me.Main.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.Main.Controls.Add(Me.UltraTabPageControl1)
        Me.Main.Controls.Add(Me.UltraTabPageControl2)
        Me.Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Main.Location = New System.Drawing.Point(0, 35)
        Me.Main.Name = "Main"
        Me.Main.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.Main.Size = New System.Drawing.Size(639, 396)
        Me.Main.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.Main.TabIndex = 461
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Import"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Result"
        Me.Main.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(639, 396)
        '
        'ImportSelbenix
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 476)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "ImportSelbenix"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SELBENIX Sp. z o.o. - Import faktur"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ResumeLayout(False)
        Me.ClientArea_Fill_Panel_1_2.ClientArea.ResumeLayout(False)
        Me.ClientArea_Fill_Panel_1_2.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ClientArea_Fill_Panel.ResumeLayout(False)
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraPanel4.ClientArea.ResumeLayout(False)
        Me.UltraPanel4.ClientArea.PerformLayout()
        Me.UltraPanel4.ResumeLayout(False)
        CType(Me.txtFilePath, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_KurzDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkBezDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.txtResult, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOtevritNove, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        CType(Me.Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Main.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents chkOtevritNove As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btn_ImportStart As Ixleza.Controls.IStandardButton
    Friend WithEvents IxlezaCaptionForm1 As Core.IxlezaCaptionForm
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Main As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ClientArea_Fill_Panel_1_2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents ClientArea_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents grd As Core.IxleZaGrid
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel4 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents txtFilePath As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_KurzDPH As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Kurz As Ixleza.Controls.INumericEditor
    Public WithEvents CboMena1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Friend WithEvents ChkBezDPH As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnGetEdiOnline As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents CboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label29 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtResult As Ixleza.Controls.ITextEditor
End Class
