Partial Class FrmConnectFileEdit
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtTimeoutDB As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtPwdDB As Ixleza.Controls.ITextEditor
    Friend WithEvents txtLoginDB As Ixleza.Controls.ITextEditor
    Friend WithEvents txtSvrDB As Ixleza.Controls.ITextEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents TxtTimeoutFiles As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtPwdFiles As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtLoginFiles As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtSvrFiles As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents chkSameDataSource As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents txtDatabase As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents txtDatabaseFiles As Ixleza.Controls.ITextEditor
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents chkPooling As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents GroupPooling As Ixleza.Controls.IGroupBox
    Friend WithEvents nmMaxPoolSize As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmMinPoolSize As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance1 = New Infragistics.Win.Appearance()
        Appearance5 = New Infragistics.Win.Appearance()
        Appearance8 = New Infragistics.Win.Appearance()
        Appearance2 = New Infragistics.Win.Appearance()
        Appearance35 = New Infragistics.Win.Appearance()
        Appearance9 = New Infragistics.Win.Appearance()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.TxtNazev = New Ixleza.Controls.ITextEditor()
        Me.txtSvrDB = New Ixleza.Controls.ITextEditor()
        Me.txtLoginDB = New Ixleza.Controls.ITextEditor()
        Me.txtPwdDB = New Ixleza.Controls.ITextEditor()
        Me.TxtTimeoutDB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.TxtTimeoutFiles = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtPwdFiles = New Ixleza.Controls.ITextEditor()
        Me.txtLoginFiles = New Ixleza.Controls.ITextEditor()
        Me.txtSvrFiles = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.txtDatabase = New Ixleza.Controls.ITextEditor()
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.txtDatabaseFiles = New Ixleza.Controls.ITextEditor()
        Me.chkSameDataSource = New Ixleza.Controls.IStandardCheckBox()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.chkPooling = New Ixleza.Controls.IStandardCheckBox()
        Me.GroupPooling = New Ixleza.Controls.IGroupBox()
        Me.nmMinPoolSize = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.nmMaxPoolSize = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSvrDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoginDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPwdDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTimeoutDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtTimeoutFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPwdFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoginFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSvrFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtDatabase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.txtDatabaseFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSameDataSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPooling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupPooling, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPooling.SuspendLayout()
        CType(Me.nmMinPoolSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMaxPoolSize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(426, 479)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 13
        Me.BtnCancel.Tag = "<LS:17#>"
        Me.BtnCancel.Text = "Storno"
        '
        'Label8
        '
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance30.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance30
        Me.Label8.AutoTranslate = True
        Me.Label8.Location = New System.Drawing.Point(6, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(122, 20)
        Me.Label8.TabIndex = 27
        Me.Label8.Tag = "<LS:5#>"
        Me.Label8.Text = "Login :"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.Location = New System.Drawing.Point(348, 479)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 12
        Me.BtnOK.Tag = "<LS:16#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Label10
        '
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance28.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance28
        Me.Label10.AutoTranslate = True
        Me.Label10.Location = New System.Drawing.Point(6, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(122, 20)
        Me.Label10.TabIndex = 31
        Me.Label10.Tag = "<LS:7#>"
        Me.Label10.Text = "Timeout :"
        '
        'Label5
        '
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance31.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance31
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(6, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(122, 21)
        Me.Label5.TabIndex = 23
        Me.Label5.Tag = "<LS:4#>"
        Me.Label5.Text = "Server :"
        '
        'Label11
        '
        Appearance34.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance34.TextHAlignAsString = "Left"
        Me.Label11.Appearance = Appearance34
        Me.Label11.AutoTranslate = True
        Me.Label11.Location = New System.Drawing.Point(190, 113)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(122, 20)
        Me.Label11.TabIndex = 33
        Me.Label11.Tag = "<LS:8#>"
        Me.Label11.Text = "Sekund"
        '
        'Label9
        '
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance25.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance25
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(6, 88)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(122, 20)
        Me.Label9.TabIndex = 30
        Me.Label9.Tag = "<LS:6#>"
        Me.Label9.Text = "Heslo :"
        '
        'TxtNazev
        '
        Me.TxtNazev.AutoTranslate = True
        Me.TxtNazev.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtNazev.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxtNazev.Location = New System.Drawing.Point(136, 12)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(359, 21)
        Me.TxtNazev.TabIndex = 0
        Me.TxtNazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSvrDB
        '
        Me.txtSvrDB.AutoTranslate = True
        Me.txtSvrDB.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtSvrDB.Location = New System.Drawing.Point(130, 19)
        Me.txtSvrDB.Name = "txtSvrDB"
        Me.txtSvrDB.Size = New System.Drawing.Size(223, 21)
        Me.txtSvrDB.TabIndex = 1
        Me.txtSvrDB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtLoginDB
        '
        Me.txtLoginDB.AutoTranslate = True
        Me.txtLoginDB.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtLoginDB.Location = New System.Drawing.Point(130, 65)
        Me.txtLoginDB.Name = "txtLoginDB"
        Me.txtLoginDB.Size = New System.Drawing.Size(223, 21)
        Me.txtLoginDB.TabIndex = 3
        Me.txtLoginDB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtPwdDB
        '
        Me.txtPwdDB.AutoTranslate = True
        Me.txtPwdDB.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtPwdDB.Location = New System.Drawing.Point(130, 88)
        Me.txtPwdDB.Name = "txtPwdDB"
        Me.txtPwdDB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwdDB.Size = New System.Drawing.Size(223, 21)
        Me.txtPwdDB.TabIndex = 4
        Me.txtPwdDB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtTimeoutDB
        '
        Me.TxtTimeoutDB.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtTimeoutDB.Location = New System.Drawing.Point(130, 111)
        Me.TxtTimeoutDB.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.TxtTimeoutDB.MaskInput = "nnnn"
        Me.TxtTimeoutDB.MinValue = 0
        Me.TxtTimeoutDB.Name = "TxtTimeoutDB"
        Me.TxtTimeoutDB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTimeoutDB.Size = New System.Drawing.Size(54, 21)
        Me.TxtTimeoutDB.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.TxtTimeoutDB.TabIndex = 5
        Me.TxtTimeoutDB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TxtTimeoutDB.Value = 5
        '
        'Label1
        '
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 21)
        Me.Label1.TabIndex = 43
        Me.Label1.Tag = "<LS:2#>"
        Me.Label1.Text = "Název souboru :"
        '
        'TxtTimeoutFiles
        '
        Me.TxtTimeoutFiles.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtTimeoutFiles.Location = New System.Drawing.Point(130, 109)
        Me.TxtTimeoutFiles.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.TxtTimeoutFiles.MaskInput = "nnnn"
        Me.TxtTimeoutFiles.MinValue = 0
        Me.TxtTimeoutFiles.Name = "TxtTimeoutFiles"
        Me.TxtTimeoutFiles.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtTimeoutFiles.Size = New System.Drawing.Size(54, 21)
        Me.TxtTimeoutFiles.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.TxtTimeoutFiles.TabIndex = 11
        Me.TxtTimeoutFiles.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TxtTimeoutFiles.Value = 5
        '
        'txtPwdFiles
        '
        Me.txtPwdFiles.AutoTranslate = True
        Me.txtPwdFiles.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtPwdFiles.Location = New System.Drawing.Point(130, 86)
        Me.txtPwdFiles.Name = "txtPwdFiles"
        Me.txtPwdFiles.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwdFiles.Size = New System.Drawing.Size(223, 21)
        Me.txtPwdFiles.TabIndex = 10
        Me.txtPwdFiles.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtLoginFiles
        '
        Me.txtLoginFiles.AutoTranslate = True
        Me.txtLoginFiles.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtLoginFiles.Location = New System.Drawing.Point(130, 63)
        Me.txtLoginFiles.Name = "txtLoginFiles"
        Me.txtLoginFiles.Size = New System.Drawing.Size(223, 21)
        Me.txtLoginFiles.TabIndex = 9
        Me.txtLoginFiles.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSvrFiles
        '
        Me.txtSvrFiles.AutoTranslate = True
        Me.txtSvrFiles.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtSvrFiles.Location = New System.Drawing.Point(130, 17)
        Me.txtSvrFiles.Name = "txtSvrFiles"
        Me.txtSvrFiles.Size = New System.Drawing.Size(223, 21)
        Me.txtSvrFiles.TabIndex = 7
        Me.txtSvrFiles.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance6.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance6
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 63)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(122, 20)
        Me.UltraLabel1.TabIndex = 53
        Me.UltraLabel1.Tag = "<LS:12#>"
        Me.UltraLabel1.Text = "Login :"
        '
        'UltraLabel2
        '
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance4.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(6, 109)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(122, 20)
        Me.UltraLabel2.TabIndex = 55
        Me.UltraLabel2.Tag = "<LS:14#>"
        Me.UltraLabel2.Text = "Timeout :"
        '
        'UltraLabel3
        '
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance7.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(6, 17)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(122, 21)
        Me.UltraLabel3.TabIndex = 52
        Me.UltraLabel3.Tag = "<LS:11#>"
        Me.UltraLabel3.Text = "Server :"
        '
        'UltraLabel4
        '
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance1.TextHAlignAsString = "Left"
        Me.UltraLabel4.Appearance = Appearance1
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(190, 111)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(122, 20)
        Me.UltraLabel4.TabIndex = 56
        Me.UltraLabel4.Tag = "<LS:15#>"
        Me.UltraLabel4.Text = "Sekund"
        '
        'UltraLabel5
        '
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance5.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance5
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(6, 86)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(122, 20)
        Me.UltraLabel5.TabIndex = 54
        Me.UltraLabel5.Tag = "<LS:13#>"
        Me.UltraLabel5.Text = "Heslo :"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.AutoTranslate = True
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox1.Controls.Add(Me.txtDatabase)
        Me.UltraGroupBox1.Controls.Add(Me.Label5)
        Me.UltraGroupBox1.Controls.Add(Me.Label9)
        Me.UltraGroupBox1.Controls.Add(Me.Label11)
        Me.UltraGroupBox1.Controls.Add(Me.Label10)
        Me.UltraGroupBox1.Controls.Add(Me.Label8)
        Me.UltraGroupBox1.Controls.Add(Me.txtSvrDB)
        Me.UltraGroupBox1.Controls.Add(Me.txtLoginDB)
        Me.UltraGroupBox1.Controls.Add(Me.txtPwdDB)
        Me.UltraGroupBox1.Controls.Add(Me.TxtTimeoutDB)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(136, 39)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(359, 142)
        Me.UltraGroupBox1.TabIndex = 57
        Me.UltraGroupBox1.Tag = "<LS:3#>"
        Me.UltraGroupBox1.Text = "Připojení pro data"
        '
        'UltraLabel6
        '
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel6.Appearance = Appearance8
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(6, 42)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(122, 21)
        Me.UltraLabel6.TabIndex = 35
        Me.UltraLabel6.Tag = "<LS:60#>"
        Me.UltraLabel6.Text = "Databáze :"
        '
        'txtDatabase
        '
        Me.txtDatabase.AutoTranslate = True
        Me.txtDatabase.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtDatabase.Location = New System.Drawing.Point(130, 42)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(223, 21)
        Me.txtDatabase.TabIndex = 2
        Me.txtDatabase.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.AutoTranslate = True
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox2.Controls.Add(Me.txtDatabaseFiles)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox2.Controls.Add(Me.TxtTimeoutFiles)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox2.Controls.Add(Me.txtPwdFiles)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox2.Controls.Add(Me.txtLoginFiles)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Controls.Add(Me.txtSvrFiles)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(136, 214)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(359, 142)
        Me.UltraGroupBox2.TabIndex = 58
        Me.UltraGroupBox2.Tag = "<LS:10#>"
        Me.UltraGroupBox2.Text = "Připojení pro soubory"
        '
        'UltraLabel7
        '
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance2.TextHAlignAsString = "Right"
        Me.UltraLabel7.Appearance = Appearance2
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.Location = New System.Drawing.Point(6, 40)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(122, 21)
        Me.UltraLabel7.TabIndex = 58
        Me.UltraLabel7.Tag = "<LS:60#>"
        Me.UltraLabel7.Text = "Databáze :"
        '
        'txtDatabaseFiles
        '
        Me.txtDatabaseFiles.AutoTranslate = True
        Me.txtDatabaseFiles.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtDatabaseFiles.Location = New System.Drawing.Point(130, 40)
        Me.txtDatabaseFiles.Name = "txtDatabaseFiles"
        Me.txtDatabaseFiles.Size = New System.Drawing.Size(223, 21)
        Me.txtDatabaseFiles.TabIndex = 8
        Me.txtDatabaseFiles.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkSameDataSource
        '
        Me.chkSameDataSource.AutoTranslate = True
        Me.chkSameDataSource.Location = New System.Drawing.Point(137, 188)
        Me.chkSameDataSource.Name = "chkSameDataSource"
        Me.chkSameDataSource.Size = New System.Drawing.Size(358, 20)
        Me.chkSameDataSource.TabIndex = 6
        Me.chkSameDataSource.Tag = "<LS:9#>"
        Me.chkSameDataSource.Text = "Datové úložiště pro soubory je stejné jako úložiště pro data "
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = CType(0, Infragistics.Win.AppStyling.Runtime.ApplyAppStyling)
        '
        'chkPooling
        '
        Me.chkPooling.AutoTranslate = True
        Me.chkPooling.Location = New System.Drawing.Point(136, 362)
        Me.chkPooling.Name = "chkPooling"
        Me.chkPooling.Size = New System.Drawing.Size(358, 20)
        Me.chkPooling.TabIndex = 59
        Me.chkPooling.Tag = ""
        Me.chkPooling.Text = "Connection pooling"
        '
        'GroupPooling
        '
        Me.GroupPooling.AutoTranslate = True
        Me.GroupPooling.Controls.Add(Me.nmMaxPoolSize)
        Me.GroupPooling.Controls.Add(Me.ILabel2)
        Me.GroupPooling.Controls.Add(Me.nmMinPoolSize)
        Me.GroupPooling.Controls.Add(Me.ILabel5)
        Me.GroupPooling.Location = New System.Drawing.Point(136, 388)
        Me.GroupPooling.Name = "GroupPooling"
        Me.GroupPooling.Size = New System.Drawing.Size(359, 81)
        Me.GroupPooling.TabIndex = 59
        Me.GroupPooling.Tag = ""
        Me.GroupPooling.Text = "SQL Pooling"
        '
        'nmMinPoolSize
        '
        Me.nmMinPoolSize.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.nmMinPoolSize.Location = New System.Drawing.Point(130, 20)
        Me.nmMinPoolSize.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMinPoolSize.MaskInput = "nnnn"
        Me.nmMinPoolSize.MinValue = 0
        Me.nmMinPoolSize.Name = "nmMinPoolSize"
        Me.nmMinPoolSize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMinPoolSize.Size = New System.Drawing.Size(54, 21)
        Me.nmMinPoolSize.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmMinPoolSize.TabIndex = 11
        Me.nmMinPoolSize.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel5
        '
        Appearance35.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance35.TextHAlignAsString = "Right"
        Me.ILabel5.Appearance = Appearance35
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(6, 20)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(122, 20)
        Me.ILabel5.TabIndex = 55
        Me.ILabel5.Tag = ""
        Me.ILabel5.Text = "Min pool size :"
        '
        'nmMaxPoolSize
        '
        Me.nmMaxPoolSize.DisplayStyle = CType(6, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.nmMaxPoolSize.Location = New System.Drawing.Point(130, 46)
        Me.nmMaxPoolSize.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMaxPoolSize.MaskInput = "nnnn"
        Me.nmMaxPoolSize.MinValue = 0
        Me.nmMaxPoolSize.Name = "nmMaxPoolSize"
        Me.nmMaxPoolSize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMaxPoolSize.Size = New System.Drawing.Size(54, 21)
        Me.nmMaxPoolSize.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmMaxPoolSize.TabIndex = 57
        Me.nmMaxPoolSize.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.nmMaxPoolSize.Value = 100
        '
        'ILabel2
        '
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance9.TextHAlignAsString = "Right"
        Me.ILabel2.Appearance = Appearance9
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(6, 46)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(122, 20)
        Me.ILabel2.TabIndex = 58
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Max pool size :"
        '
        'FrmConnectFileEdit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(509, 516)
        Me.Controls.Add(Me.GroupPooling)
        Me.Controls.Add(Me.chkPooling)
        Me.Controls.Add(Me.chkSameDataSource)
        Me.Controls.Add(Me.UltraGroupBox2)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtNazev)
        Me.Controls.Add(Me.BtnCancel)
        Me.Controls.Add(Me.BtnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FrmConnectFileEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[True]))
        Me.Tag = ""
        Me.Text = "Přihlašovací skript"
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSvrDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoginDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPwdDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTimeoutDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtTimeoutFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPwdFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoginFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSvrFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtDatabase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.txtDatabaseFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSameDataSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPooling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupPooling, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupPooling.ResumeLayout(False)
        Me.GroupPooling.PerformLayout()
        CType(Me.nmMinPoolSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMaxPoolSize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
