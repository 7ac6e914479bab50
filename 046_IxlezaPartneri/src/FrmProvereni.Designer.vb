<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmProvereni
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents CboProvereni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents FrmProvereni_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents lblZpusobPrihlaseni As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.CboProvereni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.FrmProvereni_Fill_Panel = New System.Windows.Forms.Panel()
        Me.lblZpusobPrihlaseni = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.btnOK = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        CType(Me.CboProvereni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmProvereni_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'CboProvereni
        '
        Me.CboProvereni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboProvereni.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.CboProvereni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboProvereni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboProvereni.Location = New System.Drawing.Point(132, 70)
        Me.CboProvereni.MaxDropDownItems = 15
        Me.CboProvereni.Name = "CboProvereni"
        Me.CboProvereni.Size = New System.Drawing.Size(274, 19)
        Me.CboProvereni.TabIndex = 264
        '
        'FrmProvereni_Fill_Panel
        '
        Me.FrmProvereni_Fill_Panel.Controls.Add(Me.ILabel1)
        Me.FrmProvereni_Fill_Panel.Controls.Add(Me.lblZpusobPrihlaseni)
        Me.FrmProvereni_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmProvereni_Fill_Panel.Controls.Add(Me.CboProvereni)
        Me.FrmProvereni_Fill_Panel.Controls.Add(Me.ICaptionEditForm1)
        Me.FrmProvereni_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmProvereni_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmProvereni_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmProvereni_Fill_Panel.Name = "FrmProvereni_Fill_Panel"
        Me.FrmProvereni_Fill_Panel.Size = New System.Drawing.Size(436, 212)
        Me.FrmProvereni_Fill_Panel.TabIndex = 0
        '
        'lblZpusobPrihlaseni
        '
        Appearance3.ForeColor = System.Drawing.SystemColors.WindowText
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblZpusobPrihlaseni.Appearance = Appearance3
        Me.lblZpusobPrihlaseni.AutoTranslate = True
        Me.lblZpusobPrihlaseni.Location = New System.Drawing.Point(7, 68)
        Me.lblZpusobPrihlaseni.Name = "lblZpusobPrihlaseni"
        Me.lblZpusobPrihlaseni.Size = New System.Drawing.Size(119, 21)
        Me.lblZpusobPrihlaseni.TabIndex = 364
        Me.lblZpusobPrihlaseni.Tag = "<LS:633#>"
        Me.lblZpusobPrihlaseni.Text = "Prověření:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 168)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(436, 44)
        Me.Panel1.TabIndex = 363
        '
        'UltraLabel1
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(436, 1)
        Me.UltraLabel1.TabIndex = 8
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(352, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Tag = "<LS:635#>"
        Me.BtnCancel.Text = "Storno"
        Me.BtnCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoTranslate = True
        Me.btnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.btnOK.Location = New System.Drawing.Point(270, 10)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(72, 25)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Tag = "<LS:634#>"
        Me.btnOK.Text = "OK"
        Me.btnOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Prověření (důvěryhodnost) uživatele"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Shield_Security_Blue
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(436, 42)
        Me.ICaptionEditForm1.TabIndex = 365
        '
        'ILabel1
        '
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(132, 95)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(274, 56)
        Me.ILabel1.TabIndex = 366
        Me.ILabel1.Text = "Nastavíte minimální úroveň prověření uživatele pro přístup k záznamům, které se vzt" & _
    "ahují k tomuto partnerovi."
        '
        'FrmProvereni
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(436, 212)
        Me.Controls.Add(Me.FrmProvereni_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmProvereni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Prověření uživatele"
        CType(Me.CboProvereni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmProvereni_Fill_Panel.ResumeLayout(False)
        Me.FrmProvereni_Fill_Panel.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
