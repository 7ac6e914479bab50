<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IChartProgress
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UA1 = New Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UA1
        '
        Me.UA1.AnimationSpeed = 50
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BorderColor = System.Drawing.Color.DodgerBlue
        Me.UA1.Appearance = Appearance3
        Me.UA1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UA1.CausesValidation = True
        Me.UA1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UA1.Location = New System.Drawing.Point(0, 0)
        Appearance2.BackColor = System.Drawing.Color.DodgerBlue
        Me.UA1.MarqueeFillAppearance = Appearance2
        Me.UA1.MarqueeMarkerWidth = 60
        Me.UA1.Name = "UA1"
        Me.UA1.Size = New System.Drawing.Size(575, 5)
        Me.UA1.TabIndex = 14
        Me.UA1.TabStop = True
        Me.UA1.UseAppStyling = False
        Me.UA1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(575, 255)
        Me.Panel1.TabIndex = 15
        '
        'ILabel1
        '
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel1.Location = New System.Drawing.Point(0, 0)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(575, 255)
        Me.ILabel1.TabIndex = 0
        Me.ILabel1.Text = "Žádná date ke zobrazení."
        '
        'IChartProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.UA1)
        Me.Name = "IChartProgress"
        Me.Size = New System.Drawing.Size(575, 260)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UA1 As Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel

End Class
