Partial Class Res_Vraceni
    Inherits Ixleza.Controls.IForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnCisOdeslani As Ixleza.Controls.IStandardButton
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents CboZpusobOdeslani As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents DT_Odeslani As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Res_Vraceni_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Res_Vraceni))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnCisOdeslani = New Ixleza.Controls.IStandardButton()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.CboZpusobOdeslani = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.DT_Odeslani = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Res_Vraceni_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        CType(Me.CboZpusobOdeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Odeslani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Res_Vraceni_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCisOdeslani
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.BtnCisOdeslani.Appearance = Appearance2
        Me.BtnCisOdeslani.ForeColor = System.Drawing.Color.Black
        Me.BtnCisOdeslani.Location = New System.Drawing.Point(389, 56)
        Me.BtnCisOdeslani.Name = "BtnCisOdeslani"
        Me.BtnCisOdeslani.ShowOutline = False
        Me.BtnCisOdeslani.Size = New System.Drawing.Size(21, 19)
        Me.BtnCisOdeslani.TabIndex = 326
        Me.BtnCisOdeslani.TabStop = False
        '
        'Label8
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance3
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(21, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(154, 20)
        Me.Label8.TabIndex = 315
        Me.Label8.Tag = "<LS:153#>"
        Me.Label8.Text = "Způsob odeslání zpět :"
        '
        'CboZpusobOdeslani
        '
        Me.CboZpusobOdeslani.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Standard
        Me.CboZpusobOdeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboZpusobOdeslani.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboZpusobOdeslani.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboZpusobOdeslani.Location = New System.Drawing.Point(177, 56)
        Me.CboZpusobOdeslani.Name = "CboZpusobOdeslani"
        Me.CboZpusobOdeslani.Size = New System.Drawing.Size(210, 19)
        Me.CboZpusobOdeslani.TabIndex = 316
        '
        'Label2
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance4
        Me.Label2.Location = New System.Drawing.Point(21, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(154, 20)
        Me.Label2.TabIndex = 117
        Me.Label2.Tag = "<LS:152#>"
        Me.Label2.Text = "Datum odeslání zpět :"
        '
        'DT_Odeslani
        '
        Me.DT_Odeslani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Odeslani.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Odeslani.DateButtons.Add(DateButton1)
        Me.DT_Odeslani.Location = New System.Drawing.Point(177, 32)
        Me.DT_Odeslani.Name = "DT_Odeslani"
        Me.DT_Odeslani.NonAutoSizeHeight = 23
        Me.DT_Odeslani.Size = New System.Drawing.Size(102, 21)
        Me.DT_Odeslani.TabIndex = 116
        Me.DT_Odeslani.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Odeslani.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(346, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 327
        Me.BtnStorno.Tag = "<LS:155#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(268, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 326
        Me.BtnOK.Tag = "<LS:154#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Res_Vraceni_Fill_Panel
        '
        Me.Res_Vraceni_Fill_Panel.Controls.Add(Me.Label2)
        Me.Res_Vraceni_Fill_Panel.Controls.Add(Me.DT_Odeslani)
        Me.Res_Vraceni_Fill_Panel.Controls.Add(Me.Label8)
        Me.Res_Vraceni_Fill_Panel.Controls.Add(Me.CboZpusobOdeslani)
        Me.Res_Vraceni_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Res_Vraceni_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Res_Vraceni_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Res_Vraceni_Fill_Panel.Name = "Res_Vraceni_Fill_Panel"
        Me.Res_Vraceni_Fill_Panel.Size = New System.Drawing.Size(428, 152)
        Me.Res_Vraceni_Fill_Panel.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 108)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(428, 44)
        Me.Panel6.TabIndex = 429
        '
        'UltraLabel7
        '
        Appearance13.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance13.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance13
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(428, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Res_Vraceni
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(428, 152)
        Me.Controls.Add(Me.BtnCisOdeslani)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Res_Vraceni_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Res_Vraceni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:150#>"
        Me.Text = "Vrácení zboží zpět"
        CType(Me.CboZpusobOdeslani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Odeslani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Res_Vraceni_Fill_Panel.ResumeLayout(False)
        Me.Res_Vraceni_Fill_Panel.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
