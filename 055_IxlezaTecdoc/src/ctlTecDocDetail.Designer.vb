<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTecDocDetail
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("jednotka")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("hodnota")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("yearfrom")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("yearto")
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("power")
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("model")
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("type")
        Dim UltraListViewSubItemColumn13 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 3")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.CtlTecDocImages1 = New Ixleza.Tecdoc.ctlTecDocImages()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lstVlastnosti = New Ixleza.Controls.IListView()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lstCarAplication = New Ixleza.Controls.IListView()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lstOENumbers = New Ixleza.Controls.IListView()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.CtlTecDocGrid2 = New Ixleza.Tecdoc.ctlTecDocGrid()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.IChartProgress1 = New Ixleza.Controls.IChartProgress()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.tbDetail = New Ixleza.Controls.ITabControlBase()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.tbMain = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.lstVlastnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.lstCarAplication, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.lstOENumbers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.tbDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbDetail.SuspendLayout()
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 32)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(732, 414)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.SplitContainer1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(732, 414)
        Me.Panel1.TabIndex = 1
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.CtlTecDocImages1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainer1.Size = New System.Drawing.Size(732, 414)
        Me.SplitContainer1.SplitterDistance = 377
        Me.SplitContainer1.TabIndex = 1
        '
        'CtlTecDocImages1
        '
        Me.CtlTecDocImages1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTecDocImages1.Location = New System.Drawing.Point(0, 0)
        Me.CtlTecDocImages1.Name = "CtlTecDocImages1"
        Me.CtlTecDocImages1.Size = New System.Drawing.Size(377, 414)
        Me.CtlTecDocImages1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.lstVlastnosti)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(351, 414)
        Me.Panel2.TabIndex = 0
        '
        'lstVlastnosti
        '
        Me.lstVlastnosti.AutoTranslate = True
        Me.lstVlastnosti.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstVlastnosti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstVlastnosti.GroupHeaderMargins.Bottom = 5
        Me.lstVlastnosti.GroupHeaderMargins.Left = 5
        Me.lstVlastnosti.GroupHeaderMargins.Right = 5
        Me.lstVlastnosti.GroupHeaderMargins.Top = 5
        Me.lstVlastnosti.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Single
        Me.lstVlastnosti.Location = New System.Drawing.Point(0, 0)
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Me.lstVlastnosti.MainColumn.ItemAppearance = Appearance12
        Me.lstVlastnosti.MainColumn.Text = "Vlastnost"
        Me.lstVlastnosti.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstVlastnosti.MainColumn.Width = 200
        Me.lstVlastnosti.Name = "lstVlastnosti"
        Me.lstVlastnosti.Size = New System.Drawing.Size(351, 414)
        UltraListViewSubItemColumn1.Key = "jednotka"
        UltraListViewSubItemColumn1.Text = "MJ"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn1.Width = 60
        UltraListViewSubItemColumn2.Key = "hodnota"
        Appearance1.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn2.SubItemAppearance = Appearance1
        UltraListViewSubItemColumn2.Text = "Hodnota"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn2.Width = 100
        Me.lstVlastnosti.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2})
        Me.lstVlastnosti.TabIndex = 20
        Me.lstVlastnosti.Text = "UltraListView1"
        Me.lstVlastnosti.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstVlastnosti.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstVlastnosti.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstVlastnosti.ViewSettingsDetails.FullRowSelect = True
        Me.lstVlastnosti.ViewSettingsDetails.ImageSize = New System.Drawing.Size(0, 0)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(732, 414)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.lstCarAplication)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(732, 414)
        Me.Panel3.TabIndex = 0
        '
        'lstCarAplication
        '
        Me.lstCarAplication.AutoTranslate = True
        Me.lstCarAplication.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstCarAplication.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCarAplication.GroupHeaderMargins.Bottom = 5
        Me.lstCarAplication.GroupHeaderMargins.Left = 5
        Me.lstCarAplication.GroupHeaderMargins.Right = 5
        Me.lstCarAplication.GroupHeaderMargins.Top = 5
        Me.lstCarAplication.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Single
        Me.lstCarAplication.Location = New System.Drawing.Point(0, 0)
        Me.lstCarAplication.MainColumn.Text = "Výrobce"
        Me.lstCarAplication.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstCarAplication.MainColumn.Width = 100
        Me.lstCarAplication.Name = "lstCarAplication"
        Me.lstCarAplication.Size = New System.Drawing.Size(732, 414)
        UltraListViewSubItemColumn3.Key = "yearfrom"
        UltraListViewSubItemColumn3.Text = "Vyrobeno od"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn4.Key = "yearto"
        UltraListViewSubItemColumn4.Text = "Vyrobeno do"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn5.Key = "power"
        UltraListViewSubItemColumn5.Text = "Výkon"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn6.Key = "model"
        UltraListViewSubItemColumn6.Text = "Model"
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn6.Width = 150
        UltraListViewSubItemColumn7.Key = "type"
        UltraListViewSubItemColumn7.Text = "Obsah"
        UltraListViewSubItemColumn7.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn7.Width = 150
        Me.lstCarAplication.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn3, UltraListViewSubItemColumn4, UltraListViewSubItemColumn5, UltraListViewSubItemColumn6, UltraListViewSubItemColumn7})
        Me.lstCarAplication.TabIndex = 19
        Me.lstCarAplication.Text = "UltraListView1"
        Me.lstCarAplication.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstCarAplication.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstCarAplication.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstCarAplication.ViewSettingsDetails.FullRowSelect = True
        Me.lstCarAplication.ViewSettingsDetails.ImageSize = New System.Drawing.Size(0, 0)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(732, 414)
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.lstOENumbers)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(732, 414)
        Me.Panel4.TabIndex = 1
        '
        'lstOENumbers
        '
        Me.lstOENumbers.AutoTranslate = True
        Me.lstOENumbers.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstOENumbers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstOENumbers.ItemSettings.DefaultImage = My.Resources.Resources.Push_Right
        Me.lstOENumbers.Location = New System.Drawing.Point(0, 0)
        Me.lstOENumbers.MainColumn.Text = "OE číslo"
        Me.lstOENumbers.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstOENumbers.MainColumn.Width = 180
        Me.lstOENumbers.Name = "lstOENumbers"
        Me.lstOENumbers.Size = New System.Drawing.Size(732, 414)
        UltraListViewSubItemColumn13.Key = "SubItemColumn 3"
        UltraListViewSubItemColumn13.Text = "Výrobce"
        UltraListViewSubItemColumn13.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn13.Width = 200
        Me.lstOENumbers.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn13})
        Me.lstOENumbers.TabIndex = 20
        Me.lstOENumbers.Text = "UltraListView1"
        Me.lstOENumbers.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstOENumbers.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstOENumbers.ViewSettingsDetails.FullRowSelect = True
        Me.lstOENumbers.ViewSettingsDetails.ImageSize = New System.Drawing.Size(0, 0)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Panel5)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(732, 414)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.CtlTecDocGrid2)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(732, 414)
        Me.Panel5.TabIndex = 1
        '
        'CtlTecDocGrid2
        '
        Me.CtlTecDocGrid2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTecDocGrid2.Location = New System.Drawing.Point(0, 0)
        Me.CtlTecDocGrid2.Name = "CtlTecDocGrid2"
        Me.CtlTecDocGrid2.Size = New System.Drawing.Size(732, 414)
        Me.CtlTecDocGrid2.TabIndex = 0
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(732, 414)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(732, 414)
        Me.Panel6.TabIndex = 1
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(744, 457)
        '
        'ILabel1
        '
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance3
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel1.Location = New System.Drawing.Point(0, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(744, 457)
        Me.ILabel1.TabIndex = 0
        Me.ILabel1.Text = "Detail položky není k dispozici."
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Controls.Add(Me.IChartProgress1)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(744, 457)
        '
        'IChartProgress1
        '
        Me.IChartProgress1.BackColor = System.Drawing.Color.White
        Me.IChartProgress1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IChartProgress1.Location = New System.Drawing.Point(0, 0)
        Me.IChartProgress1.Name = "IChartProgress1"
        Me.IChartProgress1.Size = New System.Drawing.Size(744, 457)
        Me.IChartProgress1.TabIndex = 0
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(744, 457)
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.tbDetail)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel7.Size = New System.Drawing.Size(744, 457)
        Me.Panel7.TabIndex = 346
        '
        'tbDetail
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance6.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Appearance6.FontData.BoldAsString = "False"
        Me.tbDetail.ActiveTabAppearance = Appearance6
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.BorderColor2 = System.Drawing.Color.Transparent
        Appearance9.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance9.FontData.SizeInPoints = 10.0!
        Appearance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbDetail.Appearance = Appearance9
        Me.tbDetail.AutoTranslate = True
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Me.tbDetail.ClientAreaAppearance = Appearance4
        Me.tbDetail.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbDetail.Controls.Add(Me.UltraTabPageControl1)
        Me.tbDetail.Controls.Add(Me.UltraTabPageControl2)
        Me.tbDetail.Controls.Add(Me.UltraTabPageControl3)
        Me.tbDetail.Controls.Add(Me.UltraTabPageControl4)
        Me.tbDetail.Controls.Add(Me.UltraTabPageControl5)
        Me.tbDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbDetail.Location = New System.Drawing.Point(5, 5)
        Me.tbDetail.Name = "tbDetail"
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.tbDetail.SelectedTabAppearance = Appearance5
        Me.tbDetail.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbDetail.Size = New System.Drawing.Size(734, 447)
        Me.tbDetail.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbDetail.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.tbDetail.TabHeaderAreaAppearance = Appearance2
        Me.tbDetail.TabIndex = 345
        Me.tbDetail.TabPadding = New System.Drawing.Size(4, 4)
        Me.tbDetail.TabPageMargins.Bottom = 0
        Me.tbDetail.TabPageMargins.Left = 0
        Me.tbDetail.TabPageMargins.Right = 0
        Me.tbDetail.TabPageMargins.Top = 5
        UltraTab2.Key = "Def"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Obecné"
        UltraTab3.Key = "carap"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Aplikace"
        UltraTab7.Key = "oenum"
        UltraTab7.TabPage = Me.UltraTabPageControl3
        UltraTab7.Text = "OE čísla"
        UltraTab10.Key = "Tails"
        UltraTab10.TabPage = Me.UltraTabPageControl4
        UltraTab10.Text = "Sada"
        UltraTab11.Key = "viewtail"
        UltraTab11.TabPage = Me.UltraTabPageControl5
        UltraTab11.Text = "Vyobrazení"
        Me.tbDetail.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3, UltraTab7, UltraTab10, UltraTab11})
        Me.tbDetail.UseAppStyling = False
        Me.tbDetail.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbDetail.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(732, 414)
        '
        'tbMain
        '
        Me.tbMain.AutoTranslate = True
        Me.tbMain.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl6)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl7)
        Me.tbMain.Controls.Add(Me.UltraTabPageControl8)
        Me.tbMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMain.Location = New System.Drawing.Point(0, 0)
        Me.tbMain.Name = "tbMain"
        Me.tbMain.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbMain.Size = New System.Drawing.Size(744, 457)
        Me.tbMain.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.tbMain.TabIndex = 346
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "tab1"
        UltraTab4.TabPage = Me.UltraTabPageControl7
        UltraTab4.Text = "tab2"
        UltraTab12.TabPage = Me.UltraTabPageControl8
        UltraTab12.Text = "tab3"
        Me.tbMain.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab4, UltraTab12})
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(744, 457)
        '
        'ctlTecDocDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.tbMain)
        Me.Name = "ctlTecDocDetail"
        Me.Size = New System.Drawing.Size(744, 457)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.lstVlastnosti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.lstCarAplication, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.lstOENumbers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.tbDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbDetail.ResumeLayout(False)
        CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbMain.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlTecDocImages1 As ctlTecDocImages
    Friend WithEvents lstCarAplication As Ixleza.Controls.IListView
    Friend WithEvents lstOENumbers As Ixleza.Controls.IListView
    Friend WithEvents CtlTecDocGrid2 As ctlTecDocGrid
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lstVlastnosti As Ixleza.Controls.IListView
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents tbDetail As Ixleza.Controls.ITabControlBase
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents tbMain As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents IChartProgress1 As Ixleza.Controls.IChartProgress

End Class
