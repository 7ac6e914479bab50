<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNavrhar
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNavrhar))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LblNahled = New Ixleza.Controls.ILabel()
        Me.nm_PocetMist = New Ixleza.Controls.INumericEditor()
        Me.TxtPrefix = New Ixleza.Controls.ITextEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.nmCisloOd = New Ixleza.Controls.INumericEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.nmCisloDo = New Ixleza.Controls.INumericEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.LblNahledPosledni = New Ixleza.Controls.ILabel()
        Me.TxtPopis = New Ixleza.Controls.ITextEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.LblCaption = New Ixleza.Controls.ILabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.FrmNavrhar_Fill_Panel = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nm_PocetMist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCisloOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCisloDo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmNavrhar_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblNahled)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 118)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(368, 52)
        Me.GroupBox1.TabIndex = 302
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<LS:697#>"
        Me.GroupBox1.Text = "Náhled prvního čísla"
        '
        'LblNahled
        '
        Appearance1.TextHAlignAsString = "Center"
        Me.LblNahled.Appearance = Appearance1
        Me.LblNahled.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblNahled.Location = New System.Drawing.Point(6, 16)
        Me.LblNahled.Name = "LblNahled"
        Me.LblNahled.Size = New System.Drawing.Size(356, 32)
        Me.LblNahled.TabIndex = 0
        Me.LblNahled.Tag = "<LS:702#>"
        Me.LblNahled.Text = "000"
        '
        'nm_PocetMist
        '
        Me.nm_PocetMist.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_PocetMist.FormatString = "0"
        Me.nm_PocetMist.Location = New System.Drawing.Point(118, 93)
        Me.nm_PocetMist.MaskInput = "nnn"
        Me.nm_PocetMist.MaxValue = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nm_PocetMist.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_PocetMist.Name = "nm_PocetMist"
        Me.nm_PocetMist.PromptChar = " "c
        Me.nm_PocetMist.Size = New System.Drawing.Size(86, 19)
        Me.nm_PocetMist.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_PocetMist.TabIndex = 301
        Me.nm_PocetMist.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'TxtPrefix
        '
        Me.TxtPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtPrefix.Location = New System.Drawing.Point(15, 93)
        Me.TxtPrefix.Name = "TxtPrefix"
        Me.TxtPrefix.Size = New System.Drawing.Size(97, 19)
        Me.TxtPrefix.TabIndex = 299
        '
        'Label6
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.Label6.Appearance = Appearance2
        Me.Label6.Location = New System.Drawing.Point(115, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 16)
        Me.Label6.TabIndex = 297
        Me.Label6.Tag = "<LS:694#>"
        Me.Label6.Text = "Počet míst :"
        '
        'Label5
        '
        Appearance3.TextHAlignAsString = "Left"
        Me.Label5.Appearance = Appearance3
        Me.Label5.Location = New System.Drawing.Point(12, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 16)
        Me.Label5.TabIndex = 296
        Me.Label5.Tag = "<LS:693#>"
        Me.Label5.Text = "Před číslem :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(305, 268)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 295
        Me.BtnStorno.Tag = "<LS:701#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance4
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(211, 268)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 294
        Me.BtnOK.Tag = "<LS:700#>"
        Me.BtnOK.Text = "Vytvořit"
        '
        'nmCisloOd
        '
        Me.nmCisloOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCisloOd.FormatString = "0"
        Me.nmCisloOd.Location = New System.Drawing.Point(210, 94)
        Me.nmCisloOd.MaskInput = "nnnnnnn"
        Me.nmCisloOd.MaxValue = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nmCisloOd.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nmCisloOd.Name = "nmCisloOd"
        Me.nmCisloOd.PromptChar = " "c
        Me.nmCisloOd.Size = New System.Drawing.Size(86, 19)
        Me.nmCisloOd.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmCisloOd.TabIndex = 304
        '
        'Label1
        '
        Appearance5.TextHAlignAsString = "Left"
        Me.Label1.Appearance = Appearance5
        Me.Label1.Location = New System.Drawing.Point(207, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 16)
        Me.Label1.TabIndex = 303
        Me.Label1.Tag = "<LS:695#>"
        Me.Label1.Text = "První číslo :"
        '
        'nmCisloDo
        '
        Me.nmCisloDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmCisloDo.FormatString = "0"
        Me.nmCisloDo.Location = New System.Drawing.Point(302, 94)
        Me.nmCisloDo.MaskInput = "nnnnnnn"
        Me.nmCisloDo.MaxValue = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nmCisloDo.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmCisloDo.Name = "nmCisloDo"
        Me.nmCisloDo.PromptChar = " "c
        Me.nmCisloDo.Size = New System.Drawing.Size(81, 19)
        Me.nmCisloDo.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmCisloDo.TabIndex = 306
        Me.nmCisloDo.Value = New Decimal(New Integer() {9, 0, 0, 0})
        '
        'Label2
        '
        Appearance6.TextHAlignAsString = "Left"
        Me.Label2.Appearance = Appearance6
        Me.Label2.Location = New System.Drawing.Point(299, 75)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 305
        Me.Label2.Tag = "<LS:696#>"
        Me.Label2.Text = "Poslední číslo :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblNahledPosledni)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(368, 54)
        Me.GroupBox2.TabIndex = 307
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<LS:698#>"
        Me.GroupBox2.Text = "Náhled posledního čísla"
        '
        'LblNahledPosledni
        '
        Appearance7.TextHAlignAsString = "Center"
        Me.LblNahledPosledni.Appearance = Appearance7
        Me.LblNahledPosledni.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblNahledPosledni.Location = New System.Drawing.Point(9, 16)
        Me.LblNahledPosledni.Name = "LblNahledPosledni"
        Me.LblNahledPosledni.Size = New System.Drawing.Size(353, 32)
        Me.LblNahledPosledni.TabIndex = 0
        Me.LblNahledPosledni.Tag = "<LS:703#>"
        Me.LblNahledPosledni.Text = "000"
        '
        'TxtPopis
        '
        Me.TxtPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtPopis.Location = New System.Drawing.Point(127, 236)
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(256, 19)
        Me.TxtPopis.TabIndex = 309
        '
        'Label3
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance8
        Me.Label3.Location = New System.Drawing.Point(15, 238)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 16)
        Me.Label3.TabIndex = 308
        Me.Label3.Tag = "<LS:699#>"
        Me.Label3.Text = "Popis (rezervace) :"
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
        Me.Panel2.Size = New System.Drawing.Size(399, 69)
        Me.Panel2.TabIndex = 347
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(74, 28)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(315, 38)
        Me.UltraLabel1.TabIndex = 346
        Me.UltraLabel1.Tag = "<LS:692#>"
        Me.UltraLabel1.Text = "Zde můžete vytvořit číselnou řadu pro nově vytvářené produktové karty."
        '
        'LblCaption
        '
        Me.LblCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCaption.Location = New System.Drawing.Point(74, 0)
        Me.LblCaption.Name = "LblCaption"
        Me.LblCaption.Size = New System.Drawing.Size(325, 33)
        Me.LblCaption.TabIndex = 343
        Me.LblCaption.Tag = "<LS:691#>"
        Me.LblCaption.Text = "Generátor skladových čísel"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = My.Resources.Tool_48
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(74, 67)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 344
        Me.PictureBox1.TabStop = False
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 67)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(399, 2)
        Me.UltraLabel4.TabIndex = 342
        '
        'FrmNavrhar_Fill_Panel
        '
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.Panel2)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.TxtPopis)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.Label3)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.GroupBox2)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.nmCisloDo)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.Label2)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.nmCisloOd)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.nm_PocetMist)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.TxtPrefix)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.Label6)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.Label5)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmNavrhar_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmNavrhar_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmNavrhar_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmNavrhar_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmNavrhar_Fill_Panel.Name = "FrmNavrhar_Fill_Panel"
        Me.FrmNavrhar_Fill_Panel.Size = New System.Drawing.Size(399, 327)
        Me.FrmNavrhar_Fill_Panel.TabIndex = 0
        '
        'FrmNavrhar
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(399, 327)
        Me.Controls.Add(Me.FrmNavrhar_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmNavrhar"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:690#>"
        Me.Text = "Návrhář skladových čísel"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.nm_PocetMist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCisloOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCisloDo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmNavrhar_Fill_Panel.ResumeLayout(False)
        Me.FrmNavrhar_Fill_Panel.PerformLayout()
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
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents LblCaption As Ixleza.Controls.ILabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents FrmNavrhar_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
End Class
