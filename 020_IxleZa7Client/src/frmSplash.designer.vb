<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplash))
        Me.lblVerze = New Ixleza.Controls.ILabel()
        Me.LblProgress = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblVerze
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.TextHAlignAsString = "Right"
        Me.lblVerze.Appearance = Appearance1
        Me.lblVerze.AutoTranslate = True
        Me.lblVerze.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblVerze.Location = New System.Drawing.Point(10, 10)
        Me.lblVerze.Name = "lblVerze"
        Me.lblVerze.Size = New System.Drawing.Size(780, 15)
        Me.lblVerze.TabIndex = 6
        Me.lblVerze.Text = "Verze 6.0.0.0"
        '
        'LblProgress
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.LblProgress.Appearance = Appearance2
        Me.LblProgress.AutoTranslate = True
        Me.LblProgress.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblProgress.Location = New System.Drawing.Point(10, 427)
        Me.LblProgress.Name = "LblProgress"
        Me.LblProgress.Size = New System.Drawing.Size(780, 15)
        Me.LblProgress.TabIndex = 5
        Me.LblProgress.Text = "UltraLabel1"
        Me.LblProgress.Visible = False
        Me.LblProgress.WrapText = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = My.Resources.Resources.nx_splash_2013_2
        Me.Panel1.Controls.Add(Me.LblProgress)
        Me.Panel1.Controls.Add(Me.ProgressBar1)
        Me.Panel1.Controls.Add(Me.lblVerze)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(800, 452)
        Me.Panel1.TabIndex = 7
        '
        'ProgressBar1
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(30, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(80, Byte), Integer), CType(CType(10, Byte), Integer), CType(CType(10, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.Color.White
        Me.ProgressBar1.Appearance = Appearance3
        Me.ProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance4.BackColor = System.Drawing.Color.Gainsboro
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBottomBias
        Me.ProgressBar1.FillAppearance = Appearance4
        Me.ProgressBar1.Location = New System.Drawing.Point(254, 264)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(291, 2)
        Me.ProgressBar1.TabIndex = 7
        Me.ProgressBar1.Text = "[Formatted]"
        Me.ProgressBar1.TextVisible = False
        Me.ProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ProgressBar1.Value = 70
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(800, 452)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSplash"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IxleZa.7.Client"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblVerze As Ixleza.Controls.ILabel
    Friend WithEvents LblProgress As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar

End Class
