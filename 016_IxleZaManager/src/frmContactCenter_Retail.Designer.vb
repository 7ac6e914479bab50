<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContactCenter_Retail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContactCenter_Retail))
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me.ITextEditor1 = New Ixleza.Controls.ITextEditor()
        Me.IButton1 = New Ixleza.Controls.IStandardButton()
        Me.IButton2 = New Ixleza.Controls.IStandardButton()
        Me.IButton3 = New Ixleza.Controls.IStandardButton()
        Me.IButton4 = New Ixleza.Controls.IStandardButton()
        Me.IButton5 = New Ixleza.Controls.IStandardButton()
        Me.IButton6 = New Ixleza.Controls.IStandardButton()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.IStandardButton1 = New Ixleza.Controls.IStandardButton()
        Me.IStandardButton2 = New Ixleza.Controls.IStandardButton()
        Me.IStandardButton3 = New Ixleza.Controls.IStandardButton()
        Me.IStandardButton4 = New Ixleza.Controls.IStandardButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.IxleZaGrid2 = New Core.IxleZaGrid()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.IxleZaGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.AutoClipboard = True
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.IxleZaGrid1.DefaultClipboardColumn = ""
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.IxleZaGrid1.DisplayLayout.Appearance = Appearance11
        Me.IxleZaGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.IxleZaGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.IxleZaGrid1.DisplayLayout.GroupByBox.Appearance = Appearance19
        Appearance20.ForeColor = System.Drawing.SystemColors.GrayText
        Me.IxleZaGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance20
        Me.IxleZaGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance21.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance21.BackColor2 = System.Drawing.SystemColors.Control
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.IxleZaGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance21
        Me.IxleZaGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.IxleZaGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IxleZaGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Highlight
        Appearance23.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.IxleZaGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance23
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.IxleZaGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Me.IxleZaGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance24
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.IxleZaGrid1.DisplayLayout.Override.CellAppearance = Appearance25
        Me.IxleZaGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance26.BackColor = System.Drawing.SystemColors.Control
        Appearance26.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance26.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.BorderColor = System.Drawing.SystemColors.Window
        Me.IxleZaGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance26
        Appearance33.TextHAlignAsString = "Left"
        Me.IxleZaGrid1.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.IxleZaGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.IxleZaGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.IxleZaGrid1.DisplayLayout.Override.RowAppearance = Appearance30
        Me.IxleZaGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLight
        Me.IxleZaGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance31
        Me.IxleZaGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.IxleZaGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.IxleZaGrid1.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.IxleZaGrid1.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(10, 40)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 10000
        PagingInfo2.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo2
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.StatusBar
        Me.IxleZaGrid1.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Gray = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_White = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Yelow = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid1.RowIndicatorEnabled = False
        Me.IxleZaGrid1.RowIndicatorFieldData = ""
        Me.IxleZaGrid1.SetDataReadOnly = True
        Me.IxleZaGrid1.Size = New System.Drawing.Size(484, 216)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'ITextEditor1
        '
        Me.ITextEditor1.AutoSize = False
        Me.ITextEditor1.AutoTranslate = True
        Me.ITextEditor1.Location = New System.Drawing.Point(13, 75)
        Me.ITextEditor1.Name = "ITextEditor1"
        Me.ITextEditor1.Size = New System.Drawing.Size(480, 42)
        Me.ITextEditor1.TabIndex = 1
        '
        'IButton1
        '
        Me.IButton1.AutoTranslate = True
        Me.IButton1.Location = New System.Drawing.Point(13, 46)
        Me.IButton1.Name = "IButton1"
        Me.IButton1.Size = New System.Drawing.Size(75, 23)
        Me.IButton1.TabIndex = 2
        Me.IButton1.Text = "Číslo"
        '
        'IButton2
        '
        Me.IButton2.AutoTranslate = True
        Me.IButton2.Location = New System.Drawing.Point(418, 46)
        Me.IButton2.Name = "IButton2"
        Me.IButton2.Size = New System.Drawing.Size(75, 23)
        Me.IButton2.TabIndex = 3
        Me.IButton2.Text = "Fulltext"
        '
        'IButton3
        '
        Me.IButton3.AutoTranslate = True
        Me.IButton3.Location = New System.Drawing.Point(94, 46)
        Me.IButton3.Name = "IButton3"
        Me.IButton3.Size = New System.Drawing.Size(75, 23)
        Me.IButton3.TabIndex = 4
        Me.IButton3.Text = "Číslo TecDoc"
        '
        'IButton4
        '
        Me.IButton4.AutoTranslate = True
        Me.IButton4.Location = New System.Drawing.Point(256, 46)
        Me.IButton4.Name = "IButton4"
        Me.IButton4.Size = New System.Drawing.Size(75, 23)
        Me.IButton4.TabIndex = 5
        Me.IButton4.Text = "Vozidlo"
        '
        'IButton5
        '
        Me.IButton5.AutoTranslate = True
        Me.IButton5.Location = New System.Drawing.Point(337, 46)
        Me.IButton5.Name = "IButton5"
        Me.IButton5.Size = New System.Drawing.Size(75, 23)
        Me.IButton5.TabIndex = 6
        Me.IButton5.Text = "Cross"
        '
        'IButton6
        '
        Me.IButton6.AutoTranslate = True
        Me.IButton6.Location = New System.Drawing.Point(175, 46)
        Me.IButton6.Name = "IButton6"
        Me.IButton6.Size = New System.Drawing.Size(75, 23)
        Me.IButton6.TabIndex = 7
        Me.IButton6.Text = "Číslo dodavatele"
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 12, 17, 15, 16, 17, 476)
        Me.IFormMainBar1.DateTo = New Date(2015, 12, 17, 15, 16, 17, 476)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.adGeneral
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(1067, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Yesterday
        Me.IFormMainBar1.TabIndex = 8
        Me.IFormMainBar1.Text = "Centrum prodeje"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.IxleZaGrid1)
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 130)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(504, 266)
        Me.Panel1.TabIndex = 9
        '
        'ILabel1
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel1.Location = New System.Drawing.Point(10, 10)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(484, 30)
        Me.ILabel1.TabIndex = 1
        Me.ILabel1.Text = "Košík zákazníka"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(504, 551)
        Me.Panel2.TabIndex = 10
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.Location = New System.Drawing.Point(504, 35)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 0
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 551)
        Me.UltraSplitter1.TabIndex = 11
        '
        'IStandardButton1
        '
        Me.IStandardButton1.AutoTranslate = True
        Me.IStandardButton1.Location = New System.Drawing.Point(791, 417)
        Me.IStandardButton1.Name = "IStandardButton1"
        Me.IStandardButton1.Size = New System.Drawing.Size(106, 53)
        Me.IStandardButton1.TabIndex = 8
        Me.IStandardButton1.Text = "Dodací list"
        '
        'IStandardButton2
        '
        Me.IStandardButton2.AutoTranslate = True
        Me.IStandardButton2.Location = New System.Drawing.Point(567, 417)
        Me.IStandardButton2.Name = "IStandardButton2"
        Me.IStandardButton2.Size = New System.Drawing.Size(106, 53)
        Me.IStandardButton2.TabIndex = 12
        Me.IStandardButton2.Text = "Paragon"
        '
        'IStandardButton3
        '
        Me.IStandardButton3.AutoTranslate = True
        Me.IStandardButton3.Location = New System.Drawing.Point(679, 417)
        Me.IStandardButton3.Name = "IStandardButton3"
        Me.IStandardButton3.Size = New System.Drawing.Size(106, 53)
        Me.IStandardButton3.TabIndex = 13
        Me.IStandardButton3.Text = "Faktura"
        '
        'IStandardButton4
        '
        Me.IStandardButton4.AutoTranslate = True
        Me.IStandardButton4.Location = New System.Drawing.Point(567, 476)
        Me.IStandardButton4.Name = "IStandardButton4"
        Me.IStandardButton4.Size = New System.Drawing.Size(330, 42)
        Me.IStandardButton4.TabIndex = 14
        Me.IStandardButton4.Text = "Objednávka"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.IxleZaGrid2)
        Me.Panel3.Controls.Add(Me.ILabel2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 396)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel3.Size = New System.Drawing.Size(504, 155)
        Me.Panel3.TabIndex = 10
        '
        'IxleZaGrid2
        '
        Me.IxleZaGrid2.AddButtonText = "Nová položka"
        Me.IxleZaGrid2.ApprovingAutoCheck = False
        Me.IxleZaGrid2.ApprovingFieldDocument = ""
        Me.IxleZaGrid2.ApprovingFieldIndicator = ""
        Me.IxleZaGrid2.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid2.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid2.AutoClipboard = True
        Me.IxleZaGrid2.AutoTranslate = True
        Me.IxleZaGrid2.CommandTimeout = 600000
        Me.IxleZaGrid2.DefaultClipboardColumn = ""
        Me.IxleZaGrid2.DefaultPageSize = 10000
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.IxleZaGrid2.DisplayLayout.Appearance = Appearance3
        Me.IxleZaGrid2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.IxleZaGrid2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.IxleZaGrid2.DisplayLayout.GroupByBox.Appearance = Appearance7
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.IxleZaGrid2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance8
        Me.IxleZaGrid2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance9.BackColor2 = System.Drawing.SystemColors.Control
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.IxleZaGrid2.DisplayLayout.GroupByBox.PromptAppearance = Appearance9
        Me.IxleZaGrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.IxleZaGrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.IxleZaGrid2.DisplayLayout.Override.ActiveCellAppearance = Appearance10
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.IxleZaGrid2.DisplayLayout.Override.ActiveRowAppearance = Appearance12
        Me.IxleZaGrid2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.IxleZaGrid2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Me.IxleZaGrid2.DisplayLayout.Override.CardAreaAppearance = Appearance13
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.IxleZaGrid2.DisplayLayout.Override.CellAppearance = Appearance14
        Me.IxleZaGrid2.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.IxleZaGrid2.DisplayLayout.Override.CellPadding = 0
        Appearance2.BackColor = System.Drawing.SystemColors.Control
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.IxleZaGrid2.DisplayLayout.Override.GroupByRowAppearance = Appearance2
        Appearance15.TextHAlignAsString = "Left"
        Me.IxleZaGrid2.DisplayLayout.Override.HeaderAppearance = Appearance15
        Me.IxleZaGrid2.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.IxleZaGrid2.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.IxleZaGrid2.DisplayLayout.Override.RowAppearance = Appearance6
        Me.IxleZaGrid2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.IxleZaGrid2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance4
        Me.IxleZaGrid2.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.IxleZaGrid2.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.IxleZaGrid2.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.IxleZaGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid2.HoldSelection = True
        Me.IxleZaGrid2.iAdapter1 = Nothing
        Me.IxleZaGrid2.iAdapter2 = Nothing
        Me.IxleZaGrid2.iChildColumn = ""
        Me.IxleZaGrid2.iDataSet = Nothing
        Me.IxleZaGrid2.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.IxleZaGrid2.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.IxleZaGrid2.iParentColumn = ""
        Me.IxleZaGrid2.iQryLevel1 = ""
        Me.IxleZaGrid2.iQryLevel2 = ""
        Me.IxleZaGrid2.IsSuspended = False
        Me.IxleZaGrid2.Location = New System.Drawing.Point(10, 40)
        Me.IxleZaGrid2.Name = "IxleZaGrid2"
        Me.IxleZaGrid2.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid2.Pager = PagingInfo1
        Me.IxleZaGrid2.PagerEnabled = False
        Me.IxleZaGrid2.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.StatusBar
        Me.IxleZaGrid2.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid2.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid2.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid2.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid2.RowIndicatorCondition_Gray = -1
        Me.IxleZaGrid2.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid2.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid2.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid2.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid2.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid2.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid2.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid2.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid2.RowIndicatorCondition_White = -1
        Me.IxleZaGrid2.RowIndicatorCondition_Yelow = -1
        Me.IxleZaGrid2.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid2.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid2.RowIndicatorEnabled = False
        Me.IxleZaGrid2.RowIndicatorFieldData = ""
        Me.IxleZaGrid2.SetDataReadOnly = True
        Me.IxleZaGrid2.Size = New System.Drawing.Size(484, 105)
        Me.IxleZaGrid2.StyleSetName = "gridstyle1"
        Me.IxleZaGrid2.TabIndex = 0
        Me.IxleZaGrid2.Text = "IxleZaGrid2"
        Me.IxleZaGrid2.ViewAddButton = False
        '
        'ILabel2
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance5
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel2.Location = New System.Drawing.Point(10, 10)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(484, 30)
        Me.ILabel2.TabIndex = 1
        Me.ILabel2.Text = "Suma košíku"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ILabel3)
        Me.Panel4.Controls.Add(Me.IButton1)
        Me.Panel4.Controls.Add(Me.IButton6)
        Me.Panel4.Controls.Add(Me.ITextEditor1)
        Me.Panel4.Controls.Add(Me.IButton5)
        Me.Panel4.Controls.Add(Me.IButton2)
        Me.Panel4.Controls.Add(Me.IButton4)
        Me.Panel4.Controls.Add(Me.IButton3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel4.Size = New System.Drawing.Size(504, 130)
        Me.Panel4.TabIndex = 11
        '
        'ILabel3
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance27
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel3.Location = New System.Drawing.Point(10, 10)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(484, 30)
        Me.ILabel3.TabIndex = 1
        Me.ILabel3.Text = "Vyhledávání"
        '
        'frmContactCenter_Retail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 586)
        Me.Controls.Add(Me.IStandardButton4)
        Me.Controls.Add(Me.IStandardButton3)
        Me.Controls.Add(Me.IStandardButton2)
        Me.Controls.Add(Me.IStandardButton1)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmContactCenter_Retail"
        Me.Text = "Centrum prodeje"
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.IxleZaGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents ITextEditor1 As Ixleza.Controls.ITextEditor
    Friend WithEvents IButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents IButton2 As Ixleza.Controls.IStandardButton
    Friend WithEvents IButton3 As Ixleza.Controls.IStandardButton
    Friend WithEvents IButton4 As Ixleza.Controls.IStandardButton
    Friend WithEvents IButton5 As Ixleza.Controls.IStandardButton
    Friend WithEvents IButton6 As Ixleza.Controls.IStandardButton
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents IStandardButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents IStandardButton2 As Ixleza.Controls.IStandardButton
    Friend WithEvents IStandardButton3 As Ixleza.Controls.IStandardButton
    Friend WithEvents IStandardButton4 As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents IxleZaGrid2 As Core.IxleZaGrid
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
End Class
