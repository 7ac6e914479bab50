<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSmernice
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSmernice))
        Me.SmerniceView1 = New IxleZa.Smernice.SmerniceView()
        Me.SmerniceTree1 = New IxleZa.Smernice.SmerniceTree()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter()
        Me.SuspendLayout()
        '
        'SmerniceView1
        '
        Me.SmerniceView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SmerniceView1.Location = New System.Drawing.Point(265, 35)
        Me.SmerniceView1.Name = "SmerniceView1"
        Me.SmerniceView1.Size = New System.Drawing.Size(713, 518)
        Me.SmerniceView1.TabIndex = 1
        '
        'SmerniceTree1
        '
        Me.SmerniceTree1.Dock = System.Windows.Forms.DockStyle.Left
        Me.SmerniceTree1.Location = New System.Drawing.Point(0, 35)
        Me.SmerniceTree1.Name = "SmerniceTree1"
        Me.SmerniceTree1.SelectedFolder = -1
        Me.SmerniceTree1.Size = New System.Drawing.Size(259, 518)
        Me.SmerniceTree1.TabIndex = 0
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 3, 24, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2016, 3, 24, 0, 0, 0, 0)
        Me.IFormMainBar1.DefaultSearchOptions = CType(0, Ixleza.Controls.SearchOptions)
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(978, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Yesterday
        Me.IFormMainBar1.TabIndex = 3
        Me.IFormMainBar1.Text = "Firemní směrnice"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Location = New System.Drawing.Point(259, 35)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 0
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 518)
        Me.IFormSplitter1.TabIndex = 4
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'FrmSmernice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(978, 553)
        Me.Controls.Add(Me.SmerniceView1)
        Me.Controls.Add(Me.IFormSplitter1)
        Me.Controls.Add(Me.SmerniceTree1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "FrmSmernice"
        Me.Tag = "<LS:11#>"
        Me.Text = "Směrnice"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SmerniceTree1 As SmerniceTree
    Friend WithEvents SmerniceView1 As SmerniceView
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
End Class
