<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPosition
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
        Me.lblPozice = New Ixleza.Controls.ILabel
        Me.SuspendLayout()
        '
        'lblPozice
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblPozice.Appearance = Appearance1
        Me.lblPozice.AutoTranslate = False
        Me.lblPozice.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPozice.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPozice.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPozice.ForeColor = System.Drawing.Color.Black
        Me.lblPozice.Location = New System.Drawing.Point(0, 0)
        Me.lblPozice.Name = "lblPozice"
        Me.lblPozice.Size = New System.Drawing.Size(259, 68)
        Me.lblPozice.TabIndex = 359
        Me.lblPozice.Text = "0"
        '
        'ctlPosition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.lblPozice)
        Me.Name = "ctlPosition"
        Me.Size = New System.Drawing.Size(259, 68)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblPozice As Ixleza.Controls.ILabel

End Class
