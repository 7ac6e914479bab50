<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRoutePlan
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRoutePlan))
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.CtlRoutePlanCustomers1 = New Ixleza._7.Logistics.ctlRoutePlanCustomers()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.SuspendLayout()
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBar1.Size = New System.Drawing.Size(999, 35)
        Me.IFormMainBar1.TabIndex = 0
        Me.IFormMainBar1.Text = "Plánování tras"
        '
        'CtlRoutePlanCustomers1
        '
        Me.CtlRoutePlanCustomers1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlRoutePlanCustomers1.Location = New System.Drawing.Point(0, 35)
        Me.CtlRoutePlanCustomers1.Name = "CtlRoutePlanCustomers1"
        Me.CtlRoutePlanCustomers1.Size = New System.Drawing.Size(550, 429)
        Me.CtlRoutePlanCustomers1.TabIndex = 1
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.Location = New System.Drawing.Point(550, 35)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 0
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 429)
        Me.UltraSplitter1.TabIndex = 2
        '
        'frmRoutePlan
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(999, 464)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.CtlRoutePlanCustomers1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmRoutePlan"
        Me.Text = "Plánování tras"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents CtlRoutePlanCustomers1 As Ixleza._7.Logistics.ctlRoutePlanCustomers
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
End Class
