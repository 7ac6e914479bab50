<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPages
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPages))
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.CtlPageEditor1 = New IxleZa.Eshop.ctlPageEditor()
        Me.SuspendLayout()
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 4, 1, 14, 13, 5, 505)
        Me.IFormMainBar1.DateTo = New Date(2016, 4, 1, 14, 13, 5, 505)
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(1052, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Day
        Me.IFormMainBar1.TabIndex = 2
        Me.IFormMainBar1.Text = "Editor stránek"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'CtlPageEditor1
        '
        Me.CtlPageEditor1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CtlPageEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPageEditor1.Location = New System.Drawing.Point(0, 35)
        Me.CtlPageEditor1.Name = "CtlPageEditor1"
        Me.CtlPageEditor1.Size = New System.Drawing.Size(1052, 510)
        Me.CtlPageEditor1.TabIndex = 1
        '
        'frmPages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1052, 545)
        Me.Controls.Add(Me.CtlPageEditor1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmPages"
        Me.Text = "Editor stránek"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlPageEditor1 As IxleZa.Eshop.ctlPageEditor
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
