<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportHart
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportHart))
        Dim GridPagingInfo10 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab19 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab20 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.chkJeDobropis = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl1.SuspendLayout
        Me.UltraPanel2.ClientArea.SuspendLayout
        Me.UltraPanel2.SuspendLayout
        Me.UltraPanel3.ClientArea.SuspendLayout
        Me.UltraPanel3.SuspendLayout
        Me.ClientArea_Fill_Panel_1_2.ClientArea.SuspendLayout
        Me.ClientArea_Fill_Panel_1_2.SuspendLayout
        Me.ClientArea_Fill_Panel.ClientArea.SuspendLayout
        Me.ClientArea_Fill_Panel.SuspendLayout
        CType(Me.grd,System.ComponentModel.ISupportInitialize).BeginInit
        Me.UltraPanel4.ClientArea.SuspendLayout
        Me.UltraPanel4.SuspendLayout
        CType(Me.txtFilePath,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.nm_KurzDPH,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.nm_Kurz,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CboMena1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ChkBezDPH,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CboStredisko,System.ComponentModel.ISupportInitialize).BeginInit
        Me.UltraTabPageControl2.SuspendLayout
        CType(Me.txtResult,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkOtevritNove,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel6.SuspendLayout
        Me.UltraPanel1.ClientArea.SuspendLayout
        Me.UltraPanel1.SuspendLayout
        CType(Me.Main,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Main.SuspendLayout
        CType(Me.chkJeDobropis,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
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
        Me.grd.ApprovingAutoCheck = false
        Me.grd.ApprovingFieldDocument = ""
        Me.grd.ApprovingFieldIndicator = ""
        Me.grd.ApprovingVisibleFields = CType(resources.GetObject("grd.ApprovingVisibleFields"),System.Collections.Generic.List(Of String))
        Me.grd.AutoClipboard = true
        Me.grd.AutoTranslate = true
        Me.grd.CommandTimeout = 600000
        Me.grd.DefaultClipboardColumn = ""
        Me.grd.DefaultPageSize = 30000
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.HoldSelection = true
        Me.grd.iAdapter1 = Nothing
        Me.grd.iAdapter2 = Nothing
        Me.grd.iChildColumn = ""
        Me.grd.iDataSet = Nothing
        Me.grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.grd.iParentColumn = ""
        Me.grd.iQryFind = ""
        Me.grd.iQryLevel1 = ""
        Me.grd.iQryLevel2 = ""
        Me.grd.IsSuspended = false
        Me.grd.Location = New System.Drawing.Point(0, 1)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        GridPagingInfo10.ColumnForCount = "ID"
        GridPagingInfo10.ColumnSortOver = "Kod_Zbozi"
        GridPagingInfo10.CurrentPageIndex = 1
        GridPagingInfo10.PageSize = 30000
        GridPagingInfo10.Rows = 0
        Me.grd.Pager = GridPagingInfo10
        Me.grd.PagerEnabled = false
        Me.grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Rotator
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
        Me.grd.RowIndicatorEnabled = false
        Me.grd.RowIndicatorFieldData = ""
        Me.grd.SetDataReadOnly = true
        Me.grd.Size = New System.Drawing.Size(639, 221)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 443
        Me.grd.Text = "IxleZaGrid1"
        Me.grd.ViewAddButton = false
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
        Me.AxGridInfo1.ViewHidden = true
        Me.AxGridInfo1.ViewSelected = false
        Me.AxGridInfo1.ViewTimer = false
        Me.AxGridInfo1.ViewTotal = true
        Me.AxGridInfo1.ViewVisible = true
        '
        'UltraLabel3
        '
        Appearance22.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance22.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraLabel3.Appearance = Appearance22
        Me.UltraLabel3.AutoTranslate = true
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
        Appearance34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraPanel4.Appearance = Appearance34
        '
        'UltraPanel4.ClientArea
        '
        Me.UltraPanel4.ClientArea.Controls.Add(Me.chkJeDobropis)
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
        Appearance38.BorderColor = System.Drawing.Color.Silver
        Me.txtFilePath.Appearance = Appearance38
        Me.txtFilePath.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtFilePath.Location = New System.Drawing.Point(186, 17)
        Me.txtFilePath.Name = "txtFilePath"
        Me.txtFilePath.Size = New System.Drawing.Size(429, 19)
        Me.txtFilePath.TabIndex = 471
        '
        'UltraLabel1
        '
        Appearance39.TextHAlignAsString = "Right"
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance39
        Me.UltraLabel1.AutoTranslate = true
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
        Me.nm_KurzDPH.AcceptNegative = false
        Appearance40.BorderColor = System.Drawing.Color.Silver
        Me.nm_KurzDPH.Appearance = Appearance40
        Me.nm_KurzDPH.AutoRound = false
        Me.nm_KurzDPH.AutoTranslate = true
        Me.nm_KurzDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_KurzDPH.FormatString = "##0.000000"
        Me.nm_KurzDPH.IsCurrencyEditor = false
        Me.nm_KurzDPH.Location = New System.Drawing.Point(186, 118)
        Me.nm_KurzDPH.MaskInput = "nnnn.nnnnnn"
        Me.nm_KurzDPH.Name = "nm_KurzDPH"
        Me.nm_KurzDPH.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_KurzDPH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_KurzDPH.Size = New System.Drawing.Size(86, 19)
        Me.nm_KurzDPH.TabIndex = 466
        Me.nm_KurzDPH.TabStop = false
        Me.nm_KurzDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance41.TextHAlignAsString = "Right"
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance41
        Me.UltraLabel2.AutoTranslate = true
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
        Me.nm_Kurz.AcceptNegative = false
        Appearance42.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance42
        Me.nm_Kurz.AutoRound = false
        Me.nm_Kurz.AutoTranslate = true
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.FormatString = "##0.000000"
        Me.nm_Kurz.IsCurrencyEditor = false
        Me.nm_Kurz.Location = New System.Drawing.Point(186, 94)
        Me.nm_Kurz.MaskInput = "nnnn.nnnnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(86, 19)
        Me.nm_Kurz.TabIndex = 465
        Me.nm_Kurz.TabStop = false
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboMena1
        '
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.CboMena1.Appearance = Appearance25
        Me.CboMena1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMena1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.CboMena1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMena1.Location = New System.Drawing.Point(186, 69)
        Me.CboMena1.Name = "CboMena1"
        Me.CboMena1.Size = New System.Drawing.Size(86, 19)
        Me.CboMena1.TabIndex = 464
        Me.CboMena1.TabStop = false
        Me.CboMena1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSlevaProc
        '
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance30
        Me.lblSlevaProc.AutoTranslate = true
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
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.ChkBezDPH.Appearance = Appearance31
        Me.ChkBezDPH.AutoTranslate = true
        Me.ChkBezDPH.BackColor = System.Drawing.Color.Transparent
        Me.ChkBezDPH.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkBezDPH.Location = New System.Drawing.Point(286, 119)
        Me.ChkBezDPH.Name = "ChkBezDPH"
        Me.ChkBezDPH.Size = New System.Drawing.Size(132, 18)
        Me.ChkBezDPH.TabIndex = 467
        Me.ChkBezDPH.TabStop = false
        Me.ChkBezDPH.Tag = "<LS:1062#>"
        Me.ChkBezDPH.Text = "Doklad bez DPH"
        '
        'btnGetEdiOnline
        '
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"),Object)
        Me.btnGetEdiOnline.Appearance = Appearance12
        Me.btnGetEdiOnline.AutoTranslate = true
        Me.btnGetEdiOnline.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnGetEdiOnline.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnGetEdiOnline.Location = New System.Drawing.Point(448, 44)
        Me.btnGetEdiOnline.Name = "btnGetEdiOnline"
        Me.btnGetEdiOnline.Size = New System.Drawing.Size(167, 42)
        Me.btnGetEdiOnline.TabIndex = 452
        Me.btnGetEdiOnline.Text = "Načíst data ze souboru "
        '
        'UltraLabel5
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance26
        Me.UltraLabel5.AutoTranslate = true
        Me.UltraLabel5.Location = New System.Drawing.Point(30, 17)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(151, 21)
        Me.UltraLabel5.TabIndex = 460
        Me.UltraLabel5.Text = "Soubor k importu:"
        '
        'CboStredisko
        '
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.CboStredisko.Appearance = Appearance27
        Me.CboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.CboStredisko.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.CboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboStredisko.Location = New System.Drawing.Point(186, 44)
        Me.CboStredisko.Name = "CboStredisko"
        Me.CboStredisko.Size = New System.Drawing.Size(232, 19)
        Me.CboStredisko.TabIndex = 453
        '
        'Label29
        '
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.Label29.Appearance = Appearance28
        Me.Label29.AutoTranslate = true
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
        Me.txtResult.AutoTranslate = true
        Me.txtResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResult.Location = New System.Drawing.Point(0, 0)
        Me.txtResult.Multiline = true
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResult.Size = New System.Drawing.Size(639, 396)
        Me.txtResult.TabIndex = 1
        '
        'chkOtevritNove
        '
        Appearance29.TextHAlignAsString = "Left"
        Appearance29.TextVAlignAsString = "Middle"
        Me.chkOtevritNove.Appearance = Appearance29
        Me.chkOtevritNove.AutoTranslate = true
        Me.chkOtevritNove.BackColor = System.Drawing.Color.Transparent
        Me.chkOtevritNove.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkOtevritNove.Checked = true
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
        Appearance32.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance32.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraLabel7.Appearance = Appearance32
        Me.UltraLabel7.AutoTranslate = true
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
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BtnClose.AutoTranslate = true
        Me.BtnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(557, 10)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.ShowOutline = false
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
        Me.btn_ImportStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btn_ImportStart.AutoTranslate = true
        Me.btn_ImportStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btn_ImportStart.Location = New System.Drawing.Point(443, 10)
        Me.btn_ImportStart.Name = "btn_ImportStart"
        Me.btn_ImportStart.ShowOutline = false
        Me.btn_ImportStart.Size = New System.Drawing.Size(108, 25)
        Me.btn_ImportStart.TabIndex = 33
        Me.btn_ImportStart.Tag = ""
        Me.btn_ImportStart.Text = "Spustit import"
        '
        'IxlezaCaptionForm1
        '
        Me.IxlezaCaptionForm1.AutoTranslate = true
        Me.IxlezaCaptionForm1.Caption = "EDI - HART SP. Z O.O."
        Me.IxlezaCaptionForm1.Description = "Přijem faktur"
        Me.IxlezaCaptionForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionForm1.Image = CType(resources.GetObject("IxlezaCaptionForm1.Image"),System.Drawing.Image)
        Me.IxlezaCaptionForm1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionForm1.Name = "IxlezaCaptionForm1"
        Me.IxlezaCaptionForm1.OptionsToolbarManager = Nothing
        Me.IxlezaCaptionForm1.OptionsToolbarMenuKey = ""
        Me.IxlezaCaptionForm1.OptionsVisible = false
        Me.IxlezaCaptionForm1.Size = New System.Drawing.Size(639, 35)
        Me.IxlezaCaptionForm1.TabIndex = 460
        Me.IxlezaCaptionForm1.ViewBackButtonControl = false
        Me.IxlezaCaptionForm1.ViewCaption = true
        Me.IxlezaCaptionForm1.ViewImage = true
        '
        'UltraPanel1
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
        Me.Main.AutoTranslate = true
        Me.Main.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.Main.Controls.Add(Me.UltraTabPageControl1)
        Me.Main.Controls.Add(Me.UltraTabPageControl2)
        Me.Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Main.Location = New System.Drawing.Point(0, 35)
        Me.Main.Name = "Main"
        Me.Main.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.Main.Size = New System.Drawing.Size(639, 396)
        Me.Main.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.Main.TabIndex = 461
        UltraTab19.TabPage = Me.UltraTabPageControl1
        UltraTab19.Text = "Import"
        UltraTab20.TabPage = Me.UltraTabPageControl2
        UltraTab20.Text = "Result"
        Me.Main.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab19, UltraTab20})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(639, 396)
        '
        'chkJeDobropis
        '
        Appearance47.TextHAlignAsString = "Left"
        Appearance47.TextVAlignAsString = "Middle"
        Me.chkJeDobropis.Appearance = Appearance47
        Me.chkJeDobropis.AutoTranslate = true
        Me.chkJeDobropis.BackColor = System.Drawing.Color.Transparent
        Me.chkJeDobropis.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkJeDobropis.Location = New System.Drawing.Point(448, 119)
        Me.chkJeDobropis.Name = "chkJeDobropis"
        Me.chkJeDobropis.Size = New System.Drawing.Size(79, 18)
        Me.chkJeDobropis.TabIndex = 472
        Me.chkJeDobropis.TabStop = false
        Me.chkJeDobropis.Tag = "<LS:1062#>"
        Me.chkJeDobropis.Text = "Dobropis"
        '
        'ImportHart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(639, 476)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Controls.Add(Me.Panel6)
        Me.Name = "ImportHart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HART SP. Z O.O. - Import faktur "
        Me.UltraTabPageControl1.ResumeLayout(false)
        Me.UltraPanel2.ClientArea.ResumeLayout(false)
        Me.UltraPanel2.ResumeLayout(false)
        Me.UltraPanel3.ClientArea.ResumeLayout(false)
        Me.UltraPanel3.ResumeLayout(false)
        Me.ClientArea_Fill_Panel_1_2.ClientArea.ResumeLayout(false)
        Me.ClientArea_Fill_Panel_1_2.ResumeLayout(false)
        Me.ClientArea_Fill_Panel.ClientArea.ResumeLayout(false)
        Me.ClientArea_Fill_Panel.ResumeLayout(false)
        CType(Me.grd,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraPanel4.ClientArea.ResumeLayout(false)
        Me.UltraPanel4.ClientArea.PerformLayout
        Me.UltraPanel4.ResumeLayout(false)
        CType(Me.txtFilePath,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.nm_KurzDPH,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.nm_Kurz,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CboMena1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ChkBezDPH,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CboStredisko,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraTabPageControl2.ResumeLayout(false)
        Me.UltraTabPageControl2.PerformLayout
        CType(Me.txtResult,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.chkOtevritNove,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel6.ResumeLayout(false)
        Me.UltraPanel1.ClientArea.ResumeLayout(false)
        Me.UltraPanel1.ResumeLayout(false)
        CType(Me.Main,System.ComponentModel.ISupportInitialize).EndInit
        Me.Main.ResumeLayout(false)
        CType(Me.chkJeDobropis,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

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
    Friend WithEvents chkJeDobropis As Ixleza.Controls.IStandardCheckBox
End Class
