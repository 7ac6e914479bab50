<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TiskCeniku_Nastaveni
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TiskCeniku_Nastaveni_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraGroupBox4 = New Ixleza.Controls.IGroupBox
        Me.chkFontItalicZahlavi = New Ixleza.Controls.IStandardCheckBox
        Me.chkFontBoldZahlavi = New Ixleza.Controls.IStandardCheckBox
        Me.fnt_FontPismaZahlavi = New Infragistics.Win.UltraWinEditors.UltraFontNameEditor
        Me.UltraLabel13 = New Ixleza.Controls.ILabel
        Me.nm_VelikostPismaZahlavi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.chkFontItalicMCCena = New Ixleza.Controls.IStandardCheckBox
        Me.chkFontBoldMCCena = New Ixleza.Controls.IStandardCheckBox
        Me.fnt_FontPismaMCCena = New Infragistics.Win.UltraWinEditors.UltraFontNameEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.nm_VelikostPismaMCCena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.chkFontItalicOECisla = New Ixleza.Controls.IStandardCheckBox
        Me.chkFontBoldOECisla = New Ixleza.Controls.IStandardCheckBox
        Me.fnt_FontPismaOECisla = New Infragistics.Win.UltraWinEditors.UltraFontNameEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.nm_VelikostPismaOECisla = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox
        Me.nm_SirkaCena = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nm_SirkaOE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.nm_PocetSloupcuNaStrane = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.chkZobrazitCisloStrany = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel11 = New Ixleza.Controls.ILabel
        Me.txtZahlavi = New Ixleza.Controls.ITextEditor
        Me.UltraGroupBox2 = New Ixleza.Controls.IGroupBox
        Me.nm_SpodniOkraj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.nm_HorniOkraj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.nm_PravyOkraj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.nm_LevyOkraj = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.TiskCeniku_Nastaveni_Fill_Panel.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.fnt_FontPismaZahlavi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_VelikostPismaZahlavi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fnt_FontPismaMCCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_VelikostPismaMCCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fnt_FontPismaOECisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_VelikostPismaOECisla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.nm_SirkaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_SirkaOE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_PocetSloupcuNaStrane, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtZahlavi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.nm_SpodniOkraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_HorniOkraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_PravyOkraj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_LevyOkraj, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TiskCeniku_Nastaveni_Fill_Panel
        '
        Me.TiskCeniku_Nastaveni_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TiskCeniku_Nastaveni_Fill_Panel.Controls.Add(Me.UltraGroupBox4)
        Me.TiskCeniku_Nastaveni_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.TiskCeniku_Nastaveni_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.TiskCeniku_Nastaveni_Fill_Panel.Controls.Add(Me.UltraGroupBox3)
        Me.TiskCeniku_Nastaveni_Fill_Panel.Controls.Add(Me.UltraGroupBox1)
        Me.TiskCeniku_Nastaveni_Fill_Panel.Controls.Add(Me.UltraGroupBox2)
        Me.TiskCeniku_Nastaveni_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TiskCeniku_Nastaveni_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TiskCeniku_Nastaveni_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.TiskCeniku_Nastaveni_Fill_Panel.Name = "TiskCeniku_Nastaveni_Fill_Panel"
        Me.TiskCeniku_Nastaveni_Fill_Panel.Size = New System.Drawing.Size(804, 411)
        Me.TiskCeniku_Nastaveni_Fill_Panel.TabIndex = 0
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.Controls.Add(Me.chkFontItalicZahlavi)
        Me.UltraGroupBox4.Controls.Add(Me.chkFontBoldZahlavi)
        Me.UltraGroupBox4.Controls.Add(Me.fnt_FontPismaZahlavi)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel13)
        Me.UltraGroupBox4.Controls.Add(Me.nm_VelikostPismaZahlavi)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel14)
        Me.UltraGroupBox4.Controls.Add(Me.chkFontItalicMCCena)
        Me.UltraGroupBox4.Controls.Add(Me.chkFontBoldMCCena)
        Me.UltraGroupBox4.Controls.Add(Me.fnt_FontPismaMCCena)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox4.Controls.Add(Me.nm_VelikostPismaMCCena)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel12)
        Me.UltraGroupBox4.Controls.Add(Me.chkFontItalicOECisla)
        Me.UltraGroupBox4.Controls.Add(Me.chkFontBoldOECisla)
        Me.UltraGroupBox4.Controls.Add(Me.fnt_FontPismaOECisla)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox4.Controls.Add(Me.nm_VelikostPismaOECisla)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel10)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(16, 160)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(764, 156)
        Me.UltraGroupBox4.TabIndex = 148
        Me.UltraGroupBox4.Tag = "<LS:328#>"
        Me.UltraGroupBox4.Text = "Písmo textu "
        '
        'chkFontItalicZahlavi
        '
        Me.chkFontItalicZahlavi.BackColor = System.Drawing.Color.Transparent
        Me.chkFontItalicZahlavi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkFontItalicZahlavi.Location = New System.Drawing.Point(644, 99)
        Me.chkFontItalicZahlavi.Name = "chkFontItalicZahlavi"
        Me.chkFontItalicZahlavi.Size = New System.Drawing.Size(76, 20)
        Me.chkFontItalicZahlavi.TabIndex = 156
        Me.chkFontItalicZahlavi.Tag = "<LS:340#>"
        Me.chkFontItalicZahlavi.Text = "Kurzíva"
        '
        'chkFontBoldZahlavi
        '
        Me.chkFontBoldZahlavi.BackColor = System.Drawing.Color.Transparent
        Me.chkFontBoldZahlavi.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkFontBoldZahlavi.Location = New System.Drawing.Point(544, 99)
        Me.chkFontBoldZahlavi.Name = "chkFontBoldZahlavi"
        Me.chkFontBoldZahlavi.Size = New System.Drawing.Size(120, 20)
        Me.chkFontBoldZahlavi.TabIndex = 155
        Me.chkFontBoldZahlavi.Tag = "<LS:337#>"
        Me.chkFontBoldZahlavi.Text = "Tučně"
        '
        'fnt_FontPismaZahlavi
        '
        Me.fnt_FontPismaZahlavi.Location = New System.Drawing.Point(209, 100)
        Me.fnt_FontPismaZahlavi.Name = "fnt_FontPismaZahlavi"
        Me.fnt_FontPismaZahlavi.Size = New System.Drawing.Size(192, 21)
        Me.fnt_FontPismaZahlavi.TabIndex = 154
        '
        'UltraLabel13
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel13.Appearance = Appearance1
        Me.UltraLabel13.Location = New System.Drawing.Point(407, 103)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(55, 23)
        Me.UltraLabel13.TabIndex = 153
        Me.UltraLabel13.Tag = "<LS:334#>"
        Me.UltraLabel13.Text = "Velikost :"
        '
        'nm_VelikostPismaZahlavi
        '
        Me.nm_VelikostPismaZahlavi.Location = New System.Drawing.Point(468, 100)
        Me.nm_VelikostPismaZahlavi.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_VelikostPismaZahlavi.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_VelikostPismaZahlavi.MaskInput = "nn"
        Me.nm_VelikostPismaZahlavi.MinValue = 1
        Me.nm_VelikostPismaZahlavi.Name = "nm_VelikostPismaZahlavi"
        Me.nm_VelikostPismaZahlavi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_VelikostPismaZahlavi.Size = New System.Drawing.Size(44, 21)
        Me.nm_VelikostPismaZahlavi.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_VelikostPismaZahlavi.TabIndex = 152
        '
        'UltraLabel14
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel14.Appearance = Appearance2
        Me.UltraLabel14.Location = New System.Drawing.Point(12, 100)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(191, 30)
        Me.UltraLabel14.TabIndex = 151
        Me.UltraLabel14.Tag = "<LS:331#>"
        Me.UltraLabel14.Text = "Písmo pro záhlaví : "
        '
        'chkFontItalicMCCena
        '
        Me.chkFontItalicMCCena.BackColor = System.Drawing.Color.Transparent
        Me.chkFontItalicMCCena.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkFontItalicMCCena.Location = New System.Drawing.Point(643, 63)
        Me.chkFontItalicMCCena.Name = "chkFontItalicMCCena"
        Me.chkFontItalicMCCena.Size = New System.Drawing.Size(77, 20)
        Me.chkFontItalicMCCena.TabIndex = 150
        Me.chkFontItalicMCCena.Tag = "<LS:339#>"
        Me.chkFontItalicMCCena.Text = "Kurzíva"
        '
        'chkFontBoldMCCena
        '
        Me.chkFontBoldMCCena.BackColor = System.Drawing.Color.Transparent
        Me.chkFontBoldMCCena.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkFontBoldMCCena.Location = New System.Drawing.Point(543, 63)
        Me.chkFontBoldMCCena.Name = "chkFontBoldMCCena"
        Me.chkFontBoldMCCena.Size = New System.Drawing.Size(120, 20)
        Me.chkFontBoldMCCena.TabIndex = 149
        Me.chkFontBoldMCCena.Tag = "<LS:336#>"
        Me.chkFontBoldMCCena.Text = "Tučně"
        '
        'fnt_FontPismaMCCena
        '
        Me.fnt_FontPismaMCCena.Location = New System.Drawing.Point(208, 64)
        Me.fnt_FontPismaMCCena.Name = "fnt_FontPismaMCCena"
        Me.fnt_FontPismaMCCena.Size = New System.Drawing.Size(192, 21)
        Me.fnt_FontPismaMCCena.TabIndex = 148
        '
        'UltraLabel5
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel5.Appearance = Appearance3
        Me.UltraLabel5.Location = New System.Drawing.Point(406, 67)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(55, 23)
        Me.UltraLabel5.TabIndex = 147
        Me.UltraLabel5.Tag = "<LS:333#>"
        Me.UltraLabel5.Text = "Velikost :"
        '
        'nm_VelikostPismaMCCena
        '
        Me.nm_VelikostPismaMCCena.Location = New System.Drawing.Point(467, 64)
        Me.nm_VelikostPismaMCCena.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_VelikostPismaMCCena.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_VelikostPismaMCCena.MaskInput = "nn"
        Me.nm_VelikostPismaMCCena.MinValue = 1
        Me.nm_VelikostPismaMCCena.Name = "nm_VelikostPismaMCCena"
        Me.nm_VelikostPismaMCCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_VelikostPismaMCCena.Size = New System.Drawing.Size(44, 21)
        Me.nm_VelikostPismaMCCena.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_VelikostPismaMCCena.TabIndex = 146
        '
        'UltraLabel12
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel12.Appearance = Appearance4
        Me.UltraLabel12.Location = New System.Drawing.Point(11, 64)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(191, 30)
        Me.UltraLabel12.TabIndex = 145
        Me.UltraLabel12.Tag = "<LS:330#>"
        Me.UltraLabel12.Text = "Písmo pro sloupec ""MC Cena"" : "
        '
        'chkFontItalicOECisla
        '
        Me.chkFontItalicOECisla.BackColor = System.Drawing.Color.Transparent
        Me.chkFontItalicOECisla.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkFontItalicOECisla.Location = New System.Drawing.Point(644, 22)
        Me.chkFontItalicOECisla.Name = "chkFontItalicOECisla"
        Me.chkFontItalicOECisla.Size = New System.Drawing.Size(76, 20)
        Me.chkFontItalicOECisla.TabIndex = 144
        Me.chkFontItalicOECisla.Tag = "<LS:338#>"
        Me.chkFontItalicOECisla.Text = "Kurzíva"
        '
        'chkFontBoldOECisla
        '
        Me.chkFontBoldOECisla.BackColor = System.Drawing.Color.Transparent
        Me.chkFontBoldOECisla.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkFontBoldOECisla.Location = New System.Drawing.Point(544, 22)
        Me.chkFontBoldOECisla.Name = "chkFontBoldOECisla"
        Me.chkFontBoldOECisla.Size = New System.Drawing.Size(120, 20)
        Me.chkFontBoldOECisla.TabIndex = 143
        Me.chkFontBoldOECisla.Tag = "<LS:335#>"
        Me.chkFontBoldOECisla.Text = "Tučně"
        '
        'fnt_FontPismaOECisla
        '
        Me.fnt_FontPismaOECisla.Location = New System.Drawing.Point(209, 23)
        Me.fnt_FontPismaOECisla.Name = "fnt_FontPismaOECisla"
        Me.fnt_FontPismaOECisla.Size = New System.Drawing.Size(192, 21)
        Me.fnt_FontPismaOECisla.TabIndex = 142
        '
        'UltraLabel6
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel6.Appearance = Appearance5
        Me.UltraLabel6.Location = New System.Drawing.Point(407, 26)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(55, 23)
        Me.UltraLabel6.TabIndex = 141
        Me.UltraLabel6.Tag = "<LS:332#>"
        Me.UltraLabel6.Text = "Velikost :"
        '
        'nm_VelikostPismaOECisla
        '
        Me.nm_VelikostPismaOECisla.Location = New System.Drawing.Point(468, 23)
        Me.nm_VelikostPismaOECisla.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_VelikostPismaOECisla.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_VelikostPismaOECisla.MaskInput = "nn"
        Me.nm_VelikostPismaOECisla.MinValue = 1
        Me.nm_VelikostPismaOECisla.Name = "nm_VelikostPismaOECisla"
        Me.nm_VelikostPismaOECisla.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_VelikostPismaOECisla.Size = New System.Drawing.Size(44, 21)
        Me.nm_VelikostPismaOECisla.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_VelikostPismaOECisla.TabIndex = 140
        '
        'UltraLabel10
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel10.Appearance = Appearance6
        Me.UltraLabel10.Location = New System.Drawing.Point(12, 23)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(191, 30)
        Me.UltraLabel10.TabIndex = 139
        Me.UltraLabel10.Tag = "<LS:329#>"
        Me.UltraLabel10.Text = "Písmo pro sloupec ""OE Číslo"" : "
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.Location = New System.Drawing.Point(720, 374)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowFocusRect = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 149
        Me.BtnStorno.Tag = "<LS:342#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance7
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.Location = New System.Drawing.Point(642, 374)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowFocusRect = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 148
        Me.BtnOK.Tag = "<LS:341#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraGroupBox3
        '
        Me.UltraGroupBox3.Controls.Add(Me.nm_SirkaCena)
        Me.UltraGroupBox3.Controls.Add(Me.nm_SirkaOE)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox3.Controls.Add(Me.nm_PocetSloupcuNaStrane)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(219, 7)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(287, 147)
        Me.UltraGroupBox3.TabIndex = 147
        Me.UltraGroupBox3.Tag = "<LS:321#>"
        Me.UltraGroupBox3.Text = "Rozvržení dokumentu"
        '
        'nm_SirkaCena
        '
        Me.nm_SirkaCena.Location = New System.Drawing.Point(208, 81)
        Me.nm_SirkaCena.MinValue = 1
        Me.nm_SirkaCena.Name = "nm_SirkaCena"
        Me.nm_SirkaCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_SirkaCena.Size = New System.Drawing.Size(64, 21)
        Me.nm_SirkaCena.TabIndex = 145
        '
        'nm_SirkaOE
        '
        Me.nm_SirkaOE.Location = New System.Drawing.Point(208, 54)
        Me.nm_SirkaOE.MinValue = 1
        Me.nm_SirkaOE.Name = "nm_SirkaOE"
        Me.nm_SirkaOE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_SirkaOE.Size = New System.Drawing.Size(64, 21)
        Me.nm_SirkaOE.TabIndex = 144
        '
        'UltraLabel7
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel7.Appearance = Appearance10
        Me.UltraLabel7.Location = New System.Drawing.Point(9, 94)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(191, 23)
        Me.UltraLabel7.TabIndex = 143
        Me.UltraLabel7.Tag = "<LS:324#>"
        Me.UltraLabel7.Text = "Šírka slouce -MC Cena  : "
        '
        'UltraLabel8
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel8.Appearance = Appearance11
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 67)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(191, 23)
        Me.UltraLabel8.TabIndex = 141
        Me.UltraLabel8.Tag = "<LS:323#>"
        Me.UltraLabel8.Text = "Šírka slouce - OE čísla  : "
        '
        'nm_PocetSloupcuNaStrane
        '
        Me.nm_PocetSloupcuNaStrane.Location = New System.Drawing.Point(209, 27)
        Me.nm_PocetSloupcuNaStrane.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_PocetSloupcuNaStrane.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_PocetSloupcuNaStrane.MaskInput = "nn"
        Me.nm_PocetSloupcuNaStrane.MinValue = 1
        Me.nm_PocetSloupcuNaStrane.Name = "nm_PocetSloupcuNaStrane"
        Me.nm_PocetSloupcuNaStrane.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_PocetSloupcuNaStrane.Size = New System.Drawing.Size(64, 21)
        Me.nm_PocetSloupcuNaStrane.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_PocetSloupcuNaStrane.TabIndex = 140
        '
        'UltraLabel9
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel9.Appearance = Appearance12
        Me.UltraLabel9.Location = New System.Drawing.Point(9, 31)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(191, 30)
        Me.UltraLabel9.TabIndex = 139
        Me.UltraLabel9.Tag = "<LS:322#>"
        Me.UltraLabel9.Text = "Maximální počet sloupců na stránce  : "
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Controls.Add(Me.chkZobrazitCisloStrany)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel11)
        Me.UltraGroupBox1.Controls.Add(Me.txtZahlavi)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(524, 7)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(256, 147)
        Me.UltraGroupBox1.TabIndex = 147
        Me.UltraGroupBox1.Tag = "<LS:325#>"
        Me.UltraGroupBox1.Text = "Záhlaví  zápatí"
        '
        'chkZobrazitCisloStrany
        '
        Me.chkZobrazitCisloStrany.BackColor = System.Drawing.Color.Transparent
        Me.chkZobrazitCisloStrany.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkZobrazitCisloStrany.Location = New System.Drawing.Point(6, 71)
        Me.chkZobrazitCisloStrany.Name = "chkZobrazitCisloStrany"
        Me.chkZobrazitCisloStrany.Size = New System.Drawing.Size(172, 20)
        Me.chkZobrazitCisloStrany.TabIndex = 132
        Me.chkZobrazitCisloStrany.Tag = "<LS:327#>"
        Me.chkZobrazitCisloStrany.Text = "Zobrazit v zápatí číslo strany"
        '
        'UltraLabel11
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel11.Appearance = Appearance13
        Me.UltraLabel11.Location = New System.Drawing.Point(6, 21)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(126, 23)
        Me.UltraLabel11.TabIndex = 123
        Me.UltraLabel11.Tag = "<LS:326#>"
        Me.UltraLabel11.Text = "Text záhlaví :"
        '
        'txtZahlavi
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Me.txtZahlavi.Appearance = Appearance14
        Me.txtZahlavi.BackColor = System.Drawing.Color.Transparent
        Me.txtZahlavi.Location = New System.Drawing.Point(6, 44)
        Me.txtZahlavi.Name = "txtZahlavi"
        Me.txtZahlavi.Size = New System.Drawing.Size(244, 21)
        Me.txtZahlavi.TabIndex = 122
        '
        'UltraGroupBox2
        '
        Me.UltraGroupBox2.Controls.Add(Me.nm_SpodniOkraj)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox2.Controls.Add(Me.nm_HorniOkraj)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox2.Controls.Add(Me.nm_PravyOkraj)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Controls.Add(Me.nm_LevyOkraj)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(16, 6)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(191, 148)
        Me.UltraGroupBox2.TabIndex = 138
        Me.UltraGroupBox2.Tag = "<LS:315#>"
        Me.UltraGroupBox2.Text = "Okraje dokumentu"
        '
        'nm_SpodniOkraj
        '
        Me.nm_SpodniOkraj.Location = New System.Drawing.Point(116, 109)
        Me.nm_SpodniOkraj.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_SpodniOkraj.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_SpodniOkraj.MaskInput = "nnn"
        Me.nm_SpodniOkraj.MinValue = 1
        Me.nm_SpodniOkraj.Name = "nm_SpodniOkraj"
        Me.nm_SpodniOkraj.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_SpodniOkraj.Size = New System.Drawing.Size(58, 21)
        Me.nm_SpodniOkraj.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_SpodniOkraj.TabIndex = 146
        '
        'UltraLabel3
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel3.Appearance = Appearance15
        Me.UltraLabel3.Location = New System.Drawing.Point(6, 109)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(191, 23)
        Me.UltraLabel3.TabIndex = 145
        Me.UltraLabel3.Tag = "<LS:319#>"
        Me.UltraLabel3.Text = "Spodní okraj : "
        '
        'nm_HorniOkraj
        '
        Me.nm_HorniOkraj.Location = New System.Drawing.Point(116, 82)
        Me.nm_HorniOkraj.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_HorniOkraj.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_HorniOkraj.MaskInput = "nnn"
        Me.nm_HorniOkraj.MinValue = 1
        Me.nm_HorniOkraj.Name = "nm_HorniOkraj"
        Me.nm_HorniOkraj.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_HorniOkraj.Size = New System.Drawing.Size(58, 21)
        Me.nm_HorniOkraj.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_HorniOkraj.TabIndex = 144
        '
        'UltraLabel2
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel2.Appearance = Appearance16
        Me.UltraLabel2.Location = New System.Drawing.Point(6, 82)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(191, 23)
        Me.UltraLabel2.TabIndex = 143
        Me.UltraLabel2.Tag = "<LS:318#>"
        Me.UltraLabel2.Text = "Horní okraj : "
        '
        'nm_PravyOkraj
        '
        Me.nm_PravyOkraj.Location = New System.Drawing.Point(116, 53)
        Me.nm_PravyOkraj.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_PravyOkraj.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_PravyOkraj.MaskInput = "nnn"
        Me.nm_PravyOkraj.MinValue = 1
        Me.nm_PravyOkraj.Name = "nm_PravyOkraj"
        Me.nm_PravyOkraj.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_PravyOkraj.Size = New System.Drawing.Size(58, 21)
        Me.nm_PravyOkraj.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_PravyOkraj.TabIndex = 142
        '
        'UltraLabel1
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance8
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 55)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(191, 23)
        Me.UltraLabel1.TabIndex = 141
        Me.UltraLabel1.Tag = "<LS:317#>"
        Me.UltraLabel1.Text = "Pravý okraj : "
        '
        'nm_LevyOkraj
        '
        Me.nm_LevyOkraj.Location = New System.Drawing.Point(116, 19)
        Me.nm_LevyOkraj.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_LevyOkraj.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nm_LevyOkraj.MaskInput = "nnn"
        Me.nm_LevyOkraj.MinValue = 1
        Me.nm_LevyOkraj.Name = "nm_LevyOkraj"
        Me.nm_LevyOkraj.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_LevyOkraj.Size = New System.Drawing.Size(58, 21)
        Me.nm_LevyOkraj.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_LevyOkraj.TabIndex = 140
        '
        'UltraLabel4
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel4.Appearance = Appearance9
        Me.UltraLabel4.Location = New System.Drawing.Point(6, 19)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(191, 23)
        Me.UltraLabel4.TabIndex = 139
        Me.UltraLabel4.Tag = "<LS:316#>"
        Me.UltraLabel4.Text = "Levý okraj : "
        '
        'TiskCeniku_Nastaveni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(804, 411)
        Me.Controls.Add(Me.TiskCeniku_Nastaveni_Fill_Panel)
        Me.Name = "TiskCeniku_Nastaveni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "<LS:320#>"
        Me.Text = "Nastavení tisku ceníku"
        Me.TiskCeniku_Nastaveni_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.fnt_FontPismaZahlavi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_VelikostPismaZahlavi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fnt_FontPismaMCCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_VelikostPismaMCCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fnt_FontPismaOECisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_VelikostPismaOECisla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.nm_SirkaCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_SirkaOE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_PocetSloupcuNaStrane, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.txtZahlavi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.nm_SpodniOkraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_HorniOkraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_PravyOkraj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_LevyOkraj, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TiskCeniku_Nastaveni_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox2 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents nm_SpodniOkraj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nm_HorniOkraj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_PravyOkraj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_LevyOkraj As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents txtZahlavi As Ixleza.Controls.ITextEditor
    Friend WithEvents chkZobrazitCisloStrany As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents nm_PocetSloupcuNaStrane As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_SirkaCena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_SirkaOE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGroupBox4 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents nm_VelikostPismaOECisla As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents fnt_FontPismaOECisla As Infragistics.Win.UltraWinEditors.UltraFontNameEditor
    Friend WithEvents chkFontItalicOECisla As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkFontBoldOECisla As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkFontItalicZahlavi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkFontBoldZahlavi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents fnt_FontPismaZahlavi As Infragistics.Win.UltraWinEditors.UltraFontNameEditor
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents nm_VelikostPismaZahlavi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents chkFontItalicMCCena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkFontBoldMCCena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents fnt_FontPismaMCCena As Infragistics.Win.UltraWinEditors.UltraFontNameEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents nm_VelikostPismaMCCena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
End Class
