<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTranslatorSelector
    Inherits System.Windows.Forms.Form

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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ILabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.ILabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ILabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.ILabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.SuspendLayout()
        '
        'ILabel1
        '
        Appearance1.Image = Global.Ixleza.Controls.My.Resources.Resources.arrow_state_blue_left
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel1.Location = New System.Drawing.Point(0, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(20, 24)
        Me.ILabel1.TabIndex = 0
        '
        'ILabel2
        '
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance17
        Me.ILabel2.AutoSize = True
        Me.ILabel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel2.Location = New System.Drawing.Point(20, 0)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(15, 24)
        Me.ILabel2.TabIndex = 1
        Me.ILabel2.Text = "cs"
        '
        'ILabel3
        '
        Appearance18.Image = Global.Ixleza.Controls.My.Resources.Resources.arrow_state_blue_right
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.ILabel3.Appearance = Appearance18
        Me.ILabel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel3.Location = New System.Drawing.Point(35, 0)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(20, 24)
        Me.ILabel3.TabIndex = 2
        '
        'ILabel4
        '
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance19
        Me.ILabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel4.Location = New System.Drawing.Point(55, 0)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(55, 24)
        Me.ILabel4.TabIndex = 3
        Me.ILabel4.Text = "edit"
        '
        'frmTranslatorSelector
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(110, 24)
        Me.Controls.Add(Me.ILabel4)
        Me.Controls.Add(Me.ILabel3)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.ILabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmTranslatorSelector"
        Me.Opacity = 0.5R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmTranslatorSelector"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ILabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ILabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ILabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ILabel4 As Infragistics.Win.Misc.UltraLabel
End Class
