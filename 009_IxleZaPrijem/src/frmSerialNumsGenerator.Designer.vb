<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSerialNumsGenerator
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Windows Form Designer generated code

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSerialNumsGenerator))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.LblNahled = New Ixleza.Controls.ILabel
        Me.nm_PocetMist = New Ixleza.Controls.INumericEditor
        Me.TxtPrefix = New Ixleza.Controls.ITextEditor
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.nmCisloOd = New Ixleza.Controls.INumericEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.nmCisloDo = New Ixleza.Controls.INumericEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.LblNahledPosledni = New Ixleza.Controls.ILabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.LblCaption = New Ixleza.Controls.ILabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.ChkVynechatExistujici = New Ixleza.Controls.IStandardCheckBox
        Me.frmSerialNumsGenerator_Fill_Panel = New System.Windows.Forms.Panel
        Me.GroupBox1.SuspendLayout()
        CType(Me.nm_PocetMist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCisloOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCisloDo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkVynechatExistujici, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frmSerialNumsGenerator_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblNahled)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 118)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(380, 52)
        Me.GroupBox1.TabIndex = 302
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<LS:567#>"
        Me.GroupBox1.Text = "Náhled prvního čísla"
        '
        'LblNahled
        '
        Appearance3.TextHAlignAsString = "Center"
        Me.LblNahled.Appearance = Appearance3
        Me.LblNahled.AutoTranslate = True
        Me.LblNahled.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblNahled.Location = New System.Drawing.Point(6, 16)
        Me.LblNahled.Name = "LblNahled"
        Me.LblNahled.Size = New System.Drawing.Size(356, 32)
        Me.LblNahled.TabIndex = 0
        Me.LblNahled.Text = "000"
        '
        'nm_PocetMist
        '
        Me.nm_PocetMist.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_PocetMist.FormatString = "0"
        Me.nm_PocetMist.Location = New System.Drawing.Point(118, 93)
        Me.nm_PocetMist.MaskInput = "nnn"
        Me.nm_PocetMist.MaxValue = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nm_PocetMist.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_PocetMist.Name = "nm_PocetMist"
        Me.nm_PocetMist.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_PocetMist.Size = New System.Drawing.Size(94, 19)
        Me.nm_PocetMist.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_PocetMist.TabIndex = 301
        Me.nm_PocetMist.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TxtPrefix
        '
        Me.TxtPrefix.AutoTranslate = True
        Me.TxtPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPrefix.Location = New System.Drawing.Point(15, 93)
        Me.TxtPrefix.Name = "TxtPrefix"
        Me.TxtPrefix.Size = New System.Drawing.Size(97, 19)
        Me.TxtPrefix.TabIndex = 299
        '
        'Label6
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.Label6.Appearance = Appearance4
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(115, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(97, 16)
        Me.Label6.TabIndex = 297
        Me.Label6.Tag = "<LS:564#>"
        Me.Label6.Text = "Počet míst čísla :"
        '
        'Label5
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.Label5.Appearance = Appearance1
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(12, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 296
        Me.Label5.Tag = "<LS:563#>"
        Me.Label5.Text = "Text před číslem :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(314, 292)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 295
        Me.BtnStorno.Tag = "<LS:571#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(220, 292)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 294
        Me.BtnOK.Tag = "<LS:570#>"
        Me.BtnOK.Text = "Vytvořit"
        '
        'nmCisloOd
        '
        Me.nmCisloOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCisloOd.FormatString = "0"
        Me.nmCisloOd.Location = New System.Drawing.Point(218, 94)
        Me.nmCisloOd.MaskInput = "nnnnnnn"
        Me.nmCisloOd.MaxValue = New Decimal(New Integer() {99999999, 0, 0, 0})
        Me.nmCisloOd.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nmCisloOd.Name = "nmCisloOd"
        Me.nmCisloOd.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCisloOd.Size = New System.Drawing.Size(91, 19)
        Me.nmCisloOd.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmCisloOd.TabIndex = 304
        '
        'Label1
        '
        Appearance7.TextHAlignAsString = "Left"
        Me.Label1.Appearance = Appearance7
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(215, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 16)
        Me.Label1.TabIndex = 303
        Me.Label1.Tag = "<LS:565#>"
        Me.Label1.Text = "Začít číslem :"
        '
        'nmCisloDo
        '
        Me.nmCisloDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCisloDo.FormatString = "0"
        Me.nmCisloDo.Location = New System.Drawing.Point(312, 94)
        Me.nmCisloDo.MaskInput = "nnnnnnn"
        Me.nmCisloDo.MaxValue = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nmCisloDo.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmCisloDo.Name = "nmCisloDo"
        Me.nmCisloDo.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCisloDo.Size = New System.Drawing.Size(81, 19)
        Me.nmCisloDo.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmCisloDo.TabIndex = 306
        Me.nmCisloDo.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label2
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.Label2.Appearance = Appearance6
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(309, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 305
        Me.Label2.Tag = "<LS:566#>"
        Me.Label2.Text = "Skončit číselm :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblNahledPosledni)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(380, 54)
        Me.GroupBox2.TabIndex = 307
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<LS:568#>"
        Me.GroupBox2.Text = "Náhled posledního čísla"
        '
        'LblNahledPosledni
        '
        Appearance5.TextHAlignAsString = "Center"
        Me.LblNahledPosledni.Appearance = Appearance5
        Me.LblNahledPosledni.AutoTranslate = True
        Me.LblNahledPosledni.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblNahledPosledni.Location = New System.Drawing.Point(9, 16)
        Me.LblNahledPosledni.Name = "LblNahledPosledni"
        Me.LblNahledPosledni.Size = New System.Drawing.Size(353, 32)
        Me.LblNahledPosledni.TabIndex = 0
        Me.LblNahledPosledni.Text = "000"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.LblCaption)
        Me.Panel2.Controls.Add(Me.PictureBox1)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(408, 69)
        Me.Panel2.TabIndex = 347
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(74, 28)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(315, 38)
        Me.UltraLabel1.TabIndex = 346
        Me.UltraLabel1.Tag = "<LS:562#>"
        Me.UltraLabel1.Text = "Nástroj pro vytvoření skupiny sériových čísel."
        '
        'LblCaption
        '
        Me.LblCaption.AutoTranslate = True
        Me.LblCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCaption.Location = New System.Drawing.Point(74, 0)
        Me.LblCaption.Name = "LblCaption"
        Me.LblCaption.Size = New System.Drawing.Size(334, 33)
        Me.LblCaption.TabIndex = 343
        Me.LblCaption.Tag = "<LS:561#>"
        Me.LblCaption.Text = "Generátor sériových čísel"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Resources.Tool_48
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(74, 67)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 344
        Me.PictureBox1.TabStop = False
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 67)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(408, 2)
        Me.UltraLabel4.TabIndex = 342
        '
        'ChkVynechatExistujici
        '
        Me.ChkVynechatExistujici.AutoTranslate = True
        Me.ChkVynechatExistujici.Location = New System.Drawing.Point(15, 236)
        Me.ChkVynechatExistujici.Name = "ChkVynechatExistujici"
        Me.ChkVynechatExistujici.Size = New System.Drawing.Size(368, 20)
        Me.ChkVynechatExistujici.TabIndex = 348
        Me.ChkVynechatExistujici.Tag = "<LS:569#>"
        Me.ChkVynechatExistujici.Text = "Vynechat již existující sériová čísla tohoto dodavatele"
        Me.ChkVynechatExistujici.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmSerialNumsGenerator_Fill_Panel
        '
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.ChkVynechatExistujici)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.Panel2)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.GroupBox2)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.nmCisloDo)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.Label2)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.nmCisloOd)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.Label1)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.nm_PocetMist)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.TxtPrefix)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.Label6)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.Label5)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.frmSerialNumsGenerator_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.frmSerialNumsGenerator_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frmSerialNumsGenerator_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frmSerialNumsGenerator_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.frmSerialNumsGenerator_Fill_Panel.Name = "frmSerialNumsGenerator_Fill_Panel"
        Me.frmSerialNumsGenerator_Fill_Panel.Size = New System.Drawing.Size(408, 326)
        Me.frmSerialNumsGenerator_Fill_Panel.TabIndex = 0
        '
        'frmSerialNumsGenerator
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(408, 326)
        Me.Controls.Add(Me.frmSerialNumsGenerator_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSerialNumsGenerator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:560#>"
        Me.Text = "Generátor sériových čísel"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.nm_PocetMist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCisloOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCisloDo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkVynechatExistujici, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frmSerialNumsGenerator_Fill_Panel.ResumeLayout(False)
        Me.frmSerialNumsGenerator_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LblNahled As Ixleza.Controls.ILabel
    Friend WithEvents nm_PocetMist As Ixleza.Controls.INumericEditor
    Friend WithEvents TxtPrefix As Ixleza.Controls.ITextEditor
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents nmCisloOd As Ixleza.Controls.INumericEditor
    Friend WithEvents nmCisloDo As Ixleza.Controls.INumericEditor
    Friend WithEvents LblNahledPosledni As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents LblCaption As Ixleza.Controls.ILabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ChkVynechatExistujici As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents frmSerialNumsGenerator_Fill_Panel As System.Windows.Forms.Panel

End Class
