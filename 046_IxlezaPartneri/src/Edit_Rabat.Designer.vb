<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Edit_Rabat
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Rabat As Ixleza.Controls.INumericEditor
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.nm_Rabat = New Ixleza.Controls.INumericEditor()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.Edit_Rabat_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        CType(Me.nm_Rabat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Edit_Rabat_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(237, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 206
        Me.BtnStorno.Tag = "<LS:553#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(159, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 205
        Me.BtnOK.Tag = "<LS:552#>"
        Me.BtnOK.Text = "Uložit"
        '
        'nm_Rabat
        '
        Me.nm_Rabat.AcceptNegative = False
        Me.nm_Rabat.AutoRound = False
        Me.nm_Rabat.AutoTranslate = True
        Me.nm_Rabat.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Rabat.FormatString = "## ### ##0.00"
        Me.nm_Rabat.IsCurrencyEditor = False
        Me.nm_Rabat.Location = New System.Drawing.Point(185, 35)
        Me.nm_Rabat.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Rabat.Name = "nm_Rabat"
        Me.nm_Rabat.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Rabat.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Rabat.Size = New System.Drawing.Size(98, 19)
        Me.nm_Rabat.TabIndex = 208
        '
        'Label5
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance1
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(23, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 18)
        Me.Label5.TabIndex = 207
        Me.Label5.Tag = "<LS:551#>"
        Me.Label5.Text = "Dodatečná sleva (rabat) v % :"
        '
        'Edit_Rabat_Fill_Panel
        '
        Me.Edit_Rabat_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Edit_Rabat_Fill_Panel.Controls.Add(Me.nm_Rabat)
        Me.Edit_Rabat_Fill_Panel.Controls.Add(Me.Label5)
        Me.Edit_Rabat_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Edit_Rabat_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Edit_Rabat_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Edit_Rabat_Fill_Panel.Name = "Edit_Rabat_Fill_Panel"
        Me.Edit_Rabat_Fill_Panel.Size = New System.Drawing.Size(319, 135)
        Me.Edit_Rabat_Fill_Panel.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 91)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(319, 44)
        Me.Panel1.TabIndex = 359
        '
        'UltraLabel2
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(319, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Edit_Rabat
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(319, 135)
        Me.Controls.Add(Me.Edit_Rabat_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Edit_Rabat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dodatečná sleva (rabat)"
        CType(Me.nm_Rabat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Edit_Rabat_Fill_Panel.ResumeLayout(False)
        Me.Edit_Rabat_Fill_Panel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Edit_Rabat_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
End Class
