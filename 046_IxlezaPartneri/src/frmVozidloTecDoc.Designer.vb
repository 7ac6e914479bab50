<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVozidloTecDoc
    Inherits Ixleza.Controls.NForm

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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVozidloTecDoc))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim SubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 1")
        Dim SubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim SubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 1")
        Dim SubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("rvod")
        Dim SubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("rvdo")
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lstCarManufacturers = New Ixleza.Controls.IListView()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lstCarModels = New Ixleza.Controls.IListView()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lstEngines = New Ixleza.Controls.IListView()
        Me.tbSelector = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnModel = New Ixleza.Controls.NButton(Me.components)
        Me.btnVyrobce = New Ixleza.Controls.NButton(Me.components)
        Me.btnMotor = New Ixleza.Controls.NButton(Me.components)
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.lstCarManufacturers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.lstCarModels, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.lstEngines, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSelector, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSelector.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.lstCarManufacturers)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(873, 411)
        '
        'lstCarManufacturers
        '
        Me.lstCarManufacturers.AutoTranslate = True
        Me.lstCarManufacturers.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstCarManufacturers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCarManufacturers.ItemSettings.DefaultImage = My.Resources.Resources.Folder_open_16
        Me.lstCarManufacturers.Location = New System.Drawing.Point(0, 0)
        Me.lstCarManufacturers.MainColumn.Text = "Výrobce vozidla"
        Me.lstCarManufacturers.Name = "lstCarManufacturers"
        Me.lstCarManufacturers.Size = New System.Drawing.Size(873, 411)
        Me.lstCarManufacturers.TabIndex = 0
        Me.lstCarManufacturers.Text = "UltraListView1"
        Me.lstCarManufacturers.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        Me.lstCarManufacturers.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstCarManufacturers.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstCarManufacturers.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.lstCarModels)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(873, 411)
        '
        'lstCarModels
        '
        Me.lstCarModels.AutoTranslate = True
        Me.lstCarModels.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstCarModels.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCarModels.ItemSettings.DefaultImage = My.Resources.Resources.Folder_open_16
        Me.lstCarModels.Location = New System.Drawing.Point(0, 0)
        Me.lstCarModels.MainColumn.Text = "Model"
        Me.lstCarModels.Name = "lstCarModels"
        Me.lstCarModels.Size = New System.Drawing.Size(873, 411)
        SubItemColumn1.Key = "SubItemColumn 0"
        SubItemColumn1.Text = "Vyrobeno od"
        SubItemColumn2.Key = "SubItemColumn 1"
        SubItemColumn2.Text = "Vyrobeno do"
        Me.lstCarModels.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {SubItemColumn1, SubItemColumn2})
        Me.lstCarModels.TabIndex = 1
        Me.lstCarModels.Text = "UltraListView1"
        Me.lstCarModels.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        Me.lstCarModels.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstCarModels.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstCarModels.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.lstEngines)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(873, 411)
        '
        'lstEngines
        '
        Me.lstEngines.AutoTranslate = True
        Me.lstEngines.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstEngines.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstEngines.ItemSettings.DefaultImage = My.Resources.Resources.Folder_open_16
        Me.lstEngines.Location = New System.Drawing.Point(0, 0)
        Me.lstEngines.MainColumn.Text = "Motor"
        Me.lstEngines.Name = "lstEngines"
        Me.lstEngines.Size = New System.Drawing.Size(873, 411)
        SubItemColumn3.Key = "SubItemColumn 0"
        SubItemColumn3.Text = "Výkon (Hp/Kw)"
        SubItemColumn3.Width = 120
        SubItemColumn4.Key = "SubItemColumn 1"
        SubItemColumn4.Text = "Kód motoru"
        SubItemColumn4.Width = 120
        SubItemColumn5.Key = "rvod"
        SubItemColumn5.Text = "r.v. od"
        SubItemColumn5.Width = 70
        SubItemColumn6.Key = "rvdo"
        SubItemColumn6.Text = "r.v. do"
        SubItemColumn6.Width = 70
        Me.lstEngines.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {SubItemColumn3, SubItemColumn4, SubItemColumn5, SubItemColumn6})
        Me.lstEngines.TabIndex = 1
        Me.lstEngines.Text = "UltraListView1"
        Me.lstEngines.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        Me.lstEngines.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstEngines.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstEngines.ViewSettingsDetails.FullRowSelect = True
        '
        'tbSelector
        '
        Me.tbSelector.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbSelector.Controls.Add(Me.UltraTabPageControl1)
        Me.tbSelector.Controls.Add(Me.UltraTabPageControl2)
        Me.tbSelector.Controls.Add(Me.UltraTabPageControl3)
        Me.tbSelector.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbSelector.Location = New System.Drawing.Point(0, 55)
        Me.tbSelector.Name = "tbSelector"
        Me.tbSelector.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbSelector.Size = New System.Drawing.Size(873, 411)
        Me.tbSelector.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005Dock
        Me.tbSelector.TabIndex = 0
        UltraTab1.Key = "Vyrobce"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.Key = "Model"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        UltraTab3.Key = "Motor"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "tab3"
        Me.tbSelector.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(873, 411)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(873, 55)
        Me.Panel1.TabIndex = 10005
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.btnModel, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnVyrobce, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnMotor, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(873, 55)
        Me.TableLayoutPanel1.TabIndex = 18
        '
        'btnModel
        '
        Appearance3.BackColor = System.Drawing.Color.LightGray
        Appearance3.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance3.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.SizeInPoints = 9.0!
        Appearance3.Image = CType(Resources.GetObject("Appearance1.Image"), Object)
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.btnModel.Appearance = Appearance3
        Me.btnModel.AutoTranslate = False
        Me.btnModel.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnModel.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RoundedSquare
        Me.btnModel.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance2.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance2.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.btnModel.HotTrackAppearance = Appearance2
        Me.btnModel.ImageSize = New System.Drawing.Size(37, 36)
        Me.btnModel.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnModel.Location = New System.Drawing.Point(288, 3)
        Me.btnModel.Name = "btnModel"
        Me.btnModel.Size = New System.Drawing.Size(279, 49)
        Me.btnModel.TabIndex = 8
        Me.btnModel.Text = "NButton2"
        Me.btnModel.UseAppStyling = False
        Me.btnModel.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnModel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnVyrobce
        '
        Appearance1.BackColor = System.Drawing.Color.LightGray
        Appearance1.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance1.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.FontData.SizeInPoints = 9.0!
        Appearance1.Image = CType(Resources.GetObject("Appearance3.Image"), Object)
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.btnVyrobce.Appearance = Appearance1
        Me.btnVyrobce.AutoTranslate = False
        Me.btnVyrobce.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnVyrobce.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RoundedSquare
        Me.btnVyrobce.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance4.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance4.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.btnVyrobce.HotTrackAppearance = Appearance4
        Me.btnVyrobce.ImageSize = New System.Drawing.Size(37, 36)
        Me.btnVyrobce.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnVyrobce.Location = New System.Drawing.Point(3, 3)
        Me.btnVyrobce.Name = "btnVyrobce"
        Me.btnVyrobce.Size = New System.Drawing.Size(279, 49)
        Me.btnVyrobce.TabIndex = 7
        Me.btnVyrobce.Text = "NButton1"
        Me.btnVyrobce.UseAppStyling = False
        Me.btnVyrobce.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnMotor
        '
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.FontData.SizeInPoints = 9.0!
        Appearance5.Image = CType(Resources.GetObject("Appearance5.Image"), Object)
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.btnMotor.Appearance = Appearance5
        Me.btnMotor.AutoTranslate = False
        Me.btnMotor.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.btnMotor.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.RoundedSquare
        Me.btnMotor.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance6.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance6.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.btnMotor.HotTrackAppearance = Appearance6
        Me.btnMotor.ImageSize = New System.Drawing.Size(37, 36)
        Me.btnMotor.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnMotor.Location = New System.Drawing.Point(573, 3)
        Me.btnMotor.Name = "btnMotor"
        Me.btnMotor.Size = New System.Drawing.Size(297, 49)
        Me.btnMotor.TabIndex = 9
        Me.btnMotor.Text = "NButton3"
        Me.btnMotor.UseAppStyling = False
        Me.btnMotor.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnMotor.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmVozidloTecDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(873, 510)
        Me.Controls.Add(Me.tbSelector)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmVozidloTecDoc"
        Me.Text = "Výběr vozidla (TecDoc)"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Controls.SetChildIndex(Me.tbSelector, 0)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.lstCarManufacturers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.lstCarModels, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.lstEngines, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSelector, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSelector.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstCarManufacturers As Ixleza.Controls.IListView
    Friend WithEvents lstCarModels As Ixleza.Controls.IListView
    Friend WithEvents lstEngines As Ixleza.Controls.IListView
    Friend WithEvents tbSelector As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnMotor As Ixleza.Controls.NButton
    Friend WithEvents btnModel As Ixleza.Controls.NButton
    Friend WithEvents btnVyrobce As Ixleza.Controls.NButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
