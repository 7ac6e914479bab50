<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDod_SetVraceni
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.chkDOD_VraceniZbozi = New Ixleza.Controls.IStandardCheckBox
        Me.dtDOD_VraceniZbozi = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Panel6.SuspendLayout()
        CType(Me.chkDOD_VraceniZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOD_VraceniZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 102)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(344, 44)
        Me.Panel6.TabIndex = 2
        '
        'UltraLabel7
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel7.Appearance = Appearance4
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(344, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.TextRenderingMode = Infragistics.Win.TextRenderingMode.[Default]
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(262, 10)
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
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(184, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:39#>"
        Me.BtnOK.Text = "Uložit"
        '
        'chkDOD_VraceniZbozi
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.chkDOD_VraceniZbozi.Appearance = Appearance1
        Me.chkDOD_VraceniZbozi.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_VraceniZbozi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_VraceniZbozi.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_VraceniZbozi.Location = New System.Drawing.Point(8, 44)
        Me.chkDOD_VraceniZbozi.Name = "chkDOD_VraceniZbozi"
        Me.chkDOD_VraceniZbozi.Size = New System.Drawing.Size(193, 18)
        Me.chkDOD_VraceniZbozi.TabIndex = 0
        Me.chkDOD_VraceniZbozi.Tag = ""
        Me.chkDOD_VraceniZbozi.Text = "Vrácení zboží dodavatelem:"
        '
        'dtDOD_VraceniZbozi
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.dtDOD_VraceniZbozi.Appearance = Appearance5
        Me.dtDOD_VraceniZbozi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtDOD_VraceniZbozi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.dtDOD_VraceniZbozi.DateButtons.Add(DateButton1)
        Me.dtDOD_VraceniZbozi.Format = "dd.MM.yyyy"
        Me.dtDOD_VraceniZbozi.Location = New System.Drawing.Point(207, 42)
        Me.dtDOD_VraceniZbozi.Name = "dtDOD_VraceniZbozi"
        Me.dtDOD_VraceniZbozi.NonAutoSizeHeight = 23
        Me.dtDOD_VraceniZbozi.NullDateLabel = "(není)"
        Me.dtDOD_VraceniZbozi.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_VraceniZbozi.TabIndex = 1
        Me.dtDOD_VraceniZbozi.Value = ""
        '
        'frmDod_SetVraceni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(344, 146)
        Me.Controls.Add(Me.chkDOD_VraceniZbozi)
        Me.Controls.Add(Me.dtDOD_VraceniZbozi)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDod_SetVraceni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vrácení reklamovaného zboží dodavatelem"
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkDOD_VraceniZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOD_VraceniZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents chkDOD_VraceniZbozi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtDOD_VraceniZbozi As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
End Class
