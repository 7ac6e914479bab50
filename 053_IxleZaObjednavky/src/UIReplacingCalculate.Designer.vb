<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UIReplacingCalculate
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lblNahrady = New Ixleza.Controls.ILabel
        Me.NButton1 = New Ixleza.Controls.NButton(Me.components)
        Me.chkSameQuality = New Ixleza.Controls.IStandardCheckBox
        CType(Me.chkSameQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraProgressBar1
        '
        Me.UltraProgressBar1.Location = New System.Drawing.Point(21, 51)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(313, 23)
        Me.UltraProgressBar1.TabIndex = 0
        Me.UltraProgressBar1.Text = "[Formatted]"
        '
        'lblNahrady
        '
        Me.lblNahrady.AutoTranslate = False
        Me.lblNahrady.Location = New System.Drawing.Point(21, 22)
        Me.lblNahrady.Name = "lblNahrady"
        Me.lblNahrady.Size = New System.Drawing.Size(313, 23)
        Me.lblNahrady.TabIndex = 1
        Me.lblNahrady.Text = "ILabel1"
        '
        'NButton1
        '
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance5.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.NButton1.Appearance = Appearance5
        Me.NButton1.AutoTranslate = True
        Me.NButton1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.NButton1.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Appearance1.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance1.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.NButton1.HotTrackAppearance = Appearance1
        Me.NButton1.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton1.Location = New System.Drawing.Point(251, 110)
        Me.NButton1.Name = "NButton1"
        Me.NButton1.Size = New System.Drawing.Size(83, 29)
        Me.NButton1.TabIndex = 7
        Me.NButton1.Text = "Storno"
        Me.NButton1.UseAppStyling = False
        Me.NButton1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkSameQuality
        '
        Me.chkSameQuality.AutoTranslate = True
        Me.chkSameQuality.Checked = True
        Me.chkSameQuality.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSameQuality.Location = New System.Drawing.Point(21, 80)
        Me.chkSameQuality.Name = "chkSameQuality"
        Me.chkSameQuality.Size = New System.Drawing.Size(313, 20)
        Me.chkSameQuality.TabIndex = 8
        Me.chkSameQuality.Text = "Jen náhrady ve shodné kvalitě"
        '
        'UIReplacingCalculate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(343, 151)
        Me.Controls.Add(Me.chkSameQuality)
        Me.Controls.Add(Me.NButton1)
        Me.Controls.Add(Me.lblNahrady)
        Me.Controls.Add(Me.UltraProgressBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "UIReplacingCalculate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Odečet zboží v náhradách"
        CType(Me.chkSameQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblNahrady As Ixleza.Controls.ILabel
    Friend WithEvents NButton1 As Ixleza.Controls.NButton
    Friend WithEvents chkSameQuality As Ixleza.Controls.IStandardCheckBox
End Class
