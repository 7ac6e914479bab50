Partial Class FS_Prejimka_CarKod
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

    'Poznámka: Následující procedura je vyžadována Návrhářem Windows Form
    'Lze ji upravit pomocí Návrháře Windows Form.  
    'Neupravujte ji v editoru kódu.
    Friend WithEvents nmMnozstvi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents BtnObchodni_Dodavatel As Ixleza.Controls.IStandardButton
    Friend WithEvents nmMnozstviDoklad As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents TxtCiziKod As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtSkladCislo As Ixleza.Controls.ITextEditor
    Friend WithEvents nmRozdil As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nmMnozstviAdd As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents SoundPlayerControl1 As Core.Multimedia.SoundPlayerControl
    Friend WithEvents tbInput As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtInputCiziKod As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Prijem_Prejimka1 As FS_Prijem_Prejimka
    Friend WithEvents BtnHledatBarCode As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnHledatCiziKod As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkTiskStitku As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents FS_Prejimka_CarKod_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents optAuto2 As Ixleza.Controls.IStandardOption
    Friend WithEvents optAuto1 As Ixleza.Controls.IStandardOption
    Friend WithEvents optRucni As Ixleza.Controls.IStandardOption
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    'UPOZORNĚNÍ: následující procedura je vyžadována Návrhářem Windows Form
    'Lze ji upravit pomocí Návrháře Windows Form
    'Neupravovat ji v editoru kódu
    Private components As System.ComponentModel.IContainer
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FS_Prejimka_CarKod))
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtCarKod = New Ixleza.Controls.ITextEditor()
        Me.BtnHledatBarCode = New Ixleza.Controls.IStandardButton()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtInputCiziKod = New Ixleza.Controls.ITextEditor()
        Me.BtnHledatCiziKod = New Ixleza.Controls.IStandardButton()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.nmMnozstvi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.BtnObchodni_Dodavatel = New Ixleza.Controls.IStandardButton()
        Me.nmMnozstviDoklad = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.TxtCiziKod = New Ixleza.Controls.ITextEditor()
        Me.TxtSkladCislo = New Ixleza.Controls.ITextEditor()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.nmRozdil = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.nmMnozstviAdd = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.SoundPlayerControl1 = New Core.Multimedia.SoundPlayerControl()
        Me.tbInput = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ChkTiskStitku = New Ixleza.Controls.IStandardCheckBox()
        Me.FS_Prejimka_CarKod_Fill_Panel = New System.Windows.Forms.Panel()
        Me.optAuto2 = New Ixleza.Controls.IStandardOption()
        Me.optAuto1 = New Ixleza.Controls.IStandardOption()
        Me.optRucni = New Ixleza.Controls.IStandardOption()
        Me.AxCaption1 = New Core.AXCaption()
        Me.Prijem_Prejimka1 = New IxleZa.Prijem.FS_Prijem_Prejimka()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.TxtCarKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.TxtInputCiziKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMnozstviDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSkladCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmRozdil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMnozstviAdd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbInput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbInput.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.ChkTiskStitku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FS_Prejimka_CarKod_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.TxtCarKod)
        Me.UltraTabPageControl5.Controls.Add(Me.BtnHledatBarCode)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(106, 1)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(641, 70)
        '
        'TxtCarKod
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 32.0!
        Me.TxtCarKod.Appearance = Appearance1
        Me.TxtCarKod.AutoSize = False
        Me.TxtCarKod.AutoTranslate = True
        Me.TxtCarKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtCarKod.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCarKod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtCarKod.Location = New System.Drawing.Point(0, 0)
        Me.TxtCarKod.Name = "TxtCarKod"
        Me.TxtCarKod.Size = New System.Drawing.Size(571, 70)
        Me.TxtCarKod.TabIndex = 383
        Me.TxtCarKod.Text = "000000"
        Me.TxtCarKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnHledatBarCode
        '
        Appearance7.Image = My.Resources.Resources.Find_32
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnHledatBarCode.Appearance = Appearance7
        Me.BtnHledatBarCode.AutoTranslate = True
        Me.BtnHledatBarCode.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnHledatBarCode.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnHledatBarCode.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnHledatBarCode.Location = New System.Drawing.Point(571, 0)
        Me.BtnHledatBarCode.Name = "BtnHledatBarCode"
        Me.BtnHledatBarCode.ShowFocusRect = False
        Me.BtnHledatBarCode.ShowOutline = False
        Me.BtnHledatBarCode.Size = New System.Drawing.Size(70, 70)
        Me.BtnHledatBarCode.TabIndex = 408
        Me.BtnHledatBarCode.TabStop = False
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.TxtInputCiziKod)
        Me.UltraTabPageControl8.Controls.Add(Me.BtnHledatCiziKod)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(641, 70)
        '
        'TxtInputCiziKod
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.SizeInPoints = 32.0!
        Me.TxtInputCiziKod.Appearance = Appearance8
        Me.TxtInputCiziKod.AutoSize = False
        Me.TxtInputCiziKod.AutoTranslate = True
        Me.TxtInputCiziKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtInputCiziKod.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtInputCiziKod.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtInputCiziKod.Location = New System.Drawing.Point(0, 0)
        Me.TxtInputCiziKod.Name = "TxtInputCiziKod"
        Me.TxtInputCiziKod.Size = New System.Drawing.Size(571, 70)
        Me.TxtInputCiziKod.TabIndex = 384
        Me.TxtInputCiziKod.Text = "000000"
        Me.TxtInputCiziKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnHledatCiziKod
        '
        Appearance2.Image = My.Resources.Resources.Find_32
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.BtnHledatCiziKod.Appearance = Appearance2
        Me.BtnHledatCiziKod.AutoTranslate = True
        Me.BtnHledatCiziKod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnHledatCiziKod.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnHledatCiziKod.ImageSize = New System.Drawing.Size(32, 32)
        Me.BtnHledatCiziKod.Location = New System.Drawing.Point(571, 0)
        Me.BtnHledatCiziKod.Name = "BtnHledatCiziKod"
        Me.BtnHledatCiziKod.ShowFocusRect = False
        Me.BtnHledatCiziKod.ShowOutline = False
        Me.BtnHledatCiziKod.Size = New System.Drawing.Size(70, 70)
        Me.BtnHledatCiziKod.TabIndex = 409
        Me.BtnHledatCiziKod.TabStop = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Prijem_Prejimka1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(793, 270)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(918, 732)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 25)
        Me.BtnStorno.TabIndex = 373
        Me.BtnStorno.Tag = "<LS:415#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'nmMnozstvi
        '
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.SizeInPoints = 32.0!
        Me.nmMnozstvi.Appearance = Appearance3
        Me.nmMnozstvi.AutoSize = False
        Me.nmMnozstvi.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nmMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmMnozstvi.FormatString = "#0"
        Me.nmMnozstvi.Location = New System.Drawing.Point(12, 428)
        Me.nmMnozstvi.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMnozstvi.MaskInput = "nnnnnnn"
        Me.nmMnozstvi.MinValue = 0
        Me.nmMnozstvi.Name = "nmMnozstvi"
        Me.nmMnozstvi.ReadOnly = True
        Me.nmMnozstvi.Size = New System.Drawing.Size(178, 70)
        Me.nmMnozstvi.TabIndex = 388
        Me.nmMnozstvi.TabStop = False
        Me.nmMnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnObchodni_Dodavatel
        '
        Me.BtnObchodni_Dodavatel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = My.Resources.Resources.Admin_tools
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnObchodni_Dodavatel.Appearance = Appearance4
        Me.BtnObchodni_Dodavatel.AutoTranslate = True
        Me.BtnObchodni_Dodavatel.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnObchodni_Dodavatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnObchodni_Dodavatel.Location = New System.Drawing.Point(678, 732)
        Me.BtnObchodni_Dodavatel.Name = "BtnObchodni_Dodavatel"
        Me.BtnObchodni_Dodavatel.ShowOutline = False
        Me.BtnObchodni_Dodavatel.Size = New System.Drawing.Size(144, 25)
        Me.BtnObchodni_Dodavatel.TabIndex = 392
        Me.BtnObchodni_Dodavatel.Tag = "<LS:413#>"
        Me.BtnObchodni_Dodavatel.Text = "Převodník dodavatele"
        '
        'nmMnozstviDoklad
        '
        Me.nmMnozstviDoklad.Anchor = System.Windows.Forms.AnchorStyles.Left
        Appearance5.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.FontData.SizeInPoints = 32.0!
        Me.nmMnozstviDoklad.Appearance = Appearance5
        Me.nmMnozstviDoklad.AutoSize = False
        Me.nmMnozstviDoklad.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nmMnozstviDoklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmMnozstviDoklad.FormatString = "#0"
        Me.nmMnozstviDoklad.Location = New System.Drawing.Point(12, 539)
        Me.nmMnozstviDoklad.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMnozstviDoklad.MaskInput = "nnnnnnn"
        Me.nmMnozstviDoklad.MinValue = 0
        Me.nmMnozstviDoklad.Name = "nmMnozstviDoklad"
        Me.nmMnozstviDoklad.ReadOnly = True
        Me.nmMnozstviDoklad.Size = New System.Drawing.Size(178, 72)
        Me.nmMnozstviDoklad.TabIndex = 394
        Me.nmMnozstviDoklad.TabStop = False
        Me.nmMnozstviDoklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Appearance6.TextHAlignAsString = "Left"
        Me.Label1.Appearance = Appearance6
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 505)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(197, 31)
        Me.Label1.TabIndex = 393
        Me.Label1.Tag = "<LS:410#>"
        Me.Label1.Text = "Množství v dokladu :"
        '
        'Label3
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.Label3.Appearance = Appearance12
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 394)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(180, 31)
        Me.Label3.TabIndex = 395
        Me.Label3.Tag = "<LS:409#>"
        Me.Label3.Text = "Množství převzato :"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(12, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(987, 28)
        Me.Label4.TabIndex = 397
        Me.Label4.Tag = "<LS:407#>"
        Me.Label4.Text = "Cizí kód :"
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(12, 283)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(987, 27)
        Me.Label5.TabIndex = 399
        Me.Label5.Tag = "<LS:408#>"
        Me.Label5.Text = "Skladové číslo :"
        '
        'TxtCiziKod
        '
        Me.TxtCiziKod.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.FontData.SizeInPoints = 32.0!
        Me.TxtCiziKod.Appearance = Appearance9
        Me.TxtCiziKod.AutoSize = False
        Me.TxtCiziKod.AutoTranslate = True
        Me.TxtCiziKod.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtCiziKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCiziKod.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtCiziKod.Location = New System.Drawing.Point(12, 213)
        Me.TxtCiziKod.Name = "TxtCiziKod"
        Me.TxtCiziKod.ReadOnly = True
        Me.TxtCiziKod.Size = New System.Drawing.Size(987, 67)
        Me.TxtCiziKod.TabIndex = 401
        Me.TxtCiziKod.TabStop = False
        Me.TxtCiziKod.Tag = ""
        Me.TxtCiziKod.Text = "00011100001"
        Me.TxtCiziKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtSkladCislo
        '
        Me.TxtSkladCislo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.FontData.SizeInPoints = 32.0!
        Me.TxtSkladCislo.Appearance = Appearance10
        Me.TxtSkladCislo.AutoSize = False
        Me.TxtSkladCislo.AutoTranslate = True
        Me.TxtSkladCislo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtSkladCislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtSkladCislo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtSkladCislo.Location = New System.Drawing.Point(12, 313)
        Me.TxtSkladCislo.Name = "TxtSkladCislo"
        Me.TxtSkladCislo.ReadOnly = True
        Me.TxtSkladCislo.Size = New System.Drawing.Size(987, 75)
        Me.TxtSkladCislo.TabIndex = 402
        Me.TxtSkladCislo.TabStop = False
        Me.TxtSkladCislo.Text = "00011122235355"
        Me.TxtSkladCislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Help
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(1012, 22)
        Me.InfoLabel1.TabIndex = 378
        Me.InfoLabel1.UnlockButton = False
        '
        'nmRozdil
        '
        Me.nmRozdil.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.FontData.SizeInPoints = 32.0!
        Me.nmRozdil.Appearance = Appearance11
        Me.nmRozdil.AutoSize = False
        Me.nmRozdil.BackColor = System.Drawing.Color.WhiteSmoke
        Me.nmRozdil.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmRozdil.FormatString = "#0"
        Me.nmRozdil.Location = New System.Drawing.Point(12, 647)
        Me.nmRozdil.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmRozdil.MaskInput = "nnnnnnn"
        Me.nmRozdil.MinValue = -2147483647
        Me.nmRozdil.Name = "nmRozdil"
        Me.nmRozdil.ReadOnly = True
        Me.nmRozdil.Size = New System.Drawing.Size(178, 71)
        Me.nmRozdil.TabIndex = 406
        Me.nmRozdil.TabStop = False
        Me.nmRozdil.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.TextHAlignAsString = "Left"
        Me.Label6.Appearance = Appearance13
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(12, 617)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(159, 27)
        Me.Label6.TabIndex = 405
        Me.Label6.Tag = "<LS:411#>"
        Me.Label6.Text = "Rozdíl :"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(828, 732)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(84, 25)
        Me.BtnOK.TabIndex = 407
        Me.BtnOK.Tag = "<LS:414#>"
        Me.BtnOK.Text = "Uložit a nová"
        '
        'nmMnozstviAdd
        '
        Me.nmMnozstviAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.FontData.BoldAsString = "False"
        Appearance14.FontData.SizeInPoints = 32.0!
        Me.nmMnozstviAdd.Appearance = Appearance14
        Me.nmMnozstviAdd.AutoSize = False
        Me.nmMnozstviAdd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmMnozstviAdd.FormatString = "#0"
        Me.nmMnozstviAdd.Location = New System.Drawing.Point(856, 107)
        Me.nmMnozstviAdd.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMnozstviAdd.MaskInput = "nnnnnnn"
        Me.nmMnozstviAdd.MinValue = 0
        Me.nmMnozstviAdd.Name = "nmMnozstviAdd"
        Me.nmMnozstviAdd.Size = New System.Drawing.Size(141, 72)
        Me.nmMnozstviAdd.TabIndex = 409
        Me.nmMnozstviAdd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.Label7.Appearance = Appearance15
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(776, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(65, 18)
        Me.Label7.TabIndex = 408
        Me.Label7.Tag = "<LS:406#>"
        Me.Label7.Text = "Množství :"
        '
        'SoundPlayerControl1
        '
        Me.SoundPlayerControl1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SoundPlayerControl1.BackColor = System.Drawing.SystemColors.Control
        Me.SoundPlayerControl1.Location = New System.Drawing.Point(12, 732)
        Me.SoundPlayerControl1.Name = "SoundPlayerControl1"
        Me.SoundPlayerControl1.Size = New System.Drawing.Size(159, 24)
        Me.SoundPlayerControl1.SoundEvent = CType(-1, Core.Multimedia.Enums.SoundEvents)
        Me.SoundPlayerControl1.TabIndex = 411
        Me.SoundPlayerControl1.ViewSettingButton = True
        '
        'tbInput
        '
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.FontData.BoldAsString = "True"
        Me.tbInput.ActiveTabAppearance = Appearance16
        Me.tbInput.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.tbInput.Appearance = Appearance17
        Me.tbInput.AutoTranslate = True
        Me.tbInput.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbInput.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.tbInput.Controls.Add(Me.UltraTabPageControl5)
        Me.tbInput.Controls.Add(Me.UltraTabPageControl8)
        Me.tbInput.Location = New System.Drawing.Point(12, 107)
        Me.tbInput.MinTabWidth = 30
        Me.tbInput.Name = "tbInput"
        Me.tbInput.ScrollButtons = Infragistics.Win.UltraWinTabs.TabScrollButtons.None
        Me.tbInput.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbInput.ShowPartialTabs = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbInput.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbInput.Size = New System.Drawing.Size(748, 72)
        Me.tbInput.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.IE8Scroll
        Me.tbInput.TabIndex = 412
        Me.tbInput.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowFixed
        Me.tbInput.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        UltraTab1.Key = "TBC"
        UltraTab1.TabPage = Me.UltraTabPageControl5
        UltraTab1.Tag = "<LS:442#>"
        UltraTab1.Text = "Čárový kód :"
        UltraTab2.Key = "TKD"
        UltraTab2.TabPage = Me.UltraTabPageControl8
        UltraTab2.Tag = "<LS:443#>"
        UltraTab2.Text = "Kód dodavatele :"
        Me.tbInput.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbInput.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.HorizontalLeftAlign
        Me.tbInput.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbInput.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(641, 70)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(388, 234)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(205, 428)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Size = New System.Drawing.Size(795, 291)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.IE8Scroll
        Me.UltraTabControl1.TabIndex = 413
        UltraTab3.Key = "TBC"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Tag = "<LS:441#>"
        UltraTab3.Text = "Přejímací protokol"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(793, 270)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(706, 63)
        '
        'UltraTabSharedControlsPage5
        '
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(388, 234)
        '
        'ChkTiskStitku
        '
        Me.ChkTiskStitku.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkTiskStitku.AutoTranslate = True
        Me.ChkTiskStitku.Location = New System.Drawing.Point(206, 735)
        Me.ChkTiskStitku.Name = "ChkTiskStitku"
        Me.ChkTiskStitku.Size = New System.Drawing.Size(191, 24)
        Me.ChkTiskStitku.TabIndex = 414
        Me.ChkTiskStitku.Tag = "<LS:412#>"
        Me.ChkTiskStitku.Text = "Tisknout štítek na zboží"
        '
        'FS_Prejimka_CarKod_Fill_Panel
        '
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.optAuto2)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.optAuto1)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.optRucni)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.AxCaption1)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.ChkTiskStitku)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.Label5)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.tbInput)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.SoundPlayerControl1)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.nmMnozstviAdd)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.Label7)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.nmRozdil)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.Label6)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.TxtSkladCislo)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.TxtCiziKod)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.Label4)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.Label3)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.nmMnozstviDoklad)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.Label1)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.BtnObchodni_Dodavatel)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.nmMnozstvi)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FS_Prejimka_CarKod_Fill_Panel.Controls.Add(Me.InfoLabel1)
        Me.FS_Prejimka_CarKod_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FS_Prejimka_CarKod_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FS_Prejimka_CarKod_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FS_Prejimka_CarKod_Fill_Panel.Name = "FS_Prejimka_CarKod_Fill_Panel"
        Me.FS_Prejimka_CarKod_Fill_Panel.Size = New System.Drawing.Size(1012, 768)
        Me.FS_Prejimka_CarKod_Fill_Panel.TabIndex = 0
        '
        'optAuto2
        '
        Me.optAuto2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.optAuto2.AutoSize = True
        Me.optAuto2.AutoTranslate = True
        Me.optAuto2.Location = New System.Drawing.Point(776, 160)
        Me.optAuto2.Name = "optAuto2"
        Me.optAuto2.Size = New System.Drawing.Size(68, 17)
        Me.optAuto2.TabIndex = 418
        Me.optAuto2.Text = "Auto + 2"
        Me.optAuto2.UseVisualStyleBackColor = True
        '
        'optAuto1
        '
        Me.optAuto1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.optAuto1.AutoSize = True
        Me.optAuto1.AutoTranslate = True
        Me.optAuto1.Location = New System.Drawing.Point(776, 144)
        Me.optAuto1.Name = "optAuto1"
        Me.optAuto1.Size = New System.Drawing.Size(68, 17)
        Me.optAuto1.TabIndex = 417
        Me.optAuto1.Text = "Auto + 1"
        Me.optAuto1.UseVisualStyleBackColor = True
        '
        'optRucni
        '
        Me.optRucni.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.optRucni.AutoSize = True
        Me.optRucni.AutoTranslate = True
        Me.optRucni.Checked = True
        Me.optRucni.Location = New System.Drawing.Point(776, 128)
        Me.optRucni.Name = "optRucni"
        Me.optRucni.Size = New System.Drawing.Size(51, 17)
        Me.optRucni.TabIndex = 416
        Me.optRucni.TabStop = True
        Me.optRucni.Text = "Ruční"
        Me.optRucni.UseVisualStyleBackColor = True
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Přejímka zboží pomocí čtečky čárového kódu"
        Me.AxCaption1.Description = "Tento nástroj slouží k provádění přejímky položek přijatého dokladu pomocí čtečky" &
    " čárového kódu."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Document_Settings_Security_Check1
        Me.AxCaption1.Location = New System.Drawing.Point(0, 22)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(1012, 60)
        Me.AxCaption1.TabIndex = 415
        '
        'Prijem_Prejimka1
        '
        Me.Prijem_Prejimka1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Prijem_Prejimka1.Location = New System.Drawing.Point(0, 0)
        Me.Prijem_Prejimka1.Name = "Prijem_Prejimka1"
        Me.Prijem_Prejimka1.Size = New System.Drawing.Size(793, 270)
        Me.Prijem_Prejimka1.TabIndex = 1
        '
        'FS_Prejimka_CarKod
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 14)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1012, 768)
        Me.Controls.Add(Me.FS_Prejimka_CarKod_Fill_Panel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(925, 795)
        Me.Name = "FS_Prejimka_CarKod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:405#>"
        Me.Text = "Přejímka zboží pomocí čtečky čárového kódu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.TxtCarKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.TxtInputCiziKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMnozstviDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSkladCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmRozdil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMnozstviAdd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbInput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbInput.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.ChkTiskStitku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FS_Prejimka_CarKod_Fill_Panel.ResumeLayout(False)
        Me.FS_Prejimka_CarKod_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtCarKod As Ixleza.Controls.ITextEditor
End Class
