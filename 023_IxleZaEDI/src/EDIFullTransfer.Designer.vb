<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EDIFullTransfer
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
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance2_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance1 = New Infragistics.Win.Appearance()
        Appearance2 = New Infragistics.Win.Appearance()
        Appearance3 = New Infragistics.Win.Appearance()
        Me.NButton2 = New Ixleza.Controls.NButton()
        Me.pnProgress = New System.Windows.Forms.Panel()
        Me.lblText = New Ixleza.Controls.ILabel()
        Me.pnOptions = New System.Windows.Forms.Panel()
        Me.btnClose = New Ixleza.Controls.NButton()
        Me.PG1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblInfo = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.pnProgress.SuspendLayout()
        Me.pnOptions.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NButton2
        '
        Appearance10.BackColor = System.Drawing.Color.LightGray
        Appearance10.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithGlassLeft50
        Appearance10.BorderColor = System.Drawing.Color.DarkGray
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.NButton2.Appearance = Appearance10
        Me.NButton2.AutoTranslate = True
        Me.NButton2.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.NButton2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Appearance7.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance7.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.NButton2.HotTrackAppearance = Appearance7
        Me.NButton2.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton2.Location = New System.Drawing.Point(237, 8)
        Me.NButton2.Name = "NButton2"
        Me.NButton2.Size = New System.Drawing.Size(101, 34)
        Me.NButton2.TabIndex = 7
        Me.NButton2.Text = "Zkusit znovu"
        Me.NButton2.UseAppStyling = False
        Me.NButton2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnProgress
        '
        Me.pnProgress.BackColor = System.Drawing.Color.White
        Me.pnProgress.Controls.Add(Me.lblText)
        Me.pnProgress.Controls.Add(Me.PG1)
        Me.pnProgress.Controls.Add(Me.Panel1)
        Me.pnProgress.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnProgress.Location = New System.Drawing.Point(0, 0)
        Me.pnProgress.Name = "pnProgress"
        Me.pnProgress.Padding = New System.Windows.Forms.Padding(20, 20, 20, 5)
        Me.pnProgress.Size = New System.Drawing.Size(471, 238)
        Me.pnProgress.TabIndex = 9
        '
        'lblText
        '
        Me.lblText.AutoTranslate = True
        Me.lblText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblText.Location = New System.Drawing.Point(20, 49)
        Me.lblText.Name = "lblText"
        Me.lblText.Padding = New System.Drawing.Size(0, 8)
        Me.lblText.Size = New System.Drawing.Size(431, 184)
        Me.lblText.TabIndex = 5
        Me.lblText.Text = "EDI FULL TRANSFER"
        '
        'pnOptions
        '
        Me.pnOptions.Controls.Add(Me.Panel2)
        Me.pnOptions.Controls.Add(Me.btnClose)
        Me.pnOptions.Controls.Add(Me.NButton2)
        Me.pnOptions.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnOptions.Location = New System.Drawing.Point(0, 238)
        Me.pnOptions.Name = "pnOptions"
        Me.pnOptions.Size = New System.Drawing.Size(471, 51)
        Me.pnOptions.TabIndex = 9
        '
        'btnClose
        '
        Appearance2_1.BackColor = System.Drawing.Color.LightGray
        Appearance2_1.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance2_1.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2_1.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithGlassLeft50
        Appearance2_1.BorderColor = System.Drawing.Color.DarkGray
        Appearance2_1.FontData.BoldAsString = "False"
        Appearance2_1.TextHAlignAsString = "Center"
        Appearance2_1.TextVAlignAsString = "Middle"
        Me.btnClose.Appearance = Appearance2_1
        Me.btnClose.AutoTranslate = True
        Me.btnClose.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnClose.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Appearance3_1.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance3_1.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance3_1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3_1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance3_1.ForeColor = System.Drawing.Color.White
        Me.btnClose.HotTrackAppearance = Appearance3_1
        Me.btnClose.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnClose.Location = New System.Drawing.Point(346, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(101, 34)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "Zavřít"
        Me.btnClose.UseAppStyling = False
        Me.btnClose.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnClose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PG1
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.DodgerBlue
        Me.PG1.Appearance = Appearance1
        Me.PG1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.PG1.Dock = System.Windows.Forms.DockStyle.Top
        Appearance2.BackColor = System.Drawing.Color.DodgerBlue
        Me.PG1.FillAppearance = Appearance2
        Me.PG1.Location = New System.Drawing.Point(20, 43)
        Me.PG1.Name = "PG1"
        Me.PG1.Size = New System.Drawing.Size(431, 6)
        Me.PG1.TabIndex = 2
        Me.PG1.Text = " "
        Me.PG1.UseAppStyling = False
        Me.PG1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.PG1.Value = 70
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblInfo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(20, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(431, 23)
        Me.Panel1.TabIndex = 4
        '
        'lblInfo
        '
        Appearance3.ForeColor = System.Drawing.Color.DodgerBlue
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblInfo.Appearance = Appearance3
        Me.lblInfo.AutoTranslate = True
        Me.lblInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(431, 23)
        Me.lblInfo.TabIndex = 4
        Me.lblInfo.Text = "EDI FULL TRANSFER"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(471, 1)
        Me.Panel2.TabIndex = 9
        '
        'EDIFullTransfer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(471, 289)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnProgress)
        Me.Controls.Add(Me.pnOptions)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "EDIFullTransfer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EDI - FULL TRANSFER"
        Me.pnProgress.ResumeLayout(False)
        Me.pnOptions.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NButton2 As Ixleza.Controls.NButton
    Friend WithEvents pnProgress As System.Windows.Forms.Panel
    Friend WithEvents PG1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblInfo As Ixleza.Controls.ILabel
    Friend WithEvents lblText As Ixleza.Controls.ILabel
    Friend WithEvents btnClose As Ixleza.Controls.NButton
    Friend WithEvents pnOptions As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
