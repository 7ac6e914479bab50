<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_BankUcet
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

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Lbl_Nadpis As Ixleza.Controls.ILabel
    Friend WithEvents ChkHlavni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents TxtSwift As Ixleza.Controls.ILabel
    Friend WithEvents OptZahranicni As Ixleza.Controls.IStandardOption
    Friend WithEvents OptTuzemsky As Ixleza.Controls.IStandardOption
    Friend WithEvents ChkOverenyUcet As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents TxtAdresaBanky_Tuzemske As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCisBankaTuzem As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCisBankaZahr As Ixleza.Controls.IStandardButton
    Friend WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCis_Mena As Ixleza.Controls.IStandardButton
    Public WithEvents CboVolitelny_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboVolitelny_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboVolitelny_3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtVolitelny_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtVolitelny_2 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtVolitelny_3 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtUcet_Zahranicni As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtIban As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtSwift_Zahr As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtBankaAdresa_Zahranicni As Ixleza.Controls.ITextEditor
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    Friend WithEvents Button2 As Ixleza.Controls.IStandardButton
    Friend WithEvents Button3 As Ixleza.Controls.IStandardButton
    Friend WithEvents CboBanka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtTuzem_Predcisli As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtUcet_Tuzemsky As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtKodBanky As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtSwift_Tuzem As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtIBAN_2 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents LblUzamknul As Ixleza.Controls.ILabel
    Friend WithEvents Label44 As Ixleza.Controls.ILabel
    Friend WithEvents Label45 As Ixleza.Controls.ILabel
    Friend WithEvents BtnLock As Ixleza.Controls.IStandardButton
    Friend WithEvents Label46 As Ixleza.Controls.ILabel
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraButton2 As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_BankUcet))
        Appearance5 = New Infragistics.Win.Appearance()
        Appearance6 = New Infragistics.Win.Appearance()
        Appearance7 = New Infragistics.Win.Appearance()
        Appearance3 = New Infragistics.Win.Appearance()
        Appearance8 = New Infragistics.Win.Appearance()
        Appearance9 = New Infragistics.Win.Appearance()
        Appearance10 = New Infragistics.Win.Appearance()
        Appearance11 = New Infragistics.Win.Appearance()
        Appearance22 = New Infragistics.Win.Appearance()
        Appearance23 = New Infragistics.Win.Appearance()
        Appearance24 = New Infragistics.Win.Appearance()
        Appearance25 = New Infragistics.Win.Appearance()
        Appearance12 = New Infragistics.Win.Appearance()
        Appearance13 = New Infragistics.Win.Appearance()
        Appearance14 = New Infragistics.Win.Appearance()
        Appearance4 = New Infragistics.Win.Appearance()
        Appearance15 = New Infragistics.Win.Appearance()
        Appearance30 = New Infragistics.Win.Appearance()
        Appearance16 = New Infragistics.Win.Appearance()
        Appearance17 = New Infragistics.Win.Appearance()
        Appearance18 = New Infragistics.Win.Appearance()
        Appearance19 = New Infragistics.Win.Appearance()
        Appearance1 = New Infragistics.Win.Appearance()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TxtIBAN_2 = New Ixleza.Controls.ITextEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.TxtSwift_Tuzem = New Ixleza.Controls.ITextEditor()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.TxtKodBanky = New Ixleza.Controls.ITextEditor()
        Me.TxtUcet_Tuzemsky = New Ixleza.Controls.ITextEditor()
        Me.TxtTuzem_Predcisli = New Ixleza.Controls.ITextEditor()
        Me.CboBanka = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.BtnCisBankaTuzem = New Ixleza.Controls.IStandardButton()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.TxtAdresaBanky_Tuzemske = New System.Windows.Forms.TextBox()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button3 = New Ixleza.Controls.IStandardButton()
        Me.Button2 = New Ixleza.Controls.IStandardButton()
        Me.Button1 = New Ixleza.Controls.IStandardButton()
        Me.TxtBankaAdresa_Zahranicni = New Ixleza.Controls.ITextEditor()
        Me.TxtSwift_Zahr = New Ixleza.Controls.ITextEditor()
        Me.TxtIban = New Ixleza.Controls.ITextEditor()
        Me.TxtUcet_Zahranicni = New Ixleza.Controls.ITextEditor()
        Me.TxtVolitelny_3 = New Ixleza.Controls.ITextEditor()
        Me.TxtVolitelny_2 = New Ixleza.Controls.ITextEditor()
        Me.TxtVolitelny_1 = New Ixleza.Controls.ITextEditor()
        Me.CboVolitelny_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboVolitelny_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboVolitelny_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnCisBankaZahr = New Ixleza.Controls.IStandardButton()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.TxtSwift = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.BtnCis_Mena = New Ixleza.Controls.IStandardButton()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.OptZahranicni = New Ixleza.Controls.IStandardOption()
        Me.OptTuzemsky = New Ixleza.Controls.IStandardOption()
        Me.Lbl_Nadpis = New Ixleza.Controls.ILabel()
        Me.ChkOverenyUcet = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkHlavni = New Ixleza.Controls.IStandardCheckBox()
        Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblDatum = New Ixleza.Controls.ILabel()
        Me.LblUzamknul = New Ixleza.Controls.ILabel()
        Me.Label44 = New Ixleza.Controls.ILabel()
        Me.Label45 = New Ixleza.Controls.ILabel()
        Me.BtnLock = New Ixleza.Controls.IStandardButton()
        Me.Label46 = New Ixleza.Controls.ILabel()
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.UltraButton2 = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.Add_BankUcet_Fill_Panel = New System.Windows.Forms.Panel()
        Me._Add_BankUcet_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_BankUcet_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_BankUcet_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Add_BankUcet_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.TabControl1.SuspendLayout
        Me.TabPage1.SuspendLayout
        CType(Me.TxtIBAN_2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtSwift_Tuzem,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtPoznamka,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtKodBanky,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtUcet_Tuzemsky,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtTuzem_Predcisli,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CboBanka,System.ComponentModel.ISupportInitialize).BeginInit
        Me.TabPage2.SuspendLayout
        CType(Me.TxtBankaAdresa_Zahranicni,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtSwift_Zahr,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtIban,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtUcet_Zahranicni,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtVolitelny_3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtVolitelny_2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TxtVolitelny_1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CboVolitelny_3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CboVolitelny_2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.CboVolitelny_1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel4.SuspendLayout
        CType(Me.CboMena,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.UltraToolbarsManager1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Add_BankUcet_Fill_Panel.SuspendLayout
        Me.SuspendLayout
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(392, 336)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = false
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 16
        Me.BtnStorno.Tag = "<LS:19#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"),Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance2
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(300, 336)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = false
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 15
        Me.BtnOK.Tag = "<LS:18#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Label3
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance5
        Me.Label3.Location = New System.Drawing.Point(60, 86)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 18)
        Me.Label3.TabIndex = 20
        Me.Label3.Tag = "<LS:10#>"
        Me.Label3.Text = "Poznámka :"
        '
        'TabControl1
        '
        Me.TabControl1.CausesValidation = false
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.ItemSize = New System.Drawing.Size(84, 22)
        Me.TabControl1.Location = New System.Drawing.Point(4, 54)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(476, 232)
        Me.TabControl1.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TxtIBAN_2)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.TxtSwift_Tuzem)
        Me.TabPage1.Controls.Add(Me.TxtPoznamka)
        Me.TabPage1.Controls.Add(Me.TxtKodBanky)
        Me.TabPage1.Controls.Add(Me.TxtUcet_Tuzemsky)
        Me.TabPage1.Controls.Add(Me.TxtTuzem_Predcisli)
        Me.TabPage1.Controls.Add(Me.CboBanka)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.BtnCisBankaTuzem)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.TxtAdresaBanky_Tuzemske)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(468, 202)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Tuzemský účet"
        '
        'TxtIBAN_2
        '
        Me.TxtIBAN_2.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtIBAN_2.Location = New System.Drawing.Point(152, 66)
        Me.TxtIBAN_2.Name = "TxtIBAN_2"
        Me.TxtIBAN_2.Size = New System.Drawing.Size(310, 19)
        Me.TxtIBAN_2.TabIndex = 264
        '
        'Label6
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance6
        Me.Label6.Location = New System.Drawing.Point(34, 68)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 14)
        Me.Label6.TabIndex = 263
        Me.Label6.Tag = "<LS:9#>"
        Me.Label6.Text = "IBAN :"
        '
        'TxtSwift_Tuzem
        '
        Me.TxtSwift_Tuzem.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtSwift_Tuzem.Location = New System.Drawing.Point(152, 46)
        Me.TxtSwift_Tuzem.Name = "TxtSwift_Tuzem"
        Me.TxtSwift_Tuzem.Size = New System.Drawing.Size(310, 19)
        Me.TxtSwift_Tuzem.TabIndex = 262
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtPoznamka.Location = New System.Drawing.Point(152, 86)
        Me.TxtPoznamka.Multiline = true
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(310, 110)
        Me.TxtPoznamka.TabIndex = 261
        '
        'TxtKodBanky
        '
        Me.TxtKodBanky.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtKodBanky.Location = New System.Drawing.Point(402, 6)
        Me.TxtKodBanky.Name = "TxtKodBanky"
        Me.TxtKodBanky.Size = New System.Drawing.Size(58, 19)
        Me.TxtKodBanky.TabIndex = 260
        '
        'TxtUcet_Tuzemsky
        '
        Me.TxtUcet_Tuzemsky.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtUcet_Tuzemsky.Location = New System.Drawing.Point(212, 6)
        Me.TxtUcet_Tuzemsky.Name = "TxtUcet_Tuzemsky"
        Me.TxtUcet_Tuzemsky.Size = New System.Drawing.Size(172, 19)
        Me.TxtUcet_Tuzemsky.TabIndex = 259
        '
        'TxtTuzem_Predcisli
        '
        Me.TxtTuzem_Predcisli.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtTuzem_Predcisli.Location = New System.Drawing.Point(152, 6)
        Me.TxtTuzem_Predcisli.Name = "TxtTuzem_Predcisli"
        Me.TxtTuzem_Predcisli.Size = New System.Drawing.Size(50, 19)
        Me.TxtTuzem_Predcisli.TabIndex = 258
        '
        'CboBanka
        '
        Me.CboBanka.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.CboBanka.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboBanka.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboBanka.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboBanka.Location = New System.Drawing.Point(152, 26)
        Me.CboBanka.Name = "CboBanka"
        Me.CboBanka.Size = New System.Drawing.Size(248, 19)
        Me.CboBanka.TabIndex = 257
        '
        'Label11
        '
        Appearance7.TextHAlignAsString = "Center"
        Me.Label11.Appearance = Appearance7
        Me.Label11.Location = New System.Drawing.Point(202, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(10, 18)
        Me.Label11.TabIndex = 70
        Me.Label11.Text = "-"
        '
        'BtnCisBankaTuzem
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"),Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3.TextHAlignAsString = "Right"
        Me.BtnCisBankaTuzem.Appearance = Appearance3
        Me.BtnCisBankaTuzem.ForeColor = System.Drawing.Color.Black
        Me.BtnCisBankaTuzem.Location = New System.Drawing.Point(402, 27)
        Me.BtnCisBankaTuzem.Name = "BtnCisBankaTuzem"
        Me.BtnCisBankaTuzem.ShowOutline = false
        Me.BtnCisBankaTuzem.Size = New System.Drawing.Size(60, 18)
        Me.BtnCisBankaTuzem.TabIndex = 4
        Me.BtnCisBankaTuzem.TabStop = false
        Me.BtnCisBankaTuzem.Tag = "<LS:20#>"
        Me.BtnCisBankaTuzem.Text = "vybrat"
        '
        'Label9
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance8
        Me.Label9.Location = New System.Drawing.Point(32, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(116, 16)
        Me.Label9.TabIndex = 64
        Me.Label9.Tag = "<LS:8#>"
        Me.Label9.Text = "Swift No. :"
        '
        'Label5
        '
        Appearance9.TextHAlignAsString = "Center"
        Me.Label5.Appearance = Appearance9
        Me.Label5.Location = New System.Drawing.Point(384, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 18)
        Me.Label5.TabIndex = 62
        Me.Label5.Text = "/"
        '
        'TxtAdresaBanky_Tuzemske
        '
        Me.TxtAdresaBanky_Tuzemske.Location = New System.Drawing.Point(324, 154)
        Me.TxtAdresaBanky_Tuzemske.Multiline = true
        Me.TxtAdresaBanky_Tuzemske.Name = "TxtAdresaBanky_Tuzemske"
        Me.TxtAdresaBanky_Tuzemske.Size = New System.Drawing.Size(136, 28)
        Me.TxtAdresaBanky_Tuzemske.TabIndex = 5
        Me.TxtAdresaBanky_Tuzemske.Visible = false
        '
        'Label1
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance10
        Me.Label1.Location = New System.Drawing.Point(38, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 14)
        Me.Label1.TabIndex = 57
        Me.Label1.Tag = "<LS:7#>"
        Me.Label1.Text = "Banka :"
        '
        'Label4
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance11
        Me.Label4.Location = New System.Drawing.Point(30, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 20)
        Me.Label4.TabIndex = 55
        Me.Label4.Tag = "<LS:6#>"
        Me.Label4.Text = "Číslo účtu :"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.Button1)
        Me.TabPage2.Controls.Add(Me.TxtBankaAdresa_Zahranicni)
        Me.TabPage2.Controls.Add(Me.TxtSwift_Zahr)
        Me.TabPage2.Controls.Add(Me.TxtIban)
        Me.TabPage2.Controls.Add(Me.TxtUcet_Zahranicni)
        Me.TabPage2.Controls.Add(Me.TxtVolitelny_3)
        Me.TabPage2.Controls.Add(Me.TxtVolitelny_2)
        Me.TabPage2.Controls.Add(Me.TxtVolitelny_1)
        Me.TabPage2.Controls.Add(Me.CboVolitelny_3)
        Me.TabPage2.Controls.Add(Me.CboVolitelny_2)
        Me.TabPage2.Controls.Add(Me.CboVolitelny_1)
        Me.TabPage2.Controls.Add(Me.BtnCisBankaZahr)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.TxtSwift)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(468, 202)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Zahraniční účet"
        '
        'Button3
        '
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"),Object)
        Me.Button3.Appearance = Appearance22
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(6, 178)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(19, 17)
        Me.Button3.TabIndex = 254
        Me.Button3.TabStop = false
        '
        'Button2
        '
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"),Object)
        Me.Button2.Appearance = Appearance23
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(6, 158)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(19, 17)
        Me.Button2.TabIndex = 253
        Me.Button2.TabStop = false
        '
        'Button1
        '
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"),Object)
        Me.Button1.Appearance = Appearance24
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(6, 138)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(18, 17)
        Me.Button1.TabIndex = 252
        Me.Button1.TabStop = false
        '
        'TxtBankaAdresa_Zahranicni
        '
        Me.TxtBankaAdresa_Zahranicni.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtBankaAdresa_Zahranicni.Location = New System.Drawing.Point(152, 66)
        Me.TxtBankaAdresa_Zahranicni.Multiline = true
        Me.TxtBankaAdresa_Zahranicni.Name = "TxtBankaAdresa_Zahranicni"
        Me.TxtBankaAdresa_Zahranicni.Size = New System.Drawing.Size(250, 70)
        Me.TxtBankaAdresa_Zahranicni.TabIndex = 148
        '
        'TxtSwift_Zahr
        '
        Me.TxtSwift_Zahr.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtSwift_Zahr.Location = New System.Drawing.Point(152, 46)
        Me.TxtSwift_Zahr.Name = "TxtSwift_Zahr"
        Me.TxtSwift_Zahr.Size = New System.Drawing.Size(250, 19)
        Me.TxtSwift_Zahr.TabIndex = 147
        '
        'TxtIban
        '
        Me.TxtIban.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtIban.Location = New System.Drawing.Point(152, 26)
        Me.TxtIban.Name = "TxtIban"
        Me.TxtIban.Size = New System.Drawing.Size(250, 19)
        Me.TxtIban.TabIndex = 146
        '
        'TxtUcet_Zahranicni
        '
        Me.TxtUcet_Zahranicni.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtUcet_Zahranicni.Location = New System.Drawing.Point(152, 6)
        Me.TxtUcet_Zahranicni.Name = "TxtUcet_Zahranicni"
        Me.TxtUcet_Zahranicni.Size = New System.Drawing.Size(250, 19)
        Me.TxtUcet_Zahranicni.TabIndex = 145
        '
        'TxtVolitelny_3
        '
        Me.TxtVolitelny_3.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtVolitelny_3.Location = New System.Drawing.Point(152, 178)
        Me.TxtVolitelny_3.Name = "TxtVolitelny_3"
        Me.TxtVolitelny_3.Size = New System.Drawing.Size(250, 19)
        Me.TxtVolitelny_3.TabIndex = 144
        '
        'TxtVolitelny_2
        '
        Me.TxtVolitelny_2.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtVolitelny_2.Location = New System.Drawing.Point(152, 158)
        Me.TxtVolitelny_2.Name = "TxtVolitelny_2"
        Me.TxtVolitelny_2.Size = New System.Drawing.Size(250, 19)
        Me.TxtVolitelny_2.TabIndex = 143
        '
        'TxtVolitelny_1
        '
        Me.TxtVolitelny_1.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtVolitelny_1.Location = New System.Drawing.Point(152, 138)
        Me.TxtVolitelny_1.Name = "TxtVolitelny_1"
        Me.TxtVolitelny_1.Size = New System.Drawing.Size(250, 19)
        Me.TxtVolitelny_1.TabIndex = 142
        '
        'CboVolitelny_3
        '
        Me.CboVolitelny_3.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.CboVolitelny_3.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.CboVolitelny_3.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboVolitelny_3.DropDownButtonAlignment = CType(1, Infragistics.Win.ButtonAlignment)
        Me.CboVolitelny_3.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboVolitelny_3.Location = New System.Drawing.Point(28, 178)
        Me.CboVolitelny_3.Name = "CboVolitelny_3"
        Me.CboVolitelny_3.Size = New System.Drawing.Size(124, 17)
        Me.CboVolitelny_3.TabIndex = 141
        '
        'CboVolitelny_2
        '
        Me.CboVolitelny_2.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.CboVolitelny_2.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.CboVolitelny_2.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboVolitelny_2.DropDownButtonAlignment = CType(1, Infragistics.Win.ButtonAlignment)
        Me.CboVolitelny_2.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboVolitelny_2.Location = New System.Drawing.Point(28, 158)
        Me.CboVolitelny_2.Name = "CboVolitelny_2"
        Me.CboVolitelny_2.Size = New System.Drawing.Size(124, 17)
        Me.CboVolitelny_2.TabIndex = 140
        '
        'CboVolitelny_1
        '
        Me.CboVolitelny_1.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.CboVolitelny_1.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.CboVolitelny_1.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboVolitelny_1.DropDownButtonAlignment = CType(1, Infragistics.Win.ButtonAlignment)
        Me.CboVolitelny_1.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboVolitelny_1.Location = New System.Drawing.Point(28, 138)
        Me.CboVolitelny_1.Name = "CboVolitelny_1"
        Me.CboVolitelny_1.Size = New System.Drawing.Size(122, 17)
        Me.CboVolitelny_1.TabIndex = 139
        '
        'BtnCisBankaZahr
        '
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"),Object)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance25.TextHAlignAsString = "Right"
        Me.BtnCisBankaZahr.Appearance = Appearance25
        Me.BtnCisBankaZahr.ForeColor = System.Drawing.Color.Black
        Me.BtnCisBankaZahr.Location = New System.Drawing.Point(6, 66)
        Me.BtnCisBankaZahr.Name = "BtnCisBankaZahr"
        Me.BtnCisBankaZahr.Size = New System.Drawing.Size(144, 22)
        Me.BtnCisBankaZahr.TabIndex = 54
        Me.BtnCisBankaZahr.TabStop = false
        Me.BtnCisBankaZahr.Tag = "<LS:486#>"
        Me.BtnCisBankaZahr.Text = "Název a adr. banky :"
        '
        'Label8
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance12
        Me.Label8.Location = New System.Drawing.Point(34, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 14)
        Me.Label8.TabIndex = 50
        Me.Label8.Tag = "<LS:484#>"
        Me.Label8.Text = "IBAN :"
        '
        'TxtSwift
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.TxtSwift.Appearance = Appearance13
        Me.TxtSwift.Location = New System.Drawing.Point(34, 46)
        Me.TxtSwift.Name = "TxtSwift"
        Me.TxtSwift.Size = New System.Drawing.Size(116, 18)
        Me.TxtSwift.TabIndex = 48
        Me.TxtSwift.Tag = "<LS:485#>"
        Me.TxtSwift.Text = "Swift No. :"
        '
        'Label2
        '
        Appearance14.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance14
        Me.Label2.Location = New System.Drawing.Point(30, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 18)
        Me.Label2.TabIndex = 42
        Me.Label2.Tag = "<LS:483#>"
        Me.Label2.Text = "Číslo účtu :"
        '
        'BtnCis_Mena
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"),Object)
        Me.BtnCis_Mena.Appearance = Appearance4
        Me.BtnCis_Mena.ForeColor = System.Drawing.Color.Black
        Me.BtnCis_Mena.Location = New System.Drawing.Point(460, 54)
        Me.BtnCis_Mena.Name = "BtnCis_Mena"
        Me.BtnCis_Mena.ShowOutline = false
        Me.BtnCis_Mena.Size = New System.Drawing.Size(20, 19)
        Me.BtnCis_Mena.TabIndex = 251
        Me.BtnCis_Mena.TabStop = false
        '
        'Label10
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance15
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(256, 54)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 18)
        Me.Label10.TabIndex = 66
        Me.Label10.Tag = "<LS:5#>"
        Me.Label10.Text = "Měna účtu :"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel4.Controls.Add(Me.OptZahranicni)
        Me.Panel4.Controls.Add(Me.OptTuzemsky)
        Me.Panel4.Controls.Add(Me.Lbl_Nadpis)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(490, 48)
        Me.Panel4.TabIndex = 209
        '
        'OptZahranicni
        '
        Me.OptZahranicni.ForeColor = System.Drawing.Color.White
        Me.OptZahranicni.Location = New System.Drawing.Point(104, 28)
        Me.OptZahranicni.Name = "OptZahranicni"
        Me.OptZahranicni.Size = New System.Drawing.Size(100, 16)
        Me.OptZahranicni.TabIndex = 19
        Me.OptZahranicni.Tag = "<LS:4#>"
        Me.OptZahranicni.Text = "Zahraniční účet"
        '
        'OptTuzemsky
        '
        Me.OptTuzemsky.Checked = true
        Me.OptTuzemsky.ForeColor = System.Drawing.Color.White
        Me.OptTuzemsky.Location = New System.Drawing.Point(6, 28)
        Me.OptTuzemsky.Name = "OptTuzemsky"
        Me.OptTuzemsky.Size = New System.Drawing.Size(110, 17)
        Me.OptTuzemsky.TabIndex = 18
        Me.OptTuzemsky.TabStop = true
        Me.OptTuzemsky.Tag = "<LS:3#>"
        Me.OptTuzemsky.Text = "Tuzemský účet"
        '
        'Lbl_Nadpis
        '
        Appearance30.Image = CType(resources.GetObject("Appearance30.Image"),Object)
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.Lbl_Nadpis.Appearance = Appearance30
        Me.Lbl_Nadpis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lbl_Nadpis.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline),System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.Lbl_Nadpis.ForeColor = System.Drawing.Color.White
        Me.Lbl_Nadpis.Location = New System.Drawing.Point(0, 0)
        Me.Lbl_Nadpis.Name = "Lbl_Nadpis"
        Me.Lbl_Nadpis.Size = New System.Drawing.Size(490, 48)
        Me.Lbl_Nadpis.TabIndex = 3
        Me.Lbl_Nadpis.Tag = "<LS:2#>"
        Me.Lbl_Nadpis.Text = "Bankovní účet"
        '
        'ChkOverenyUcet
        '
        Me.ChkOverenyUcet.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.ChkOverenyUcet.Location = New System.Drawing.Point(6, 304)
        Me.ChkOverenyUcet.Name = "ChkOverenyUcet"
        Me.ChkOverenyUcet.Size = New System.Drawing.Size(214, 16)
        Me.ChkOverenyUcet.TabIndex = 14
        Me.ChkOverenyUcet.Tag = "<LS:12#>"
        Me.ChkOverenyUcet.Text = "Ověřený bankovní účet"
        '
        'ChkHlavni
        '
        Me.ChkHlavni.Location = New System.Drawing.Point(6, 286)
        Me.ChkHlavni.Name = "ChkHlavni"
        Me.ChkHlavni.Size = New System.Drawing.Size(172, 18)
        Me.ChkHlavni.TabIndex = 13
        Me.ChkHlavni.Tag = "<LS:11#>"
        Me.ChkHlavni.Text = "Hlavní bankovní účet"
        '
        'CboMena
        '
        Me.CboMena.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.CboMena.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboMena.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboMena.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboMena.Location = New System.Drawing.Point(328, 54)
        Me.CboMena.Name = "CboMena"
        Me.CboMena.Size = New System.Drawing.Size(130, 19)
        Me.CboMena.TabIndex = 258
        '
        'LblDatum
        '
        Appearance16.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance16
        Me.LblDatum.BackColorInternal = System.Drawing.Color.White
        Me.LblDatum.Location = New System.Drawing.Point(138, 346)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(146, 14)
        Me.LblDatum.TabIndex = 326
        Me.LblDatum.Text = "---"
        '
        'LblUzamknul
        '
        Appearance17.TextHAlignAsString = "Left"
        Me.LblUzamknul.Appearance = Appearance17
        Me.LblUzamknul.BackColorInternal = System.Drawing.Color.White
        Me.LblUzamknul.Location = New System.Drawing.Point(138, 330)
        Me.LblUzamknul.Name = "LblUzamknul"
        Me.LblUzamknul.Size = New System.Drawing.Size(146, 14)
        Me.LblUzamknul.TabIndex = 325
        Me.LblUzamknul.Text = "---"
        '
        'Label44
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label44.Appearance = Appearance18
        Me.Label44.BackColorInternal = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(84, 346)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(52, 14)
        Me.Label44.TabIndex = 324
        Me.Label44.Tag = "<LS:15#>"
        Me.Label44.Text = "Datum :"
        '
        'Label45
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.Label45.Appearance = Appearance19
        Me.Label45.BackColorInternal = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(84, 330)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(52, 14)
        Me.Label45.TabIndex = 323
        Me.Label45.Tag = "<LS:14#>"
        Me.Label45.Text = "Uživatel :"
        '
        'BtnLock
        '
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"),Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1.TextHAlignAsString = "Right"
        Me.BtnLock.Appearance = Appearance1
        Me.BtnLock.Location = New System.Drawing.Point(12, 331)
        Me.BtnLock.Name = "BtnLock"
        Me.BtnLock.ShowOutline = false
        Me.BtnLock.Size = New System.Drawing.Size(68, 28)
        Me.BtnLock.TabIndex = 322
        Me.BtnLock.Tag = "<LS:13#>"
        Me.BtnLock.Text = "Zámek     "
        '
        'Label46
        '
        Me.Label46.BackColorInternal = System.Drawing.Color.White
        Me.Label46.Location = New System.Drawing.Point(8, 328)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(280, 34)
        Me.Label46.TabIndex = 327
        '
        'UltraButton1
        '
        Me.UltraButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.UltraButton1.Location = New System.Drawing.Point(398, 300)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.ShowOutline = false
        Me.UltraButton1.Size = New System.Drawing.Size(82, 28)
        Me.UltraButton1.TabIndex = 329
        Me.UltraButton1.Tag = "<LS:17#>"
        Me.UltraButton1.Text = "Zavřít"
        '
        'UltraButton2
        '
        Me.UltraButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.UltraButton2.Location = New System.Drawing.Point(316, 300)
        Me.UltraButton2.Name = "UltraButton2"
        Me.UltraButton2.ShowOutline = false
        Me.UltraButton2.Size = New System.Drawing.Size(82, 28)
        Me.UltraButton2.TabIndex = 328
        Me.UltraButton2.Tag = "<LS:16#>"
        Me.UltraButton2.Text = "Uložit"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'Add_BankUcet_Fill_Panel
        '
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.UltraButton1)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.UltraButton2)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.LblUzamknul)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.Label44)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.Label45)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.BtnLock)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.Label46)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.Label10)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.CboMena)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.ChkOverenyUcet)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.ChkHlavni)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.Panel4)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.BtnCis_Mena)
        Me.Add_BankUcet_Fill_Panel.Controls.Add(Me.TabControl1)
        Me.Add_BankUcet_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_BankUcet_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_BankUcet_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.Add_BankUcet_Fill_Panel.Name = "Add_BankUcet_Fill_Panel"
        Me.Add_BankUcet_Fill_Panel.Size = New System.Drawing.Size(490, 372)
        Me.Add_BankUcet_Fill_Panel.TabIndex = 0
        '
        '_Add_BankUcet_Toolbars_Dock_Area_Left
        '
        Me._Add_BankUcet_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_BankUcet_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
        Me._Add_BankUcet_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Add_BankUcet_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_BankUcet_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Add_BankUcet_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Add_BankUcet_Toolbars_Dock_Area_Left.Name = "_Add_BankUcet_Toolbars_Dock_Area_Left"
        Me._Add_BankUcet_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 372)
        Me._Add_BankUcet_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_BankUcet_Toolbars_Dock_Area_Right
        '
        Me._Add_BankUcet_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_BankUcet_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
        Me._Add_BankUcet_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Add_BankUcet_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_BankUcet_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Add_BankUcet_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(494, 24)
        Me._Add_BankUcet_Toolbars_Dock_Area_Right.Name = "_Add_BankUcet_Toolbars_Dock_Area_Right"
        Me._Add_BankUcet_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 372)
        Me._Add_BankUcet_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_BankUcet_Toolbars_Dock_Area_Top
        '
        Me._Add_BankUcet_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_BankUcet_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
        Me._Add_BankUcet_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Add_BankUcet_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_BankUcet_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Add_BankUcet_Toolbars_Dock_Area_Top.Name = "_Add_BankUcet_Toolbars_Dock_Area_Top"
        Me._Add_BankUcet_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(498, 24)
        Me._Add_BankUcet_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Add_BankUcet_Toolbars_Dock_Area_Bottom
        '
        Me._Add_BankUcet_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Add_BankUcet_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
        Me._Add_BankUcet_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Add_BankUcet_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Add_BankUcet_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Add_BankUcet_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 396)
        Me._Add_BankUcet_Toolbars_Dock_Area_Bottom.Name = "_Add_BankUcet_Toolbars_Dock_Area_Bottom"
        Me._Add_BankUcet_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(498, 4)
        Me._Add_BankUcet_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Add_BankUcet
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(498, 400)
        Me.Controls.Add(Me.Add_BankUcet_Fill_Panel)
        Me.Controls.Add(Me._Add_BankUcet_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Add_BankUcet_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Add_BankUcet_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Add_BankUcet_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "Add_BankUcet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Tag = "<LS:1#>"
        Me.Text = "Bankovní účet"
        Me.TabControl1.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.TabPage1.PerformLayout
        CType(Me.TxtIBAN_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtSwift_Tuzem,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtPoznamka,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtKodBanky,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtUcet_Tuzemsky,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtTuzem_Predcisli,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CboBanka,System.ComponentModel.ISupportInitialize).EndInit
        Me.TabPage2.ResumeLayout(false)
        Me.TabPage2.PerformLayout
        CType(Me.TxtBankaAdresa_Zahranicni,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtSwift_Zahr,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtIban,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtUcet_Zahranicni,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtVolitelny_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtVolitelny_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TxtVolitelny_1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CboVolitelny_3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CboVolitelny_2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.CboVolitelny_1,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel4.ResumeLayout(false)
        CType(Me.CboMena,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.UltraToolbarsManager1,System.ComponentModel.ISupportInitialize).EndInit
        Me.Add_BankUcet_Fill_Panel.ResumeLayout(false)
        Me.Add_BankUcet_Fill_Panel.PerformLayout
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Add_BankUcet_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _Add_BankUcet_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_BankUcet_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_BankUcet_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Add_BankUcet_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
