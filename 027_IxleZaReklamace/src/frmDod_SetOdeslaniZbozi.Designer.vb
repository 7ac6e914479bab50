<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDod_SetOdeslaniZbozi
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
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDod_SetOdeslaniZbozi))
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.btnDODZpusobOdeslani2 = New Ixleza.Controls.IStandardButton()
        Me.cboDOD_IDOdeslaniZbozi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.chkDOD_OdeslaniZbozi = New Ixleza.Controls.IStandardCheckBox()
        Me.dtDOD_OdeslaniZbozi = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Panel6.SuspendLayout()
        CType(Me.cboDOD_IDOdeslaniZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDOD_OdeslaniZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOD_OdeslaniZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 120)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(681, 44)
        Me.Panel6.TabIndex = 4
        '
        'UltraLabel7
        '
        Appearance40.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance40.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance40
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(681, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Windows7Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(599, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:40#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Windows7Button
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(521, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:39#>"
        Me.BtnOK.Text = "Uložit"
        '
        'btnDODZpusobOdeslani2
        '
        Appearance67.Image = CType(resources.GetObject("Appearance67.Image"), Object)
        Me.btnDODZpusobOdeslani2.Appearance = Appearance67
        Me.btnDODZpusobOdeslani2.ForeColor = System.Drawing.Color.Black
        Me.btnDODZpusobOdeslani2.Location = New System.Drawing.Point(577, 74)
        Me.btnDODZpusobOdeslani2.Name = "btnDODZpusobOdeslani2"
        Me.btnDODZpusobOdeslani2.ShowFocusRect = False
        Me.btnDODZpusobOdeslani2.ShowOutline = False
        Me.btnDODZpusobOdeslani2.Size = New System.Drawing.Size(80, 25)
        Me.btnDODZpusobOdeslani2.TabIndex = 477
        Me.btnDODZpusobOdeslani2.TabStop = False
        Me.btnDODZpusobOdeslani2.Text = "Nastavení"
        '
        'cboDOD_IDOdeslaniZbozi
        '
        Me.cboDOD_IDOdeslaniZbozi.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.CoverersAlpha
        Appearance43.BorderColor = System.Drawing.Color.Silver
        Appearance43.TextVAlignAsString = "Middle"
        Me.cboDOD_IDOdeslaniZbozi.Appearance = Appearance43
        Me.cboDOD_IDOdeslaniZbozi.AutoSize = False
        Me.cboDOD_IDOdeslaniZbozi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDOD_IDOdeslaniZbozi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Windows7Button
        Me.cboDOD_IDOdeslaniZbozi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDOD_IDOdeslaniZbozi.Location = New System.Drawing.Point(229, 47)
        Me.cboDOD_IDOdeslaniZbozi.Name = "cboDOD_IDOdeslaniZbozi"
        Me.cboDOD_IDOdeslaniZbozi.Size = New System.Drawing.Size(428, 21)
        Me.cboDOD_IDOdeslaniZbozi.TabIndex = 3
        '
        'UltraLabel2
        '
        Appearance77.TextHAlignAsString = "Right"
        Appearance77.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance77
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(123, 47)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(104, 21)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Způsob odeslání:"
        '
        'chkDOD_OdeslaniZbozi
        '
        Appearance56.TextHAlignAsString = "Right"
        Me.chkDOD_OdeslaniZbozi.Appearance = Appearance56
        Me.chkDOD_OdeslaniZbozi.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_OdeslaniZbozi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_OdeslaniZbozi.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_OdeslaniZbozi.Location = New System.Drawing.Point(30, 24)
        Me.chkDOD_OdeslaniZbozi.Name = "chkDOD_OdeslaniZbozi"
        Me.chkDOD_OdeslaniZbozi.Size = New System.Drawing.Size(193, 18)
        Me.chkDOD_OdeslaniZbozi.TabIndex = 0
        Me.chkDOD_OdeslaniZbozi.Tag = ""
        Me.chkDOD_OdeslaniZbozi.Text = "Odeslání zboží dodavateli:"
        '
        'dtDOD_OdeslaniZbozi
        '
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Appearance47.TextVAlignAsString = "Middle"
        Me.dtDOD_OdeslaniZbozi.Appearance = Appearance47
        Me.dtDOD_OdeslaniZbozi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtDOD_OdeslaniZbozi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Windows7CalendarButton
        Me.dtDOD_OdeslaniZbozi.DateButtons.Add(DateButton1)
        Me.dtDOD_OdeslaniZbozi.Format = "dd.MM.yyyy"
        Me.dtDOD_OdeslaniZbozi.Location = New System.Drawing.Point(229, 22)
        Me.dtDOD_OdeslaniZbozi.Name = "dtDOD_OdeslaniZbozi"
        Me.dtDOD_OdeslaniZbozi.NonAutoSizeHeight = 23
        Me.dtDOD_OdeslaniZbozi.NullDateLabel = "(není)"
        Me.dtDOD_OdeslaniZbozi.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_OdeslaniZbozi.TabIndex = 1
        Me.dtDOD_OdeslaniZbozi.Value = ""
        '
        'frmDod_SetOdeslaniZbozi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(681, 164)
        Me.Controls.Add(Me.btnDODZpusobOdeslani2)
        Me.Controls.Add(Me.cboDOD_IDOdeslaniZbozi)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.chkDOD_OdeslaniZbozi)
        Me.Controls.Add(Me.dtDOD_OdeslaniZbozi)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDod_SetOdeslaniZbozi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Odeslání zboží dodavateli"
        Me.Panel6.ResumeLayout(False)
        CType(Me.cboDOD_IDOdeslaniZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDOD_OdeslaniZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOD_OdeslaniZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents btnDODZpusobOdeslani2 As Ixleza.Controls.IStandardButton
    Public WithEvents cboDOD_IDOdeslaniZbozi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents chkDOD_OdeslaniZbozi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtDOD_OdeslaniZbozi As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
End Class
