<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDod_SetLikvidace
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.chkDOD_Likvidace = New Ixleza.Controls.IStandardCheckBox
        Me.dtDOD_Likvidace = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Panel6.SuspendLayout()
        CType(Me.chkDOD_Likvidace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDOD_Likvidace, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance1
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
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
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
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(184, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:39#>"
        Me.BtnOK.Text = "Uložit"
        '
        'chkDOD_Likvidace
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.chkDOD_Likvidace.Appearance = Appearance2
        Me.chkDOD_Likvidace.BackColor = System.Drawing.Color.Transparent
        Me.chkDOD_Likvidace.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkDOD_Likvidace.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDOD_Likvidace.Location = New System.Drawing.Point(15, 43)
        Me.chkDOD_Likvidace.Name = "chkDOD_Likvidace"
        Me.chkDOD_Likvidace.Size = New System.Drawing.Size(186, 18)
        Me.chkDOD_Likvidace.TabIndex = 0
        Me.chkDOD_Likvidace.Tag = ""
        Me.chkDOD_Likvidace.Text = "Likvidace/oprodej zboží"
        '
        'dtDOD_Likvidace
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.dtDOD_Likvidace.Appearance = Appearance3
        Me.dtDOD_Likvidace.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dtDOD_Likvidace.ButtonStyle = CType(21, Infragistics.Win.UIElementButtonStyle)
        Me.dtDOD_Likvidace.DateButtons.Add(DateButton1)
        Me.dtDOD_Likvidace.Format = "dd.MM.yyyy"
        Me.dtDOD_Likvidace.Location = New System.Drawing.Point(207, 42)
        Me.dtDOD_Likvidace.Name = "dtDOD_Likvidace"
        Me.dtDOD_Likvidace.NonAutoSizeHeight = 23
        Me.dtDOD_Likvidace.NullDateLabel = "(není)"
        Me.dtDOD_Likvidace.Size = New System.Drawing.Size(109, 21)
        Me.dtDOD_Likvidace.TabIndex = 1
        Me.dtDOD_Likvidace.Value = ""
        '
        'frmDod_SetLikvidace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(344, 146)
        Me.Controls.Add(Me.chkDOD_Likvidace)
        Me.Controls.Add(Me.dtDOD_Likvidace)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmDod_SetLikvidace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Likvidace/odprodej zboží"
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkDOD_Likvidace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDOD_Likvidace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents chkDOD_Likvidace As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtDOD_Likvidace As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
End Class
