<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDod_SetOdeslaniSoupisu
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDod_SetOdeslaniSoupisu))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.btnDODZpusobOdeslani1 = New Ixleza.Controls.IStandardButton()
        Me.cboDOD_IDOdeslaniSoupis = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.chkDOD_OdeslaniSoupisu = New Ixleza.Controls.IStandardCheckBox()
        Me.dtDOD_OdeslaniSoupisu = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.chkPrintSoupis = New Ixleza.Controls.IStandardCheckBox()
        Me.Panel6.SuspendLayout()
        CType(Me.cboDOD_IDOdeslaniSoupis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDOD_OdeslaniSoupisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOD_OdeslaniSoupisu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintSoupis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.chkPrintSoupis)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 137)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(681, 44)
        Me.Panel6.TabIndex = 3
        '
        'UltraLabel7
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance2
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(681, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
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
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(521, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:39#>"
        Me.BtnOK.Text = "Uložit"
        '
        'btnDODZpusobOdeslani1
        '
        Appearance3.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.btnDODZpusobOdeslani1.Appearance = Appearance3
        Me.btnDODZpusobOdeslani1.ForeColor = System.Drawing.Color.Black
        Me.btnDODZpusobOdeslani1.Location = New System.Drawing.Point(577, 74)
        Me.btnDODZpusobOdeslani1.Name = "btnDODZpusobOdeslani1"
        Me.btnDODZpusobOdeslani1.ShowFocusRect = False
        Me.btnDODZpusobOdeslani1.ShowOutline = False
        Me.btnDODZpusobOdeslani1.Size = New System.Drawing.Size(80, 25)
        Me.btnDODZpusobOdeslani1.TabIndex = 476
        Me.btnDODZpusobOdeslani1.TabStop = False
        Me.btnDODZpusobOdeslani1.Text = "Nastavení"
        '
        'cboDOD_IDOdeslaniSoupis
        '
        Me.cboDOD_IDOdeslaniSoupis.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.TextVAlignAsString = "Middle"
        Me.cboDOD_IDOdeslaniSoupis.Appearance = Appearance1
        Me.cboDOD_IDOdeslaniSoupis.AutoSize = False
        Me.cboDOD_IDOdeslaniSoupis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboDOD_IDOdeslaniSoupis.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboDOD_IDOdeslaniSoupis.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDOD_IDOdeslaniSoupis.Location = New System.Drawing.Point(229, 47)
        Me.cboDOD_IDOdeslaniSoupis.Name = "cboDOD_IDOdeslaniSoupis"
        Me.cboDOD_IDOdeslaniSoupis.Size = New System.Drawing.Size(428, 21)
        Me.cboDOD_IDOdeslaniSoupis.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(123, 47)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(104, 21)
        Me.UltraLabel1.TabIndex = 474
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Způsob odeslání:"
        '
        'chkDOD_OdeslaniSoupisu
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.chkDOD_OdeslaniSoupisu.Appearance = Appearance5
        Me.chkDOD_OdeslaniSoupisu.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_OdeslaniSoupisu.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_OdeslaniSoupisu.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_OdeslaniSoupisu.Location = New System.Drawing.Point(30, 24)
        Me.chkDOD_OdeslaniSoupisu.Name = "chkDOD_OdeslaniSoupisu"
        Me.chkDOD_OdeslaniSoupisu.Size = New System.Drawing.Size(193, 18)
        Me.chkDOD_OdeslaniSoupisu.TabIndex = 0
        Me.chkDOD_OdeslaniSoupisu.Tag = ""
        Me.chkDOD_OdeslaniSoupisu.Text = "Odeslání soupisu dodavateli:"
        '
        'dtDOD_OdeslaniSoupisu
        '
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.TextVAlignAsString = "Middle"
        Me.dtDOD_OdeslaniSoupisu.Appearance = Appearance6
        Me.dtDOD_OdeslaniSoupisu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtDOD_OdeslaniSoupisu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaCalendarCombo
        Me.dtDOD_OdeslaniSoupisu.DateButtons.Add(DateButton1)
        Me.dtDOD_OdeslaniSoupisu.Format = "dd.MM.yyyy"
        Me.dtDOD_OdeslaniSoupisu.Location = New System.Drawing.Point(229, 22)
        Me.dtDOD_OdeslaniSoupisu.Name = "dtDOD_OdeslaniSoupisu"
        Me.dtDOD_OdeslaniSoupisu.NonAutoSizeHeight = 23
        Me.dtDOD_OdeslaniSoupisu.NullDateLabel = "(není)"
        Me.dtDOD_OdeslaniSoupisu.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_OdeslaniSoupisu.TabIndex = 1
        Me.dtDOD_OdeslaniSoupisu.Value = ""
        '
        'chkPrintSoupis
        '
        Me.chkPrintSoupis.Checked = True
        Me.chkPrintSoupis.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintSoupis.Location = New System.Drawing.Point(13, 10)
        Me.chkPrintSoupis.Name = "chkPrintSoupis"
        Me.chkPrintSoupis.Size = New System.Drawing.Size(100, 20)
        Me.chkPrintSoupis.TabIndex = 9
        Me.chkPrintSoupis.Text = "Tisk soupisu "
        '
        'frmDod_SetOdeslaniSoupisu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(681, 181)
        Me.Controls.Add(Me.btnDODZpusobOdeslani1)
        Me.Controls.Add(Me.cboDOD_IDOdeslaniSoupis)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.chkDOD_OdeslaniSoupisu)
        Me.Controls.Add(Me.dtDOD_OdeslaniSoupisu)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDod_SetOdeslaniSoupisu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Odeslání soupisu zboží dodavateli"
        Me.Panel6.ResumeLayout(False)
        CType(Me.cboDOD_IDOdeslaniSoupis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDOD_OdeslaniSoupisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOD_OdeslaniSoupisu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintSoupis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents btnDODZpusobOdeslani1 As Ixleza.Controls.IStandardButton
    Public WithEvents cboDOD_IDOdeslaniSoupis As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel1 As  Ixleza.Controls.ILabel
    Friend WithEvents chkDOD_OdeslaniSoupisu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtDOD_OdeslaniSoupisu As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents chkPrintSoupis As Ixleza.Controls.IStandardCheckBox
End Class
