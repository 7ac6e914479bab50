<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCreateMinicross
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
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCreateMinicross))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.pnControl = New System.Windows.Forms.Panel
        Me.btnStart = New Ixleza.Controls.IStandardButton
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtResults = New Ixleza.Controls.ITextEditor
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UPGTotal = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lblTotatlStepsText = New Ixleza.Controls.ILabel
        Me.UPGCurrent = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lblCurrentStepText = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.pnControl.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.txtResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Me.btnStop.Appearance = Appearance12
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnStop.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnStop.Location = New System.Drawing.Point(662, 16)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(114, 50)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:252#>"
        Me.btnStop.Text = "Zastavit"
        '
        'pnControl
        '
        Me.pnControl.Controls.Add(Me.btnStart)
        Me.pnControl.Controls.Add(Me.UltraLabel1)
        Me.pnControl.Controls.Add(Me.btnStop)
        Me.pnControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnControl.Location = New System.Drawing.Point(0, 592)
        Me.pnControl.Name = "pnControl"
        Me.pnControl.Size = New System.Drawing.Size(799, 80)
        Me.pnControl.TabIndex = 351
        '
        'btnStart
        '
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = My.Resources.Resources.play_24
        Me.btnStart.Appearance = Appearance3
        Me.btnStart.AutoTranslate = True
        Me.btnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnStart.ImageSize = New System.Drawing.Size(32, 32)
        Me.btnStart.Location = New System.Drawing.Point(542, 16)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(114, 50)
        Me.btnStart.TabIndex = 380
        Me.btnStart.Tag = ""
        Me.btnStart.Text = "Start"
        '
        'UltraLabel1
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(799, 1)
        Me.UltraLabel1.TabIndex = 379
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtResults)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(799, 550)
        Me.Panel1.TabIndex = 352
        '
        'txtResults
        '
        Me.txtResults.AlwaysInEditMode = True
        Appearance6.BackColor = System.Drawing.Color.White
        Me.txtResults.Appearance = Appearance6
        Me.txtResults.AutoTranslate = True
        Me.txtResults.BackColor = System.Drawing.Color.White
        Me.txtResults.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.txtResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResults.Location = New System.Drawing.Point(0, 0)
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ReadOnly = True
        Me.txtResults.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtResults.Size = New System.Drawing.Size(799, 419)
        Me.txtResults.TabIndex = 349
        Me.txtResults.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.UPGTotal)
        Me.Panel2.Controls.Add(Me.lblTotatlStepsText)
        Me.Panel2.Controls.Add(Me.UPGCurrent)
        Me.Panel2.Controls.Add(Me.lblCurrentStepText)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 419)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(799, 131)
        Me.Panel2.TabIndex = 348
        '
        'UltraLabel2
        '
        Appearance7.BackColor = System.Drawing.Color.Silver
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraLabel2.Appearance = Appearance7
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(799, 1)
        Me.UltraLabel2.TabIndex = 380
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UPGTotal
        '
        Me.UPGTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.UPGTotal.Appearance = Appearance8
        Me.UPGTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance9.BackColor = System.Drawing.Color.Gold
        Appearance9.BackColor2 = System.Drawing.Color.Orange
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UPGTotal.FillAppearance = Appearance9
        Me.UPGTotal.Location = New System.Drawing.Point(21, 37)
        Me.UPGTotal.Name = "UPGTotal"
        Me.UPGTotal.Size = New System.Drawing.Size(755, 21)
        Me.UPGTotal.TabIndex = 347
        Me.UPGTotal.Text = "[Formatted]"
        Me.UPGTotal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGTotal.Value = 70
        '
        'lblTotatlStepsText
        '
        Me.lblTotatlStepsText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblTotatlStepsText.Appearance = Appearance10
        Me.lblTotatlStepsText.AutoTranslate = True
        Me.lblTotatlStepsText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTotatlStepsText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTotatlStepsText.ForeColor = System.Drawing.Color.Gray
        Me.lblTotatlStepsText.Location = New System.Drawing.Point(21, 11)
        Me.lblTotatlStepsText.Name = "lblTotatlStepsText"
        Me.lblTotatlStepsText.Size = New System.Drawing.Size(755, 23)
        Me.lblTotatlStepsText.TabIndex = 348
        Me.lblTotatlStepsText.Tag = ""
        Me.lblTotatlStepsText.Text = "Průběh..."
        '
        'UPGCurrent
        '
        Me.UPGCurrent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.UPGCurrent.Appearance = Appearance2
        Me.UPGCurrent.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1.BackColor = System.Drawing.Color.Gold
        Appearance1.BackColor2 = System.Drawing.Color.Orange
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UPGCurrent.FillAppearance = Appearance1
        Me.UPGCurrent.Location = New System.Drawing.Point(21, 93)
        Me.UPGCurrent.Name = "UPGCurrent"
        Me.UPGCurrent.Size = New System.Drawing.Size(755, 21)
        Me.UPGCurrent.TabIndex = 337
        Me.UPGCurrent.Text = "[Formatted]"
        Me.UPGCurrent.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGCurrent.Value = 70
        '
        'lblCurrentStepText
        '
        Me.lblCurrentStepText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblCurrentStepText.Appearance = Appearance5
        Me.lblCurrentStepText.AutoTranslate = True
        Me.lblCurrentStepText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCurrentStepText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCurrentStepText.ForeColor = System.Drawing.Color.Gray
        Me.lblCurrentStepText.Location = New System.Drawing.Point(21, 64)
        Me.lblCurrentStepText.Name = "lblCurrentStepText"
        Me.lblCurrentStepText.Size = New System.Drawing.Size(755, 23)
        Me.lblCurrentStepText.TabIndex = 344
        Me.lblCurrentStepText.Tag = ""
        Me.lblCurrentStepText.Text = "Průběh..."
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Vytvoření převodníku dodavatele"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.database1
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(799, 42)
        Me.ICaptionEditForm1.TabIndex = 353
        '
        'frmCreateMinicross
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(799, 672)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnControl)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmCreateMinicross"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vytvoření převodníku dodavatele"
        Me.pnControl.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txtResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents pnControl As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents btnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UPGTotal As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblTotatlStepsText As Ixleza.Controls.ILabel
    Friend WithEvents UPGCurrent As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblCurrentStepText As Ixleza.Controls.ILabel
    Friend WithEvents txtResults As Ixleza.Controls.ITextEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
