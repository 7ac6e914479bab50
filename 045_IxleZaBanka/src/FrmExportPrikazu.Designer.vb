<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExportPrikazu
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExportPrikazu))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Cbo_Format = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.FrmExportPrikazu_Fill_Panel = New System.Windows.Forms.Panel
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.TxtUmisteni = New Ixleza.Controls.ITextEditor
        Me.IButton1 = New Ixleza.Controls.IStandardButton
        CType(Me.Cbo_Format, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmExportPrikazu_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.TxtUmisteni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Cbo_Format
        '
        Me.Cbo_Format.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Cbo_Format.Location = New System.Drawing.Point(124, 86)
        Me.Cbo_Format.Name = "Cbo_Format"
        Me.Cbo_Format.Size = New System.Drawing.Size(266, 21)
        Me.Cbo_Format.TabIndex = 261
        '
        'FrmExportPrikazu_Fill_Panel
        '
        Me.FrmExportPrikazu_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.FrmExportPrikazu_Fill_Panel.Controls.Add(Me.IButton1)
        Me.FrmExportPrikazu_Fill_Panel.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FrmExportPrikazu_Fill_Panel.Controls.Add(Me.Panel6)
        Me.FrmExportPrikazu_Fill_Panel.Controls.Add(Me.ICaptionEditForm1)
        Me.FrmExportPrikazu_Fill_Panel.Controls.Add(Me.Label2)
        Me.FrmExportPrikazu_Fill_Panel.Controls.Add(Me.Cbo_Format)
        Me.FrmExportPrikazu_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmExportPrikazu_Fill_Panel.Controls.Add(Me.TxtUmisteni)
        Me.FrmExportPrikazu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmExportPrikazu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmExportPrikazu_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmExportPrikazu_Fill_Panel.Name = "FrmExportPrikazu_Fill_Panel"
        Me.FrmExportPrikazu_Fill_Panel.Size = New System.Drawing.Size(542, 189)
        Me.FrmExportPrikazu_Fill_Panel.TabIndex = 0
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 42)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(542, 30)
        Me.IxlezaInfoPanel1.TabIndex = 435
        Me.IxlezaInfoPanel1.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnCancel)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 145)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(542, 44)
        Me.Panel6.TabIndex = 434
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(542, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(460, 9)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 34
        Me.BtnCancel.Tag = "<LS:14#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(382, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = "<LS:13#>"
        Me.BtnOK.Text = "Uložit"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Export příkazu k úhradě"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = CType(resources.GetObject("ICaptionEditForm1.Image"), System.Drawing.Bitmap)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(542, 42)
        Me.ICaptionEditForm1.TabIndex = 433
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance2
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(6, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 20)
        Me.Label2.TabIndex = 262
        Me.Label2.Tag = "<LS:113#>"
        Me.Label2.Text = "Formát exportu :"
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(6, 117)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Tag = "<LS:114#>"
        Me.Label1.Text = "Umístění souboru :"
        '
        'TxtUmisteni
        '
        Me.TxtUmisteni.AutoTranslate = True
        Me.TxtUmisteni.Location = New System.Drawing.Point(124, 113)
        Me.TxtUmisteni.Name = "TxtUmisteni"
        Me.TxtUmisteni.Size = New System.Drawing.Size(266, 21)
        Me.TxtUmisteni.TabIndex = 7
        Me.TxtUmisteni.Text = "C:\"
        '
        'IButton1
        '
        Me.IButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IButton1.AutoTranslate = True
        Me.IButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.IButton1.DialogResult = System.Windows.Forms.DialogResult.None
        Me.IButton1.Location = New System.Drawing.Point(405, 112)
        Me.IButton1.Name = "IButton1"
        Me.IButton1.ShowOutline = False
        Me.IButton1.Size = New System.Drawing.Size(115, 25)
        Me.IButton1.TabIndex = 35
        Me.IButton1.Tag = "<LS:14#>"
        Me.IButton1.Text = "Vybrat umístění"
        '
        'FrmExportPrikazu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(542, 189)
        Me.Controls.Add(Me.FrmExportPrikazu_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmExportPrikazu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:111#>"
        Me.Text = "Export příkazu k uhradě"
        CType(Me.Cbo_Format, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmExportPrikazu_Fill_Panel.ResumeLayout(False)
        Me.FrmExportPrikazu_Fill_Panel.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        CType(Me.TxtUmisteni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtUmisteni As Ixleza.Controls.ITextEditor
    Friend WithEvents Cbo_Format As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents IButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents FrmExportPrikazu_Fill_Panel As System.Windows.Forms.Panel
End Class
