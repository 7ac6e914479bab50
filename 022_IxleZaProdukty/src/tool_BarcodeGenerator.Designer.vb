Partial Class tool_BarCodeGenerator
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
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
    Friend WithEvents UltraTextEditor1 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents OptJenPrazdne As Ixleza.Controls.IStandardOption
    Friend WithEvents OptVsechny As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents tool_BarCodeGenerator_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _tool_BarCodeGenerator_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _tool_BarCodeGenerator_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _tool_BarCodeGenerator_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(tool_BarCodeGenerator))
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
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.LblCaption = New Ixleza.Controls.ILabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraTextEditor1 = New Ixleza.Controls.ITextEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.OptJenPrazdne = New Ixleza.Controls.IStandardOption()
        Me.OptVsechny = New Ixleza.Controls.IStandardOption()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.tool_BarCodeGenerator_Fill_Panel = New System.Windows.Forms.Panel()
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.GroupBox1.SuspendLayout()
        CType(Me.nm_PocetMist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCisloOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCisloDo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tool_BarCodeGenerator_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LblNahled)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 118)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(414, 52)
        Me.GroupBox1.TabIndex = 302
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<LS:618#>"
        Me.GroupBox1.Text = "Náhled prvního čísla"
        '
        'LblNahled
        '
        Appearance7.TextHAlignAsString = "Center"
        Me.LblNahled.Appearance = Appearance7
        Me.LblNahled.AutoTranslate = True
        Me.LblNahled.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblNahled.Location = New System.Drawing.Point(6, 16)
        Me.LblNahled.Name = "LblNahled"
        Me.LblNahled.Size = New System.Drawing.Size(402, 32)
        Me.LblNahled.TabIndex = 0
        Me.LblNahled.Text = "000"
        '
        'nm_PocetMist
        '
        Me.nm_PocetMist.AcceptNegative = False
        Me.nm_PocetMist.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_PocetMist.FormatString = "0"
        Me.nm_PocetMist.IsCurrencyEditor = False
        Me.nm_PocetMist.Location = New System.Drawing.Point(95, 93)
        Me.nm_PocetMist.MaskInput = "nnn"
        Me.nm_PocetMist.MaxValue = New Decimal(New Integer() {15, 0, 0, 0})
        Me.nm_PocetMist.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_PocetMist.Name = "nm_PocetMist"
        Me.nm_PocetMist.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_PocetMist.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_PocetMist.Size = New System.Drawing.Size(86, 19)
        Me.nm_PocetMist.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_PocetMist.TabIndex = 301
        Me.nm_PocetMist.Value = 1.0R
        '
        'TxtPrefix
        '
        Me.TxtPrefix.AutoTranslate = True
        Me.TxtPrefix.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtPrefix.Location = New System.Drawing.Point(15, 93)
        Me.TxtPrefix.Name = "TxtPrefix"
        Me.TxtPrefix.Size = New System.Drawing.Size(78, 19)
        Me.TxtPrefix.TabIndex = 299
        '
        'Label6
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.Label6.Appearance = Appearance8
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(92, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(89, 16)
        Me.Label6.TabIndex = 297
        Me.Label6.Tag = "<LS:614#>"
        Me.Label6.Text = "Počet míst :"
        '
        'Label5
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.Label5.Appearance = Appearance9
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(12, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 16)
        Me.Label5.TabIndex = 296
        Me.Label5.Tag = "<LS:613#>"
        Me.Label5.Text = "Před číslem :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(340, 289)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 295
        Me.BtnStorno.Tag = "<LS:623#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance10
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(246, 289)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 294
        Me.BtnOK.Tag = "<LS:622#>"
        Me.BtnOK.Text = "Vytvořit"
        '
        'nmCisloOd
        '
        Me.nmCisloOd.AcceptNegative = False
        Me.nmCisloOd.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nmCisloOd.FormatString = "0"
        Me.nmCisloOd.IsCurrencyEditor = False
        Me.nmCisloOd.Location = New System.Drawing.Point(182, 93)
        Me.nmCisloOd.MaskInput = "nnnnnnn"
        Me.nmCisloOd.MaxValue = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nmCisloOd.MinValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.nmCisloOd.Name = "nmCisloOd"
        Me.nmCisloOd.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nmCisloOd.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCisloOd.Size = New System.Drawing.Size(86, 19)
        Me.nmCisloOd.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmCisloOd.TabIndex = 304
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Left"
        Me.Label1.Appearance = Appearance1
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(179, 74)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(89, 16)
        Me.Label1.TabIndex = 303
        Me.Label1.Tag = "<LS:615#>"
        Me.Label1.Text = "První číslo :"
        '
        'nmCisloDo
        '
        Me.nmCisloDo.AcceptNegative = False
        Me.nmCisloDo.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nmCisloDo.FormatString = "0"
        Me.nmCisloDo.IsCurrencyEditor = False
        Me.nmCisloDo.Location = New System.Drawing.Point(269, 93)
        Me.nmCisloDo.MaskInput = "nnnnnnn"
        Me.nmCisloDo.MaxValue = New Decimal(New Integer() {10000000, 0, 0, 0})
        Me.nmCisloDo.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmCisloDo.Name = "nmCisloDo"
        Me.nmCisloDo.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nmCisloDo.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCisloDo.Size = New System.Drawing.Size(81, 19)
        Me.nmCisloDo.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmCisloDo.TabIndex = 306
        Me.nmCisloDo.Value = 9.0R
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.Label2.Appearance = Appearance2
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(266, 74)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 16)
        Me.Label2.TabIndex = 305
        Me.Label2.Tag = "<LS:616#>"
        Me.Label2.Text = "Poslední číslo :"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.LblNahledPosledni)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 176)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(414, 54)
        Me.GroupBox2.TabIndex = 307
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = "<LS:619#>"
        Me.GroupBox2.Text = "Náhled posledního čísla"
        '
        'LblNahledPosledni
        '
        Appearance3.TextHAlignAsString = "Center"
        Me.LblNahledPosledni.Appearance = Appearance3
        Me.LblNahledPosledni.AutoTranslate = True
        Me.LblNahledPosledni.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblNahledPosledni.Location = New System.Drawing.Point(9, 16)
        Me.LblNahledPosledni.Name = "LblNahledPosledni"
        Me.LblNahledPosledni.Size = New System.Drawing.Size(399, 32)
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
        Me.Panel2.Size = New System.Drawing.Size(434, 69)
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
        Me.UltraLabel1.Tag = "<LS:612#>"
        Me.UltraLabel1.Text = "Zde můžete vytvořit čárové kódy pro produktové karty."
        '
        'LblCaption
        '
        Me.LblCaption.AutoTranslate = True
        Me.LblCaption.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblCaption.Location = New System.Drawing.Point(74, 0)
        Me.LblCaption.Name = "LblCaption"
        Me.LblCaption.Size = New System.Drawing.Size(360, 33)
        Me.LblCaption.TabIndex = 343
        Me.LblCaption.Tag = "<LS:611#>"
        Me.LblCaption.Text = "Generátor čárových kódů"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.Image = Global.IxleZa.Produkty.My.Resources.Resources.Tool_48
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
        Me.UltraLabel4.Size = New System.Drawing.Size(434, 2)
        Me.UltraLabel4.TabIndex = 342
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.AutoTranslate = True
        Me.UltraTextEditor1.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.UltraTextEditor1.Location = New System.Drawing.Point(351, 93)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(78, 19)
        Me.UltraTextEditor1.TabIndex = 349
        '
        'Label4
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.Label4.Appearance = Appearance4
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(348, 74)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 16)
        Me.Label4.TabIndex = 348
        Me.Label4.Tag = "<LS:617#>"
        Me.Label4.Text = "Za číslem :"
        '
        'OptJenPrazdne
        '
        Me.OptJenPrazdne.AutoTranslate = True
        Me.OptJenPrazdne.Location = New System.Drawing.Point(15, 236)
        Me.OptJenPrazdne.Name = "OptJenPrazdne"
        Me.OptJenPrazdne.Size = New System.Drawing.Size(414, 24)
        Me.OptJenPrazdne.TabIndex = 350
        Me.OptJenPrazdne.TabStop = True
        Me.OptJenPrazdne.Tag = "<LS:620#>"
        Me.OptJenPrazdne.Text = "Vytvořit nový čárový kód jen u produktů bez čárového kódu"
        Me.OptJenPrazdne.UseVisualStyleBackColor = True
        '
        'OptVsechny
        '
        Me.OptVsechny.AutoTranslate = True
        Me.OptVsechny.Location = New System.Drawing.Point(15, 257)
        Me.OptVsechny.Name = "OptVsechny"
        Me.OptVsechny.Size = New System.Drawing.Size(414, 24)
        Me.OptVsechny.TabIndex = 351
        Me.OptVsechny.TabStop = True
        Me.OptVsechny.Tag = "<LS:621#>"
        Me.OptVsechny.Text = "Vytvořit nový čárový kód u všech produktů a přepsat původní čárový kód."
        Me.OptVsechny.UseVisualStyleBackColor = True
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'tool_BarCodeGenerator_Fill_Panel
        '
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.OptVsechny)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.OptJenPrazdne)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.UltraTextEditor1)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.Label4)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.Panel2)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.GroupBox2)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.nmCisloDo)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.Label2)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.nmCisloOd)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.Label1)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.nm_PocetMist)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.TxtPrefix)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.Label6)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.Label5)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.tool_BarCodeGenerator_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.tool_BarCodeGenerator_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.tool_BarCodeGenerator_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tool_BarCodeGenerator_Fill_Panel.Location = New System.Drawing.Point(4, 27)
        Me.tool_BarCodeGenerator_Fill_Panel.Name = "tool_BarCodeGenerator_Fill_Panel"
        Me.tool_BarCodeGenerator_Fill_Panel.Size = New System.Drawing.Size(434, 323)
        Me.tool_BarCodeGenerator_Fill_Panel.TabIndex = 0
        '
        '_tool_BarCodeGenerator_Toolbars_Dock_Area_Left
        '
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Left.Name = "_tool_BarCodeGenerator_Toolbars_Dock_Area_Left"
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 323)
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_tool_BarCodeGenerator_Toolbars_Dock_Area_Right
        '
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(438, 27)
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Right.Name = "_tool_BarCodeGenerator_Toolbars_Dock_Area_Right"
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 323)
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_tool_BarCodeGenerator_Toolbars_Dock_Area_Top
        '
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Top.Name = "_tool_BarCodeGenerator_Toolbars_Dock_Area_Top"
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(442, 27)
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom
        '
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 350)
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom.Name = "_tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom"
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(442, 4)
        Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'tool_BarCodeGenerator
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(442, 354)
        Me.Controls.Add(Me.tool_BarCodeGenerator_Fill_Panel)
        Me.Controls.Add(Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._tool_BarCodeGenerator_Toolbars_Dock_Area_Top)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "tool_BarCodeGenerator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:610#>"
        Me.Text = "Generátor čárových kódů"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.nm_PocetMist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCisloOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCisloDo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tool_BarCodeGenerator_Fill_Panel.ResumeLayout(False)
        Me.tool_BarCodeGenerator_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
