<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEditacePostupu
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEditacePostupu))
        Appearance6 = New Infragistics.Win.Appearance
        Me.BtnCISReseni = New Ixleza.Controls.IStandardButton
        Me.CboPostup = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label19 = New Ixleza.Controls.ILabel
        Me.Label36 = New Ixleza.Controls.ILabel
        Me.nmDny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.OptVytvoreniBaliku = New Ixleza.Controls.IStandardOption
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.OptPosledniAkce = New Ixleza.Controls.IStandardOption
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.nm_Poradi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.FrmEditacePostupu_Fill_Panel = New System.Windows.Forms.Panel
        CType(Me.CboPostup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Poradi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmEditacePostupu_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCISReseni
        '
        Appearance1.Image = My.Resources.Resources.Ciselnik_16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnCISReseni.Appearance = Appearance1
        Me.BtnCISReseni.AutoTranslate = True
        Me.BtnCISReseni.Location = New System.Drawing.Point(458, 34)
        Me.BtnCISReseni.Name = "BtnCISReseni"
        Me.BtnCISReseni.ShowOutline = False
        Me.BtnCISReseni.Size = New System.Drawing.Size(22, 20)
        Me.BtnCISReseni.TabIndex = 321
        '
        'CboPostup
        '
        Me.CboPostup.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboPostup.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboPostup.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboPostup.Location = New System.Drawing.Point(172, 35)
        Me.CboPostup.Name = "CboPostup"
        Me.CboPostup.Size = New System.Drawing.Size(284, 19)
        Me.CboPostup.TabIndex = 320
        '
        'Label19
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label19.Appearance = Appearance2
        Me.Label19.AutoTranslate = True
        Me.Label19.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(8, 55)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(162, 20)
        Me.Label19.TabIndex = 318
        Me.Label19.Tag = "<LS:166#>"
        Me.Label19.Text = "Doba čekání do tohoto kroku :"
        '
        'Label36
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label36.Appearance = Appearance3
        Me.Label36.AutoTranslate = True
        Me.Label36.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(8, 35)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(162, 18)
        Me.Label36.TabIndex = 319
        Me.Label36.Tag = "<LS:165#>"
        Me.Label36.Text = "Název řešení :"
        '
        'nmDny
        '
        Me.nmDny.FormatString = "#0"
        Me.nmDny.Location = New System.Drawing.Point(172, 55)
        Me.nmDny.MaskInput = "nnnn"
        Me.nmDny.MinValue = 0
        Me.nmDny.Name = "nmDny"
        Me.nmDny.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmDny.Size = New System.Drawing.Size(82, 21)
        Me.nmDny.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmDny.TabIndex = 322
        Me.nmDny.Value = 1
        '
        'OptVytvoreniBaliku
        '
        Me.OptVytvoreniBaliku.AutoTranslate = True
        Me.OptVytvoreniBaliku.Location = New System.Drawing.Point(172, 101)
        Me.OptVytvoreniBaliku.Name = "OptVytvoreniBaliku"
        Me.OptVytvoreniBaliku.Size = New System.Drawing.Size(308, 20)
        Me.OptVytvoreniBaliku.TabIndex = 323
        Me.OptVytvoreniBaliku.Tag = "<LS:169#>"
        Me.OptVytvoreniBaliku.Text = "Ode dne vystavení balíku"
        '
        'Label1
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.Label1.Appearance = Appearance4
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(256, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(224, 18)
        Me.Label1.TabIndex = 324
        Me.Label1.Tag = "<LS:167#>"
        Me.Label1.Text = "dní."
        '
        'OptPosledniAkce
        '
        Me.OptPosledniAkce.AutoTranslate = True
        Me.OptPosledniAkce.Checked = True
        Me.OptPosledniAkce.Location = New System.Drawing.Point(172, 79)
        Me.OptPosledniAkce.Name = "OptPosledniAkce"
        Me.OptPosledniAkce.Size = New System.Drawing.Size(308, 20)
        Me.OptPosledniAkce.TabIndex = 325
        Me.OptPosledniAkce.TabStop = True
        Me.OptPosledniAkce.Tag = "<LS:168#>"
        Me.OptPosledniAkce.Text = "Od předchozí akce s balíkem"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(399, 145)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 331
        Me.BtnStorno.Tag = "<LS:171#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance5
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(307, 145)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 330
        Me.BtnOK.Tag = "<LS:170#>"
        Me.BtnOK.Text = "Uložit"
        '
        'nm_Poradi
        '
        Me.nm_Poradi.FormatString = "#0"
        Me.nm_Poradi.Location = New System.Drawing.Point(172, 13)
        Me.nm_Poradi.MaskInput = "nnnn"
        Me.nm_Poradi.MinValue = 1
        Me.nm_Poradi.Name = "nm_Poradi"
        Me.nm_Poradi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Poradi.Size = New System.Drawing.Size(84, 21)
        Me.nm_Poradi.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Poradi.TabIndex = 333
        Me.nm_Poradi.Value = 1
        '
        'Label2
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance6
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(8, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(162, 18)
        Me.Label2.TabIndex = 332
        Me.Label2.Tag = "<LS:164#>"
        Me.Label2.Text = "Pořadí tohoto kroku :"
        '
        'FrmEditacePostupu_Fill_Panel
        '
        Me.FrmEditacePostupu_Fill_Panel.Controls.Add(Me.nm_Poradi)
        Me.FrmEditacePostupu_Fill_Panel.Controls.Add(Me.Label2)
        Me.FrmEditacePostupu_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmEditacePostupu_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmEditacePostupu_Fill_Panel.Controls.Add(Me.OptPosledniAkce)
        Me.FrmEditacePostupu_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmEditacePostupu_Fill_Panel.Controls.Add(Me.OptVytvoreniBaliku)
        Me.FrmEditacePostupu_Fill_Panel.Controls.Add(Me.nmDny)
        Me.FrmEditacePostupu_Fill_Panel.Controls.Add(Me.BtnCISReseni)
        Me.FrmEditacePostupu_Fill_Panel.Controls.Add(Me.CboPostup)
        Me.FrmEditacePostupu_Fill_Panel.Controls.Add(Me.Label19)
        Me.FrmEditacePostupu_Fill_Panel.Controls.Add(Me.Label36)
        Me.FrmEditacePostupu_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmEditacePostupu_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmEditacePostupu_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmEditacePostupu_Fill_Panel.Name = "FrmEditacePostupu_Fill_Panel"
        Me.FrmEditacePostupu_Fill_Panel.Size = New System.Drawing.Size(493, 179)
        Me.FrmEditacePostupu_Fill_Panel.TabIndex = 0
        '
        'FrmEditacePostupu
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(493, 179)
        Me.Controls.Add(Me.FrmEditacePostupu_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmEditacePostupu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:163#>"
        Me.Text = "Nastavení řešení balíku pohledávek"
        CType(Me.CboPostup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Poradi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmEditacePostupu_Fill_Panel.ResumeLayout(False)
        Me.FrmEditacePostupu_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnCISReseni As Ixleza.Controls.IStandardButton
    Friend WithEvents CboPostup As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label19 As Ixleza.Controls.ILabel
    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Friend WithEvents nmDny As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Poradi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents OptVytvoreniBaliku As Ixleza.Controls.IStandardOption
    Friend WithEvents FrmEditacePostupu_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents OptPosledniAkce As Ixleza.Controls.IStandardOption
End Class
