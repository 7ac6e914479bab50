<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOveritObjednavky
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pnProgress = New Infragistics.Win.Misc.UltraPanel()
        Me.txtResult = New Ixleza.Controls.ITextEditor()
        Me.lblDodavatel = New Ixleza.Controls.ILabel()
        Me.UA1 = New Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.pnProgress.ClientArea.SuspendLayout()
        Me.pnProgress.SuspendLayout()
        CType(Me.txtResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnProgress
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.pnProgress.Appearance = Appearance3
        Me.pnProgress.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnProgress.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        '
        'pnProgress.ClientArea
        '
        Me.pnProgress.ClientArea.Controls.Add(Me.txtResult)
        Me.pnProgress.ClientArea.Controls.Add(Me.lblDodavatel)
        Me.pnProgress.ClientArea.Controls.Add(Me.UA1)
        Me.pnProgress.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.pnProgress.Location = New System.Drawing.Point(45, 23)
        Me.pnProgress.Name = "pnProgress"
        Me.pnProgress.Size = New System.Drawing.Size(470, 252)
        Me.pnProgress.TabIndex = 447
        Me.pnProgress.Visible = False
        '
        'txtResult
        '
        Me.txtResult.AlwaysInEditMode = True
        Me.txtResult.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResult.Location = New System.Drawing.Point(0, 84)
        Me.txtResult.Multiline = True
        Me.txtResult.Name = "txtResult"
        Me.txtResult.ReadOnly = True
        Me.txtResult.Size = New System.Drawing.Size(468, 166)
        Me.txtResult.TabIndex = 456
        Me.txtResult.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblDodavatel
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.SizeInPoints = 10.0!
        Appearance5.Image = My.Resources.Resources.Info_16__2_
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblDodavatel.Appearance = Appearance5
        Me.lblDodavatel.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblDodavatel.Location = New System.Drawing.Point(0, 57)
        Me.lblDodavatel.Name = "lblDodavatel"
        Me.lblDodavatel.Padding = New System.Drawing.Size(10, 0)
        Me.lblDodavatel.Size = New System.Drawing.Size(468, 27)
        Me.lblDodavatel.TabIndex = 459
        Me.lblDodavatel.Text = "Auto Partner"
        '
        'UA1
        '
        Me.UA1.AnimationSpeed = 50
        Appearance1.BackColor = System.Drawing.Color.LightGray
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UA1.Appearance = Appearance1
        Me.UA1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UA1.CausesValidation = True
        Me.UA1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UA1.Location = New System.Drawing.Point(0, 41)
        Appearance2.BackColor = System.Drawing.Color.DodgerBlue
        Me.UA1.MarqueeFillAppearance = Appearance2
        Me.UA1.Name = "UA1"
        Me.UA1.Size = New System.Drawing.Size(468, 16)
        Me.UA1.TabIndex = 458
        Me.UA1.TabStop = True
        Me.UA1.UseAppStyling = False
        Me.UA1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UA1.ViewStyle = Infragistics.Win.UltraActivityIndicator.ActivityIndicatorViewStyle.GradientMarquee
        '
        'UltraLabel1
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.SizeInPoints = 14.0!
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Padding = New System.Drawing.Size(10, 0)
        Me.UltraLabel1.Size = New System.Drawing.Size(468, 41)
        Me.UltraLabel1.TabIndex = 457
        Me.UltraLabel1.Text = "Zápis objednávky k dodavateli"
        '
        'frmOveritObjednavky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 299)
        Me.Controls.Add(Me.pnProgress)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmOveritObjednavky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmOveritObjednavky"
        Me.pnProgress.ClientArea.ResumeLayout(False)
        Me.pnProgress.ClientArea.PerformLayout()
        Me.pnProgress.ResumeLayout(False)
        CType(Me.txtResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnProgress As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents txtResult As Ixleza.Controls.ITextEditor
    Friend WithEvents lblDodavatel As Ixleza.Controls.ILabel
    Friend WithEvents UA1 As Infragistics.Win.UltraActivityIndicator.UltraActivityIndicator
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
End Class
