<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IFormImport
    Inherits IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IFormImport))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tbWizard = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.IButton1 = New Ixleza.Controls.IStandardButton()
        Me.IButtonOption1 = New Ixleza.Controls.IButtonOption()
        Me.IDropdownButton1 = New Ixleza.Controls.IStandardDropdownButton()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.tbWizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbWizard.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.IDropdownButton1)
        Me.UltraTabPageControl1.Controls.Add(Me.IButtonOption1)
        Me.UltraTabPageControl1.Controls.Add(Me.IButton1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(578, 181)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(578, 181)
        '
        'tbWizard
        '
        Me.tbWizard.AutoTranslate = True
        Me.tbWizard.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl1)
        Me.tbWizard.Controls.Add(Me.UltraTabPageControl2)
        Me.tbWizard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbWizard.Location = New System.Drawing.Point(0, 129)
        Me.tbWizard.Name = "tbWizard"
        Me.tbWizard.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbWizard.Size = New System.Drawing.Size(578, 181)
        Me.tbWizard.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Button
        Me.tbWizard.TabIndex = 0
        Tab1.TabPage = Me.UltraTabPageControl1
        Tab1.Text = "tab1"
        Tab2.TabPage = Me.UltraTabPageControl2
        Tab2.Text = "tab2"
        Me.tbWizard.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab1, Tab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(578, 181)
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 310)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(578, 88)
        Me.Panel1.TabIndex = 1
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = CType(resources.GetObject("IFormMainBar1.DateFrom"), Object)
        Me.IFormMainBar1.DateTo = CType(resources.GetObject("IFormMainBar1.DateTo"), Object)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.StartWith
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(578, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.LastDay
        Me.IFormMainBar1.TabIndex = 2
        Me.IFormMainBar1.Text = "IFormMainBar1"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(578, 94)
        Me.Panel2.TabIndex = 3
        '
        'IButton1
        '
        Me.IButton1.AutoTranslate = True
        Me.IButton1.Location = New System.Drawing.Point(131, 101)
        Me.IButton1.Name = "IButton1"
        Me.IButton1.Size = New System.Drawing.Size(89, 28)
        Me.IButton1.TabIndex = 0
        Me.IButton1.Text = "IButton1"
        '
        'IButtonOption1
        '
        Me.IButtonOption1.CheckedIndex = 1
        Me.IButtonOption1.Location = New System.Drawing.Point(37, 24)
        Me.IButtonOption1.Name = "IButtonOption1"
        Me.IButtonOption1.Opt1Text = "Skupina"
        Me.IButtonOption1.Opt2Text = "Podskupina"
        Me.IButtonOption1.Opt3Text = "Sortiment"
        Me.IButtonOption1.Size = New System.Drawing.Size(442, 40)
        Me.IButtonOption1.TabIndex = 1
        '
        'IDropdownButton1
        '
        Me.IDropdownButton1.AutoTranslate = True
        Me.IDropdownButton1.Location = New System.Drawing.Point(247, 117)
        Me.IDropdownButton1.Name = "IDropdownButton1"
        Me.IDropdownButton1.Size = New System.Drawing.Size(175, 36)
        Me.IDropdownButton1.TabIndex = 2
        Me.IDropdownButton1.Text = "IDropdownButton1"
        '
        'IFormImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(578, 398)
        Me.Controls.Add(Me.tbWizard)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "IFormImport"
        Me.Text = "IFormImport"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.tbWizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbWizard.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tbWizard As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents IDropdownButton1 As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents IButtonOption1 As Ixleza.Controls.IButtonOption
    Friend WithEvents IButton1 As Ixleza.Controls.IStandardButton
End Class
