<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSkladKartyInventarizace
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSkladKartyInventarizace))
        Me.CtlSkladKartyInventarizace1 = New IxleZa.Statistiky.ctlSkladKartyInventarizace()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.SuspendLayout()
        '
        'CtlSkladKartyInventarizace1
        '
        Me.CtlSkladKartyInventarizace1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSkladKartyInventarizace1.Location = New System.Drawing.Point(0, 35)
        Me.CtlSkladKartyInventarizace1.Name = "CtlSkladKartyInventarizace1"
        Me.CtlSkladKartyInventarizace1.Size = New System.Drawing.Size(1067, 537)
        Me.CtlSkladKartyInventarizace1.TabIndex = 1
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBar1.Size = New System.Drawing.Size(1067, 35)
        Me.IFormMainBar1.TabIndex = 4
        Me.IFormMainBar1.Text = "Inventarizace skladových zásob"
        '
        'frmSkladKartyInventarizace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1067, 572)
        Me.Controls.Add(Me.CtlSkladKartyInventarizace1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmSkladKartyInventarizace"
        Me.Text = "Inventarizace skladových zásob"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlSkladKartyInventarizace1 As IxleZa.Statistiky.ctlSkladKartyInventarizace
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
