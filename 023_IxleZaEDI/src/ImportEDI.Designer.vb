<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportEDI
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("SetDodavatel")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImportEDI))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CheckAll")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnCheckAll")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CheckSelected")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnCheckSelected")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CheckAll")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnCheckAll")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CheckSelected")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnCheckSelected")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CheckAll")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnCheckAll")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CheckSelected")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnCheckSelected")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.chkCislaProduktu = New Ixleza.Controls.IStandardCheckBox()
        Me.chkZkustiBezVyrobce = New Ixleza.Controls.IStandardCheckBox()
        Me.chkVypMinicross = New Ixleza.Controls.IStandardCheckBox()
        Me.btnGetEdiOnline = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.dtDateFrom = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.optionTypDokladu = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.dtDateTo = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.CboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label29 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnSelectFile = New Ixleza.Controls.IStandardButton()
        Me.txtNazevSouboru = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.pnDocList = New System.Windows.Forms.Panel()
        Me.grd = New Core.IxleZaGrid()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me._pnDocList_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._pnDocList_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnDocList_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnDocList_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.pnConfig = New System.Windows.Forms.Panel()
        Me.tbDefault = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtResult = New Ixleza.Controls.ITextEditor()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.chkOtevritNove = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnClose = New Ixleza.Controls.IStandardButton()
        Me.btn_ImportStart = New Ixleza.Controls.IStandardButton()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.tbMain = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl8.SuspendLayout
        CType(Me.chkCislaProduktu,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkZkustiBezVyrobce,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkVypMinicross,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.cboDodavatel,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtDateFrom,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.optionTypDokladu,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.dtDateTo,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CboStredisko,System.ComponentModel.ISupportInitialize).BeginInit
        Me.UltraTabPageControl6.SuspendLayout
        CType(Me.txtNazevSouboru,System.ComponentModel.ISupportInitialize).BeginInit
        Me.UltraTabPageControl1.SuspendLayout
        Me.pnDocList.SuspendLayout
        CType(Me.grd,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.UltraToolbarsManager1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnConfig.SuspendLayout
        CType(Me.tbDefault,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tbDefault.SuspendLayout
        Me.UltraTabSharedControlsPage2.SuspendLayout
        Me.UltraTabPageControl2.SuspendLayout
        CType(Me.txtResult,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel6.SuspendLayout
        CType(Me.chkOtevritNove,System.ComponentModel.ISupportInitialize).BeginInit
        Me.UltraPanel2.ClientArea.SuspendLayout
        Me.UltraPanel2.SuspendLayout
        CType(Me.tbMain,System.ComponentModel.ISupportInitialize).BeginInit
        Me.tbMain.SuspendLayout
        Me.SuspendLayout
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl8.Controls.Add(Me.chkCislaProduktu)
        Me.UltraTabPageControl8.Controls.Add(Me.chkZkustiBezVyrobce)
        Me.UltraTabPageControl8.Controls.Add(Me.chkVypMinicross)
        Me.UltraTabPageControl8.Controls.Add(Me.btnGetEdiOnline)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl8.Controls.Add(Me.cboDodavatel)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl8.Controls.Add(Me.dtDateFrom)
        Me.UltraTabPageControl8.Controls.Add(Me.optionTypDokladu)
        Me.UltraTabPageControl8.Controls.Add(Me.dtDateTo)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl8.Controls.Add(Me.CboStredisko)
        Me.UltraTabPageControl8.Controls.Add(Me.Label29)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(854, 208)
        '
        'ILabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = true
        Me.ILabel1.Location = New System.Drawing.Point(6, 174)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(169, 21)
        Me.ILabel1.TabIndex = 452
        Me.ILabel1.Text = "Naskladnit k dodavateli:"
        Me.ILabel1.Visible = false
        '
        'chkCislaProduktu
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.chkCislaProduktu.Appearance = Appearance2
        Me.chkCislaProduktu.AutoTranslate = true
        Me.chkCislaProduktu.BackColor = System.Drawing.Color.Transparent
        Me.chkCislaProduktu.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkCislaProduktu.Location = New System.Drawing.Point(176, 108)
        Me.chkCislaProduktu.Name = "chkCislaProduktu"
        Me.chkCislaProduktu.Size = New System.Drawing.Size(371, 18)
        Me.chkCislaProduktu.TabIndex = 451
        Me.chkCislaProduktu.Tag = ""
        Me.chkCislaProduktu.Text = "Použít čísla dodavatele (interní kódy dodavatele)"
        '
        'chkZkustiBezVyrobce
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.chkZkustiBezVyrobce.Appearance = Appearance3
        Me.chkZkustiBezVyrobce.AutoTranslate = true
        Me.chkZkustiBezVyrobce.BackColor = System.Drawing.Color.Transparent
        Me.chkZkustiBezVyrobce.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZkustiBezVyrobce.Location = New System.Drawing.Point(176, 86)
        Me.chkZkustiBezVyrobce.Name = "chkZkustiBezVyrobce"
        Me.chkZkustiBezVyrobce.Size = New System.Drawing.Size(371, 18)
        Me.chkZkustiBezVyrobce.TabIndex = 450
        Me.chkZkustiBezVyrobce.Tag = ""
        Me.chkZkustiBezVyrobce.Text = "Zkusit hledání bez výrobce (rozlišení výrobcem nebo prefixem)"
        '
        'chkVypMinicross
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.chkVypMinicross.Appearance = Appearance4
        Me.chkVypMinicross.AutoTranslate = true
        Me.chkVypMinicross.BackColor = System.Drawing.Color.Transparent
        Me.chkVypMinicross.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVypMinicross.Location = New System.Drawing.Point(176, 67)
        Me.chkVypMinicross.Name = "chkVypMinicross"
        Me.chkVypMinicross.Size = New System.Drawing.Size(389, 18)
        Me.chkVypMinicross.TabIndex = 447
        Me.chkVypMinicross.Tag = ""
        Me.chkVypMinicross.Text = "Nepoužívat minicross pro překlad čísel"
        '
        'btnGetEdiOnline
        '
        Appearance5.Image = My.Resources.Resources.download_24b
        Me.btnGetEdiOnline.Appearance = Appearance5
        Me.btnGetEdiOnline.AutoTranslate = true
        Me.btnGetEdiOnline.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnGetEdiOnline.Location = New System.Drawing.Point(697, 149)
        Me.btnGetEdiOnline.Name = "btnGetEdiOnline"
        Me.btnGetEdiOnline.Size = New System.Drawing.Size(130, 35)
        Me.btnGetEdiOnline.TabIndex = 3
        Me.btnGetEdiOnline.Text = "Načíst data "
        '
        'UltraLabel6
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance6
        Me.UltraLabel6.AutoTranslate = true
        Me.UltraLabel6.Location = New System.Drawing.Point(6, 16)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(169, 21)
        Me.UltraLabel6.TabIndex = 440
        Me.UltraLabel6.Text = "Dodavatel:"
        '
        'UltraLabel4
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance7
        Me.UltraLabel4.AutoTranslate = true
        Me.UltraLabel4.Location = New System.Drawing.Point(276, 40)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(32, 21)
        Me.UltraLabel4.TabIndex = 446
        Me.UltraLabel4.Text = "Do:"
        '
        'cboDodavatel
        '
        Appearance8.Image = My.Resources.Resources.Ciselnik_16
        EditorButton1.Appearance = Appearance8
        EditorButton1.Key = "SetDodavatel"
        EditorButton1.Text = "Nastavení"
        EditorButton1.Width = 80
        Me.cboDodavatel.ButtonsRight.Add(EditorButton1)
        Me.cboDodavatel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.cboDodavatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDodavatel.Location = New System.Drawing.Point(176, 16)
        Me.cboDodavatel.MaxDropDownItems = 20
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(389, 21)
        Me.cboDodavatel.TabIndex = 441
        '
        'UltraLabel5
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance9
        Me.UltraLabel5.AutoTranslate = true
        Me.UltraLabel5.Location = New System.Drawing.Point(107, 40)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(68, 21)
        Me.UltraLabel5.TabIndex = 445
        Me.UltraLabel5.Text = "Datum od:"
        '
        'dtDateFrom
        '
        Me.dtDateFrom.DateTime = New Date(2012, 4, 12, 0, 0, 0, 0)
        Me.dtDateFrom.Location = New System.Drawing.Point(176, 40)
        Me.dtDateFrom.Name = "dtDateFrom"
        Me.dtDateFrom.Size = New System.Drawing.Size(94, 21)
        Me.dtDateFrom.TabIndex = 442
        Me.dtDateFrom.Value = New Date(2012, 4, 12, 0, 0, 0, 0)
        '
        'optionTypDokladu
        '
        Me.optionTypDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.optionTypDokladu.CheckedIndex = 0
        ValueListItem1.CheckState = System.Windows.Forms.CheckState.Checked
        ValueListItem1.DataValue = CType(1,Short)
        ValueListItem1.DisplayText = "Vydané doklady"
        ValueListItem2.DataValue = CType(2,Short)
        ValueListItem2.DisplayText = "Dodací listy"
        Me.optionTypDokladu.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.optionTypDokladu.ItemSpacingHorizontal = 5
        Me.optionTypDokladu.ItemSpacingVertical = 5
        Me.optionTypDokladu.Location = New System.Drawing.Point(571, 16)
        Me.optionTypDokladu.Name = "optionTypDokladu"
        Me.optionTypDokladu.Size = New System.Drawing.Size(256, 21)
        Me.optionTypDokladu.TabIndex = 444
        Me.optionTypDokladu.Text = "Vydané doklady"
        '
        'dtDateTo
        '
        Me.dtDateTo.DateTime = New Date(2012, 4, 12, 0, 0, 0, 0)
        Me.dtDateTo.Location = New System.Drawing.Point(314, 39)
        Me.dtDateTo.Name = "dtDateTo"
        Me.dtDateTo.Size = New System.Drawing.Size(94, 21)
        Me.dtDateTo.TabIndex = 443
        Me.dtDateTo.Value = New Date(2012, 4, 12, 0, 0, 0, 0)
        '
        'UltraLabel8
        '
        Appearance10.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance10.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel8.Appearance = Appearance10
        Me.UltraLabel8.AutoTranslate = true
        Me.UltraLabel8.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel8.Location = New System.Drawing.Point(27, 132)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(800, 1)
        Me.UltraLabel8.TabIndex = 449
        Me.UltraLabel8.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel8.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboStredisko
        '
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.CboStredisko.Appearance = Appearance11
        Me.CboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboStredisko.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.CboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboStredisko.Location = New System.Drawing.Point(176, 149)
        Me.CboStredisko.Name = "CboStredisko"
        Me.CboStredisko.Size = New System.Drawing.Size(388, 19)
        Me.CboStredisko.TabIndex = 362
        '
        'Label29
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.Label29.Appearance = Appearance12
        Me.Label29.AutoTranslate = true
        Me.Label29.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(6, 149)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(168, 18)
        Me.Label29.TabIndex = 382
        Me.Label29.Tag = ""
        Me.Label29.Text = "Importovat pro středisko:"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.btnSelectFile)
        Me.UltraTabPageControl6.Controls.Add(Me.txtNazevSouboru)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(854, 208)
        '
        'btnSelectFile
        '
        Me.btnSelectFile.AutoTranslate = true
        Me.btnSelectFile.Location = New System.Drawing.Point(697, 91)
        Me.btnSelectFile.Name = "btnSelectFile"
        Me.btnSelectFile.Size = New System.Drawing.Size(130, 35)
        Me.btnSelectFile.TabIndex = 2
        Me.btnSelectFile.Text = "Vybrat soubor"
        '
        'txtNazevSouboru
        '
        Me.txtNazevSouboru.AutoTranslate = true
        Me.txtNazevSouboru.Location = New System.Drawing.Point(176, 16)
        Me.txtNazevSouboru.Name = "txtNazevSouboru"
        Me.txtNazevSouboru.Size = New System.Drawing.Size(651, 21)
        Me.txtNazevSouboru.TabIndex = 1
        '
        'UltraLabel1
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance13
        Me.UltraLabel1.AutoTranslate = true
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(154, 21)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Název souboru :"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.pnDocList)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.pnConfig)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(866, 585)
        '
        'pnDocList
        '
        Me.pnDocList.Controls.Add(Me.grd)
        Me.pnDocList.Controls.Add(Me.AxGridInfo1)
        Me.pnDocList.Controls.Add(Me._pnDocList_Toolbars_Dock_Area_Left)
        Me.pnDocList.Controls.Add(Me._pnDocList_Toolbars_Dock_Area_Right)
        Me.pnDocList.Controls.Add(Me._pnDocList_Toolbars_Dock_Area_Bottom)
        Me.pnDocList.Controls.Add(Me._pnDocList_Toolbars_Dock_Area_Top)
        Me.pnDocList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDocList.Location = New System.Drawing.Point(0, 254)
        Me.pnDocList.Name = "pnDocList"
        Me.pnDocList.Size = New System.Drawing.Size(866, 331)
        Me.pnDocList.TabIndex = 6
        '
        'grd
        '
        Me.grd.AddButtonText = "Nová položka"
        Me.grd.ApprovingAutoCheck = false
        Me.grd.ApprovingFieldDocument = ""
        Me.grd.ApprovingFieldIndicator = ""
        Me.grd.ApprovingVisibleFields = CType(resources.GetObject("grd.ApprovingVisibleFields"),System.Collections.Generic.List(Of String))
        Me.grd.AutoTranslate = true
        Me.grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.grd, "PopupMenuTool1")
        Me.grd.DefaultPageSize = 30000
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.HoldSelection = true
        Me.grd.iAdapter1 = Nothing
        Me.grd.iAdapter2 = Nothing
        Me.grd.iChildColumn = ""
        Me.grd.iDataSet = Nothing
        Me.grd.iParentColumn = ""
        Me.grd.iQryLevel1 = ""
        Me.grd.iQryLevel2 = ""
        Me.grd.IsSuspended = false
        Me.grd.Location = New System.Drawing.Point(0, 25)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.grd.Pager = PagingInfo1
        Me.grd.PagerEnabled = false
        Me.grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Velke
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
        Me.grd.Size = New System.Drawing.Size(866, 284)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 5
        Me.grd.Text = "IxleZaGrid1"
        Me.grd.ViewAddButton = false
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 309)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(866, 22)
        Me.AxGridInfo1.TabIndex = 10
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = false
        Me.AxGridInfo1.ViewTimer = false
        Me.AxGridInfo1.ViewTotal = true
        Me.AxGridInfo1.ViewVisible = true
        '
        '_pnDocList_Toolbars_Dock_Area_Left
        '
        Me._pnDocList_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnDocList_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnDocList_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnDocList_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnDocList_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pnDocList_Toolbars_Dock_Area_Left.Name = "_pnDocList_Toolbars_Dock_Area_Left"
        Me._pnDocList_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 306)
        Me._pnDocList_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = true
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.pnDocList
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool19.InstanceProps.IsFirstInGroup = true
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool19, ButtonTool20})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Edges
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        ButtonTool22.InstanceProps.IsFirstInGroup = true
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool16, ButtonTool17, ButtonTool22, ButtonTool23})
        Appearance14.Image = My.Resources.Resources.expand_16
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool3.SharedPropsInternal.Caption = "Označit vše"
        ButtonTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance15.Image = My.Resources.Resources.collapse_16
        ButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool18.SharedPropsInternal.Caption = "Odznačit vše"
        ButtonTool18.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance16.Image = My.Resources.Resources.expand_16
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool21.SharedPropsInternal.Caption = "Označit vybrané"
        ButtonTool21.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance17.Image = My.Resources.Resources.collapse_16
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool24.SharedPropsInternal.Caption = "Odznačit vybrané"
        ButtonTool24.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool3, ButtonTool18, ButtonTool21, ButtonTool24})
        '
        '_pnDocList_Toolbars_Dock_Area_Right
        '
        Me._pnDocList_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnDocList_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnDocList_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnDocList_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnDocList_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(866, 25)
        Me._pnDocList_Toolbars_Dock_Area_Right.Name = "_pnDocList_Toolbars_Dock_Area_Right"
        Me._pnDocList_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 306)
        Me._pnDocList_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnDocList_Toolbars_Dock_Area_Bottom
        '
        Me._pnDocList_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnDocList_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnDocList_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnDocList_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnDocList_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 331)
        Me._pnDocList_Toolbars_Dock_Area_Bottom.Name = "_pnDocList_Toolbars_Dock_Area_Bottom"
        Me._pnDocList_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(866, 0)
        Me._pnDocList_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnDocList_Toolbars_Dock_Area_Top
        '
        Me._pnDocList_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnDocList_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnDocList_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnDocList_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnDocList_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnDocList_Toolbars_Dock_Area_Top.Name = "_pnDocList_Toolbars_Dock_Area_Top"
        Me._pnDocList_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(866, 25)
        Me._pnDocList_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraLabel3
        '
        Appearance18.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance18.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel3.Appearance = Appearance18
        Me.UltraLabel3.AutoTranslate = true
        Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 253)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(866, 1)
        Me.UltraLabel3.TabIndex = 442
        Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnConfig
        '
        Me.pnConfig.Controls.Add(Me.tbDefault)
        Me.pnConfig.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnConfig.Location = New System.Drawing.Point(0, 0)
        Me.pnConfig.Name = "pnConfig"
        Me.pnConfig.Padding = New System.Windows.Forms.Padding(5)
        Me.pnConfig.Size = New System.Drawing.Size(866, 253)
        Me.pnConfig.TabIndex = 7
        '
        'tbDefault
        '
        Me.tbDefault.AccessibleName = ""
        Appearance19.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance19.BackColor2 = System.Drawing.Color.White
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithMiddle
        Appearance19.BorderColor = System.Drawing.Color.DarkGray
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.Name = "Tahoma"
        Me.tbDefault.ActiveTabAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Control
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Me.tbDefault.Appearance = Appearance20
        Me.tbDefault.AutoTranslate = true
        Appearance21.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.Color.DarkGray
        Me.tbDefault.ClientAreaAppearance = Appearance21
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbDefault.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl6)
        Me.tbDefault.Controls.Add(Me.UltraTabPageControl8)
        Me.tbDefault.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDefault.Location = New System.Drawing.Point(5, 5)
        Me.tbDefault.Name = "tbDefault"
        Me.tbDefault.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.UltraLabel8, Me.CboStredisko, Me.Label29})
        Me.tbDefault.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbDefault.Size = New System.Drawing.Size(856, 243)
        Me.tbDefault.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDefault.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OfficeXP
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Me.tbDefault.TabHeaderAreaAppearance = Appearance22
        Me.tbDefault.TabIndex = 343
        Me.tbDefault.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "Online"
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "On-line import"
        UltraTab2.Key = "HomePage"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "Off-line import"
        Me.tbDefault.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbDefault.UseAppStyling = false
        Me.tbDefault.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDefault.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.UltraLabel8)
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.CboStredisko)
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.Label29)
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(854, 208)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txtResult)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(866, 578)
        '
        'txtResult
        '
        Me.txtResult.AutoTranslate = true
        Me.txtResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResult.Location = New System.Drawing.Point(0, 0)
        Me.txtResult.Multiline = true
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Size = New System.Drawing.Size(866, 578)
        Me.txtResult.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.chkOtevritNove)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnClose)
        Me.Panel6.Controls.Add(Me.btn_ImportStart)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 620)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(866, 44)
        Me.Panel6.TabIndex = 430
        '
        'chkOtevritNove
        '
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextVAlignAsString = "Middle"
        Me.chkOtevritNove.Appearance = Appearance23
        Me.chkOtevritNove.AutoTranslate = true
        Me.chkOtevritNove.BackColor = System.Drawing.Color.Transparent
        Me.chkOtevritNove.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkOtevritNove.Location = New System.Drawing.Point(12, 16)
        Me.chkOtevritNove.Name = "chkOtevritNove"
        Me.chkOtevritNove.Size = New System.Drawing.Size(371, 18)
        Me.chkOtevritNove.TabIndex = 451
        Me.chkOtevritNove.Tag = ""
        Me.chkOtevritNove.Text = "Otevřít nově vzniklé doklady"
        '
        'UltraLabel7
        '
        Appearance24.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance24.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance24
        Me.UltraLabel7.AutoTranslate = true
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(866, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnClose
        '
        Me.BtnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BtnClose.AutoTranslate = true
        Me.BtnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnClose.Location = New System.Drawing.Point(784, 9)
        Me.BtnClose.Name = "BtnClose"
        Me.BtnClose.ShowOutline = false
        Me.BtnClose.Size = New System.Drawing.Size(72, 25)
        Me.BtnClose.TabIndex = 34
        Me.BtnClose.Tag = "<LS:14#>"
        Me.BtnClose.Text = "Zavřít"
        '
        'btn_ImportStart
        '
        Me.btn_ImportStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Appearance25.Image = My.Resources.Resources.Run_16
        Me.btn_ImportStart.Appearance = Appearance25
        Me.btn_ImportStart.AutoTranslate = true
        Me.btn_ImportStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btn_ImportStart.Location = New System.Drawing.Point(670, 9)
        Me.btn_ImportStart.Name = "btn_ImportStart"
        Me.btn_ImportStart.ShowOutline = false
        Me.btn_ImportStart.Size = New System.Drawing.Size(108, 25)
        Me.btn_ImportStart.TabIndex = 33
        Me.btn_ImportStart.Tag = ""
        Me.btn_ImportStart.Text = "Spustit import"
        '
        'UltraPanel2
        '
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.tbMain)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel2.Location = New System.Drawing.Point(0, 35)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(866, 585)
        Me.UltraPanel2.TabIndex = 433
        '
        'tbMain
        '
        Me.tbMain.AutoTranslate = true
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl2)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl1)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbMain.Size = New System.Drawing.Size(866, 585)
        Me.tbMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.tbMain.TabIndex = 433
        UltraTab3.Key = "Start"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = ""
        UltraTab4.Key = "Result"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = ""
        Me.tbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3, UltraTab4})
        Me.tbMain.UseAppStyling = false
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(866, 585)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = true
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer), CType(CType(224,Byte),Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"),System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2015, 10, 30, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2015, 10, 30, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.[Nothing]
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = true
        Me.ICaptionEditForm1.FilterDateTo = true
        Me.ICaptionEditForm1.Image = My.Resources.Resources.EDI_Import_24
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(866, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Month
        Me.ICaptionEditForm1.TabIndex = 446
        Me.ICaptionEditForm1.Text = "EDI - Import dokladů"
        Me.ICaptionEditForm1.ViewDateSelector = false
        Me.ICaptionEditForm1.ViewDateSelectorTo = false
        Me.ICaptionEditForm1.ViewGridLayoutButton = false
        Me.ICaptionEditForm1.ViewSearchField = false
        Me.ICaptionEditForm1.ViewShowButton = false
        Me.ICaptionEditForm1.ViewToolBox = false
        '
        'ImportEDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(866, 664)
        Me.Controls.Add(Me.UltraPanel2)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "ImportEDI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Příjem dokladů (Ixleza.EDI)"
        Me.UltraTabPageControl8.ResumeLayout(false)
        Me.UltraTabPageControl8.PerformLayout
        CType(Me.chkCislaProduktu,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.chkZkustiBezVyrobce,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.chkVypMinicross,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.cboDodavatel,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtDateFrom,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.optionTypDokladu,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.dtDateTo,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CboStredisko,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraTabPageControl6.ResumeLayout(false)
        Me.UltraTabPageControl6.PerformLayout
        CType(Me.txtNazevSouboru,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraTabPageControl1.ResumeLayout(false)
        Me.pnDocList.ResumeLayout(false)
        CType(Me.grd,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraToolbarsManager1,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnConfig.ResumeLayout(false)
        CType(Me.tbDefault,System.ComponentModel.ISupportInitialize).EndInit
        Me.tbDefault.ResumeLayout(false)
        Me.UltraTabSharedControlsPage2.ResumeLayout(false)
        Me.UltraTabSharedControlsPage2.PerformLayout
        Me.UltraTabPageControl2.ResumeLayout(false)
        Me.UltraTabPageControl2.PerformLayout
        CType(Me.txtResult,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel6.ResumeLayout(false)
        CType(Me.chkOtevritNove,System.ComponentModel.ISupportInitialize).EndInit
        Me.UltraPanel2.ClientArea.ResumeLayout(false)
        Me.UltraPanel2.ResumeLayout(false)
        CType(Me.tbMain,System.ComponentModel.ISupportInitialize).EndInit
        Me.tbMain.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents btn_ImportStart As Ixleza.Controls.IStandardButton
    Friend WithEvents txtNazevSouboru As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents CboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label29 As Ixleza.Controls.ILabel
    Friend WithEvents btnSelectFile As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents tbMain As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtResult As Ixleza.Controls.ITextEditor
    Friend WithEvents btnGetEdiOnline As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents optionTypDokladu As Infragistics.Win.UltraWinEditors.UltraOptionSet
    Friend WithEvents dtDateTo As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents dtDateFrom As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents cboDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents grd As Core.IxleZaGrid
    Friend WithEvents pnDocList As System.Windows.Forms.Panel
    Friend WithEvents pnConfig As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents _pnDocList_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnDocList_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnDocList_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnDocList_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkVypMinicross As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents chkZkustiBezVyrobce As Ixleza.Controls.IStandardCheckBox
    Public WithEvents chkOtevritNove As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents chkCislaProduktu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
