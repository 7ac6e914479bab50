<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLocationMoves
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLocationMoves))
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.CtlLocationMoves1 = New IxleZa.Sklad.ctlLocationMoves()
        Me.SuspendLayout()
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 5, 18, 11, 30, 31, 836)
        Me.IFormMainBar1.DateTo = New Date(2016, 5, 18, 11, 30, 31, 836)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.StartsWith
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(1061, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.ThisYear
        Me.IFormMainBar1.TabIndex = 1
        Me.IFormMainBar1.Text = "Pohyby na pozici"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'CtlLocationMoves1
        '
        Me.CtlLocationMoves1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlLocationMoves1.Location = New System.Drawing.Point(0, 35)
        Me.CtlLocationMoves1.Name = "CtlLocationMoves1"
        Me.CtlLocationMoves1.Size = New System.Drawing.Size(1061, 314)
        Me.CtlLocationMoves1.TabIndex = 0
        '
        'frmLocationMoves
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1061, 349)
        Me.Controls.Add(Me.CtlLocationMoves1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmLocationMoves"
        Me.Text = "Pohyby na pozici"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CtlLocationMoves1 As ctlLocationMoves
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
