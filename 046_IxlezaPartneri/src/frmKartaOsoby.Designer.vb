<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKartaOsoby
    Inherits Ixleza.Controls.NForm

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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKartaOsoby))
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.BtnCis_TitulZa = New Ixleza.Controls.IStandardButton()
        Me.TxtPoznamky = New Ixleza.Controls.ITextEditor()
        Me.BtnCis_FunkceVykonna = New Ixleza.Controls.IStandardButton()
        Me.TxtOsloveni = New Ixleza.Controls.ITextEditor()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.BtnCis_Funkce = New Ixleza.Controls.IStandardButton()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.TxtPrijmeni = New Ixleza.Controls.ITextEditor()
        Me.ChkPosilatSMS = New Ixleza.Controls.IStandardCheckBox()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.CboFunkce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboJazyk = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Option2 = New Ixleza.Controls.IStandardOption()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.CboOddeleni = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ChkPosilatPostu = New Ixleza.Controls.IStandardCheckBox()
        Me.DT_Narozeni = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.CboTitulZa = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtJmeno = New Ixleza.Controls.ITextEditor()
        Me.Option1 = New Ixleza.Controls.IStandardOption()
        Me.CboTitulPred = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboFunkceVykonna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnCis_Oddeleni = New Ixleza.Controls.IStandardButton()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.ChkTisknoutJmeno = New Ixleza.Controls.IStandardCheckBox()
        Me.BtnCis_TitulPred = New Ixleza.Controls.IStandardButton()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Kontakty_Telefony1 = New AX_Kontakty_Telefony()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ImageView1 = New Core.ImageView()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtNPTelefon = New Ixleza.Controls.ITextEditor()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.chkNPSendEmail = New Ixleza.Controls.IStandardCheckBox()
        Me.txtNPEmail = New Ixleza.Controls.ITextEditor()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.chkAllowTaskPayment = New Ixleza.Controls.IStandardCheckBox()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.txtNPPassword = New Ixleza.Controls.ITextEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.txtNPLogin = New Ixleza.Controls.ITextEditor()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.IFormNavigator1 = New Ixleza.Controls.IFormNavigator()
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter()
        Me.UltraTabPageControl24.SuspendLayout()
        CType(Me.TxtPoznamky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtOsloveni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrijmeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPosilatSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFunkce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboJazyk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboOddeleni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPosilatPostu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Narozeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTitulZa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtJmeno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTitulPred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboFunkceVykonna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTisknoutJmeno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtNPTelefon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNPSendEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNPEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAllowTaskPayment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNPPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNPLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        CType(Me.IFormNavigator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.Label1)
        Me.UltraTabPageControl24.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl24.Controls.Add(Me.Label5)
        Me.UltraTabPageControl24.Controls.Add(Me.Label11)
        Me.UltraTabPageControl24.Controls.Add(Me.BtnCis_TitulZa)
        Me.UltraTabPageControl24.Controls.Add(Me.TxtPoznamky)
        Me.UltraTabPageControl24.Controls.Add(Me.BtnCis_FunkceVykonna)
        Me.UltraTabPageControl24.Controls.Add(Me.TxtOsloveni)
        Me.UltraTabPageControl24.Controls.Add(Me.Label6)
        Me.UltraTabPageControl24.Controls.Add(Me.BtnCis_Funkce)
        Me.UltraTabPageControl24.Controls.Add(Me.Label3)
        Me.UltraTabPageControl24.Controls.Add(Me.Label2)
        Me.UltraTabPageControl24.Controls.Add(Me.TxtPrijmeni)
        Me.UltraTabPageControl24.Controls.Add(Me.ChkPosilatSMS)
        Me.UltraTabPageControl24.Controls.Add(Me.Label13)
        Me.UltraTabPageControl24.Controls.Add(Me.CboFunkce)
        Me.UltraTabPageControl24.Controls.Add(Me.CboJazyk)
        Me.UltraTabPageControl24.Controls.Add(Me.Option2)
        Me.UltraTabPageControl24.Controls.Add(Me.Label4)
        Me.UltraTabPageControl24.Controls.Add(Me.Label8)
        Me.UltraTabPageControl24.Controls.Add(Me.CboOddeleni)
        Me.UltraTabPageControl24.Controls.Add(Me.ChkPosilatPostu)
        Me.UltraTabPageControl24.Controls.Add(Me.DT_Narozeni)
        Me.UltraTabPageControl24.Controls.Add(Me.CboTitulZa)
        Me.UltraTabPageControl24.Controls.Add(Me.TxtJmeno)
        Me.UltraTabPageControl24.Controls.Add(Me.Option1)
        Me.UltraTabPageControl24.Controls.Add(Me.CboTitulPred)
        Me.UltraTabPageControl24.Controls.Add(Me.CboFunkceVykonna)
        Me.UltraTabPageControl24.Controls.Add(Me.BtnCis_Oddeleni)
        Me.UltraTabPageControl24.Controls.Add(Me.Label10)
        Me.UltraTabPageControl24.Controls.Add(Me.ChkTisknoutJmeno)
        Me.UltraTabPageControl24.Controls.Add(Me.BtnCis_TitulPred)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(671, 418)
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance1
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(13, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 18)
        Me.Label1.TabIndex = 286
        Me.Label1.Tag = "<LS:603#>"
        Me.Label1.Text = "Titul před jménem :"
        '
        'UltraLabel1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(13, 334)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(114, 18)
        Me.UltraLabel1.TabIndex = 299
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Poznámka:"
        '
        'Label5
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance3
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(13, 80)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 18)
        Me.Label5.TabIndex = 291
        Me.Label5.Tag = "<LS:606#>"
        Me.Label5.Text = "Titul za jménem :"
        '
        'Label11
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label11.Appearance = Appearance4
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(13, 173)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(114, 19)
        Me.Label11.TabIndex = 282
        Me.Label11.Tag = "<LS:611#>"
        Me.Label11.Text = "Pozice ve firmě : "
        '
        'BtnCis_TitulZa
        '
        Me.BtnCis_TitulZa.AutoTranslate = True
        Me.BtnCis_TitulZa.ForeColor = System.Drawing.Color.Black
        Me.BtnCis_TitulZa.Location = New System.Drawing.Point(219, 78)
        Me.BtnCis_TitulZa.Name = "BtnCis_TitulZa"
        Me.BtnCis_TitulZa.Size = New System.Drawing.Size(21, 19)
        Me.BtnCis_TitulZa.TabIndex = 295
        Me.BtnCis_TitulZa.TabStop = False
        '
        'TxtPoznamky
        '
        Me.TxtPoznamky.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtPoznamky.AutoTranslate = True
        Me.TxtPoznamky.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtPoznamky.Location = New System.Drawing.Point(129, 333)
        Me.TxtPoznamky.Multiline = True
        Me.TxtPoznamky.Name = "TxtPoznamky"
        Me.TxtPoznamky.Size = New System.Drawing.Size(527, 71)
        Me.TxtPoznamky.TabIndex = 15
        '
        'BtnCis_FunkceVykonna
        '
        Me.BtnCis_FunkceVykonna.AutoTranslate = True
        Me.BtnCis_FunkceVykonna.ForeColor = System.Drawing.Color.Black
        Me.BtnCis_FunkceVykonna.Location = New System.Drawing.Point(341, 173)
        Me.BtnCis_FunkceVykonna.Name = "BtnCis_FunkceVykonna"
        Me.BtnCis_FunkceVykonna.Size = New System.Drawing.Size(21, 19)
        Me.BtnCis_FunkceVykonna.TabIndex = 290
        Me.BtnCis_FunkceVykonna.TabStop = False
        '
        'TxtOsloveni
        '
        Me.TxtOsloveni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOsloveni.AutoTranslate = True
        Me.TxtOsloveni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtOsloveni.Location = New System.Drawing.Point(129, 129)
        Me.TxtOsloveni.Name = "TxtOsloveni"
        Me.TxtOsloveni.Size = New System.Drawing.Size(527, 19)
        Me.TxtOsloveni.TabIndex = 6
        '
        'Label6
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance5
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(13, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(114, 19)
        Me.Label6.TabIndex = 283
        Me.Label6.Tag = "<LS:610#>"
        Me.Label6.Text = "Funkce : "
        '
        'BtnCis_Funkce
        '
        Me.BtnCis_Funkce.AutoTranslate = True
        Me.BtnCis_Funkce.Location = New System.Drawing.Point(341, 151)
        Me.BtnCis_Funkce.Name = "BtnCis_Funkce"
        Me.BtnCis_Funkce.Size = New System.Drawing.Size(21, 19)
        Me.BtnCis_Funkce.TabIndex = 288
        Me.BtnCis_Funkce.TabStop = False
        '
        'Label3
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance6
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(13, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 18)
        Me.Label3.TabIndex = 287
        Me.Label3.Tag = "<LS:604#>"
        Me.Label3.Text = "Křestní jméno :"
        '
        'Label2
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance7
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(13, 240)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(114, 19)
        Me.Label2.TabIndex = 285
        Me.Label2.Tag = "<LS:614#>"
        Me.Label2.Text = "Datum narození : "
        '
        'TxtPrijmeni
        '
        Me.TxtPrijmeni.AutoTranslate = True
        Me.TxtPrijmeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPrijmeni.Location = New System.Drawing.Point(129, 56)
        Me.TxtPrijmeni.Name = "TxtPrijmeni"
        Me.TxtPrijmeni.Size = New System.Drawing.Size(233, 19)
        Me.TxtPrijmeni.TabIndex = 2
        '
        'ChkPosilatSMS
        '
        Me.ChkPosilatSMS.AutoTranslate = True
        Me.ChkPosilatSMS.BackColor = System.Drawing.Color.Transparent
        Me.ChkPosilatSMS.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkPosilatSMS.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkPosilatSMS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkPosilatSMS.Location = New System.Drawing.Point(129, 265)
        Me.ChkPosilatSMS.Name = "ChkPosilatSMS"
        Me.ChkPosilatSMS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkPosilatSMS.Size = New System.Drawing.Size(208, 22)
        Me.ChkPosilatSMS.TabIndex = 12
        Me.ChkPosilatSMS.Tag = ""
        Me.ChkPosilatSMS.Text = "Posílat SMS zprávy"
        '
        'Label13
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label13.Appearance = Appearance8
        Me.Label13.AutoTranslate = True
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(13, 195)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(114, 19)
        Me.Label13.TabIndex = 281
        Me.Label13.Tag = "<LS:612#>"
        Me.Label13.Text = "Oddělení : "
        '
        'CboFunkce
        '
        Me.CboFunkce.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboFunkce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboFunkce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboFunkce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFunkce.Location = New System.Drawing.Point(129, 151)
        Me.CboFunkce.Name = "CboFunkce"
        Me.CboFunkce.Size = New System.Drawing.Size(210, 19)
        Me.CboFunkce.TabIndex = 7
        '
        'CboJazyk
        '
        Me.CboJazyk.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboJazyk.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboJazyk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboJazyk.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboJazyk.Location = New System.Drawing.Point(129, 217)
        Me.CboJazyk.Name = "CboJazyk"
        Me.CboJazyk.Size = New System.Drawing.Size(64, 19)
        Me.CboJazyk.TabIndex = 10
        '
        'Option2
        '
        Me.Option2.AutoTranslate = True
        Me.Option2.BackColor = System.Drawing.Color.Transparent
        Me.Option2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Option2.ForeColor = System.Drawing.Color.Black
        Me.Option2.Location = New System.Drawing.Point(251, 12)
        Me.Option2.Name = "Option2"
        Me.Option2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option2.Size = New System.Drawing.Size(49, 19)
        Me.Option2.TabIndex = 4
        Me.Option2.TabStop = True
        Me.Option2.Tag = "<LS:607#>"
        Me.Option2.Text = "Muž"
        Me.Option2.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance9
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(13, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 18)
        Me.Label4.TabIndex = 289
        Me.Label4.Tag = "<LS:605#>"
        Me.Label4.Text = "Příjmení :"
        '
        'Label8
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance10
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(13, 217)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(114, 19)
        Me.Label8.TabIndex = 284
        Me.Label8.Tag = "<LS:613#>"
        Me.Label8.Text = "Komunikační jazyk : "
        '
        'CboOddeleni
        '
        Me.CboOddeleni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboOddeleni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboOddeleni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboOddeleni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboOddeleni.Location = New System.Drawing.Point(129, 195)
        Me.CboOddeleni.Name = "CboOddeleni"
        Me.CboOddeleni.Size = New System.Drawing.Size(210, 19)
        Me.CboOddeleni.TabIndex = 9
        '
        'ChkPosilatPostu
        '
        Me.ChkPosilatPostu.AutoTranslate = True
        Me.ChkPosilatPostu.BackColor = System.Drawing.Color.Transparent
        Me.ChkPosilatPostu.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkPosilatPostu.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkPosilatPostu.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkPosilatPostu.Location = New System.Drawing.Point(129, 287)
        Me.ChkPosilatPostu.Name = "ChkPosilatPostu"
        Me.ChkPosilatPostu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkPosilatPostu.Size = New System.Drawing.Size(208, 20)
        Me.ChkPosilatPostu.TabIndex = 13
        Me.ChkPosilatPostu.Tag = ""
        Me.ChkPosilatPostu.Text = "Posílat korespondenci"
        '
        'DT_Narozeni
        '
        Me.DT_Narozeni.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.DT_Narozeni.AlwaysInEditMode = True
        Me.DT_Narozeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Narozeni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.DT_Narozeni.DropDownCalendarAlignment = Infragistics.Win.DropDownListAlignment.Right
        Me.DT_Narozeni.FormatString = "dd.MM.yyyy"
        Me.DT_Narozeni.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DT_Narozeni.Location = New System.Drawing.Point(129, 240)
        Me.DT_Narozeni.Name = "DT_Narozeni"
        Me.DT_Narozeni.Size = New System.Drawing.Size(233, 19)
        Me.DT_Narozeni.TabIndex = 11
        '
        'CboTitulZa
        '
        Me.CboTitulZa.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboTitulZa.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTitulZa.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboTitulZa.Location = New System.Drawing.Point(129, 78)
        Me.CboTitulZa.MaxDropDownItems = 15
        Me.CboTitulZa.Name = "CboTitulZa"
        Me.CboTitulZa.Size = New System.Drawing.Size(88, 19)
        Me.CboTitulZa.TabIndex = 3
        '
        'TxtJmeno
        '
        Me.TxtJmeno.AutoTranslate = True
        Me.TxtJmeno.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtJmeno.Location = New System.Drawing.Point(129, 34)
        Me.TxtJmeno.Name = "TxtJmeno"
        Me.TxtJmeno.Size = New System.Drawing.Size(233, 19)
        Me.TxtJmeno.TabIndex = 1
        '
        'Option1
        '
        Me.Option1.AutoTranslate = True
        Me.Option1.BackColor = System.Drawing.Color.Transparent
        Me.Option1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Option1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Option1.ForeColor = System.Drawing.Color.Black
        Me.Option1.Location = New System.Drawing.Point(306, 12)
        Me.Option1.Name = "Option1"
        Me.Option1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Option1.Size = New System.Drawing.Size(56, 19)
        Me.Option1.TabIndex = 5
        Me.Option1.TabStop = True
        Me.Option1.Tag = "<LS:608#>"
        Me.Option1.Text = "Žena"
        Me.Option1.UseVisualStyleBackColor = False
        '
        'CboTitulPred
        '
        Me.CboTitulPred.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboTitulPred.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTitulPred.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboTitulPred.Location = New System.Drawing.Point(129, 12)
        Me.CboTitulPred.MaxDropDownItems = 15
        Me.CboTitulPred.Name = "CboTitulPred"
        Me.CboTitulPred.Size = New System.Drawing.Size(88, 19)
        Me.CboTitulPred.TabIndex = 0
        '
        'CboFunkceVykonna
        '
        Me.CboFunkceVykonna.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.CboFunkceVykonna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboFunkceVykonna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboFunkceVykonna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboFunkceVykonna.Location = New System.Drawing.Point(129, 173)
        Me.CboFunkceVykonna.Name = "CboFunkceVykonna"
        Me.CboFunkceVykonna.Size = New System.Drawing.Size(210, 19)
        Me.CboFunkceVykonna.TabIndex = 8
        '
        'BtnCis_Oddeleni
        '
        Me.BtnCis_Oddeleni.AutoTranslate = True
        Me.BtnCis_Oddeleni.ForeColor = System.Drawing.Color.Black
        Me.BtnCis_Oddeleni.Location = New System.Drawing.Point(341, 195)
        Me.BtnCis_Oddeleni.Name = "BtnCis_Oddeleni"
        Me.BtnCis_Oddeleni.Size = New System.Drawing.Size(21, 19)
        Me.BtnCis_Oddeleni.TabIndex = 292
        Me.BtnCis_Oddeleni.TabStop = False
        '
        'Label10
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance11
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(13, 129)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(114, 19)
        Me.Label10.TabIndex = 280
        Me.Label10.Tag = "<LS:609#>"
        Me.Label10.Text = "Oslovení : "
        '
        'ChkTisknoutJmeno
        '
        Me.ChkTisknoutJmeno.AutoTranslate = True
        Me.ChkTisknoutJmeno.BackColor = System.Drawing.Color.Transparent
        Me.ChkTisknoutJmeno.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkTisknoutJmeno.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChkTisknoutJmeno.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ChkTisknoutJmeno.Location = New System.Drawing.Point(129, 304)
        Me.ChkTisknoutJmeno.Name = "ChkTisknoutJmeno"
        Me.ChkTisknoutJmeno.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChkTisknoutJmeno.Size = New System.Drawing.Size(208, 24)
        Me.ChkTisknoutJmeno.TabIndex = 14
        Me.ChkTisknoutJmeno.Tag = "<LS:616#>"
        Me.ChkTisknoutJmeno.Text = "Tisknout jméno na adresní štítek"
        '
        'BtnCis_TitulPred
        '
        Me.BtnCis_TitulPred.AutoTranslate = True
        Me.BtnCis_TitulPred.ForeColor = System.Drawing.Color.Black
        Me.BtnCis_TitulPred.Location = New System.Drawing.Point(219, 12)
        Me.BtnCis_TitulPred.Name = "BtnCis_TitulPred"
        Me.BtnCis_TitulPred.Size = New System.Drawing.Size(21, 19)
        Me.BtnCis_TitulPred.TabIndex = 293
        Me.BtnCis_TitulPred.TabStop = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.AX_Kontakty_Telefony1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(671, 418)
        '
        'AX_Kontakty_Telefony1
        '
        Me.AX_Kontakty_Telefony1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Kontakty_Telefony1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Kontakty_Telefony1.Name = "AX_Kontakty_Telefony1"
        Me.AX_Kontakty_Telefony1.Size = New System.Drawing.Size(671, 418)
        Me.AX_Kontakty_Telefony1.TabIndex = 297
        Me.AX_Kontakty_Telefony1.Tag = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.ImageView1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(671, 418)
        '
        'ImageView1
        '
        Me.ImageView1.Border = False
        Me.ImageView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ImageView1.Location = New System.Drawing.Point(0, 0)
        Me.ImageView1.Name = "ImageView1"
        Me.ImageView1.Size = New System.Drawing.Size(671, 418)
        Me.ImageView1.TabIndex = 296
        Me.ImageView1.ViewControlButtons = True
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtNPTelefon)
        Me.UltraTabPageControl3.Controls.Add(Me.ILabel4)
        Me.UltraTabPageControl3.Controls.Add(Me.chkNPSendEmail)
        Me.UltraTabPageControl3.Controls.Add(Me.txtNPEmail)
        Me.UltraTabPageControl3.Controls.Add(Me.ILabel3)
        Me.UltraTabPageControl3.Controls.Add(Me.chkAllowTaskPayment)
        Me.UltraTabPageControl3.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl3.Controls.Add(Me.txtNPPassword)
        Me.UltraTabPageControl3.Controls.Add(Me.ILabel2)
        Me.UltraTabPageControl3.Controls.Add(Me.txtNPLogin)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(671, 418)
        '
        'txtNPTelefon
        '
        Me.txtNPTelefon.AutoTranslate = True
        Me.txtNPTelefon.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNPTelefon.Location = New System.Drawing.Point(133, 140)
        Me.txtNPTelefon.MaxLength = 15
        Me.txtNPTelefon.Name = "txtNPTelefon"
        Me.txtNPTelefon.Size = New System.Drawing.Size(155, 19)
        Me.txtNPTelefon.TabIndex = 298
        '
        'ILabel4
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance12
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel4.Location = New System.Drawing.Point(17, 142)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(110, 18)
        Me.ILabel4.TabIndex = 299
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "Telefon"
        '
        'chkNPSendEmail
        '
        Me.chkNPSendEmail.AutoTranslate = True
        Me.chkNPSendEmail.Location = New System.Drawing.Point(133, 92)
        Me.chkNPSendEmail.Name = "chkNPSendEmail"
        Me.chkNPSendEmail.Size = New System.Drawing.Size(233, 20)
        Me.chkNPSendEmail.TabIndex = 297
        Me.chkNPSendEmail.Text = "Odesílat informační email"
        '
        'txtNPEmail
        '
        Me.txtNPEmail.AutoTranslate = True
        Me.txtNPEmail.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNPEmail.Location = New System.Drawing.Point(133, 118)
        Me.txtNPEmail.MaxLength = 150
        Me.txtNPEmail.Name = "txtNPEmail"
        Me.txtNPEmail.Size = New System.Drawing.Size(233, 19)
        Me.txtNPEmail.TabIndex = 295
        '
        'ILabel3
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance13
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Location = New System.Drawing.Point(17, 120)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(110, 18)
        Me.ILabel3.TabIndex = 296
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Emailová adresa"
        '
        'chkAllowTaskPayment
        '
        Me.chkAllowTaskPayment.AutoTranslate = True
        Me.chkAllowTaskPayment.Location = New System.Drawing.Point(133, 64)
        Me.chkAllowTaskPayment.Name = "chkAllowTaskPayment"
        Me.chkAllowTaskPayment.Size = New System.Drawing.Size(233, 20)
        Me.chkAllowTaskPayment.TabIndex = 294
        Me.chkAllowTaskPayment.Text = "Možnost potvrdit placené úlohy"
        '
        'ILabel1
        '
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance14
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Location = New System.Drawing.Point(17, 18)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(114, 18)
        Me.ILabel1.TabIndex = 292
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Login"
        '
        'txtNPPassword
        '
        Me.txtNPPassword.AutoTranslate = True
        Me.txtNPPassword.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNPPassword.Location = New System.Drawing.Point(133, 38)
        Me.txtNPPassword.MaxLength = 50
        Me.txtNPPassword.Name = "txtNPPassword"
        Me.txtNPPassword.Size = New System.Drawing.Size(233, 19)
        Me.txtNPPassword.TabIndex = 291
        '
        'ILabel2
        '
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance15
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Location = New System.Drawing.Point(17, 40)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(114, 18)
        Me.ILabel2.TabIndex = 293
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Heslo"
        '
        'txtNPLogin
        '
        Me.txtNPLogin.AutoTranslate = True
        Me.txtNPLogin.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNPLogin.Location = New System.Drawing.Point(133, 16)
        Me.txtNPLogin.MaxLength = 50
        Me.txtNPLogin.Name = "txtNPLogin"
        Me.txtNPLogin.Size = New System.Drawing.Size(233, 19)
        Me.txtNPLogin.TabIndex = 290
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.tbPhones_Customer)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(193, 35)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(671, 418)
        Me.Panel4.TabIndex = 0
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom37
        Appearance16.BorderColor = System.Drawing.Color.DarkGray
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.Gainsboro
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance17
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance18.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance18.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance18
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl24)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl3)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(0, 0)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(671, 418)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Excel
        Appearance35.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance35
        Me.tbPhones_Customer.TabIndex = 343
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "Base"
        UltraTab1.TabPage = Me.UltraTabPageControl24
        UltraTab1.Text = "Obecné"
        UltraTab2.Key = "Contacts"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Kontakty"
        UltraTab4.Key = "Images"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "Fotografie"
        UltraTab6.Key = "ClientZoneOptions"
        UltraTab6.TabPage = Me.UltraTabPageControl3
        UltraTab6.Text = "Přístup do NP"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab4, UltraTab6})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Excel
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(671, 418)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2015, 12, 6, 21, 34, 44, 562)
        Me.ICaptionEditForm1.DateTo = New Date(2015, 12, 6, 21, 34, 44, 562)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.[Default]
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Casual_Man_Red_Male
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(24, 24)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(864, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.DefaultValue
        Me.ICaptionEditForm1.TabIndex = 10004
        Me.ICaptionEditForm1.Text = "Karta osoby"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'IFormNavigator1
        '
        Me.IFormNavigator1.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.AnimationEnabled = False
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance34.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance34.FontData.Name = "Calibri"
        Appearance34.FontData.SizeInPoints = 10.0!
        Me.IFormNavigator1.Appearance = Appearance34
        Me.IFormNavigator1.AutoTranslate = True
        Me.IFormNavigator1.Dock = System.Windows.Forms.DockStyle.Left
        UltraExplorerBarItem1.Key = "Base"
        UltraExplorerBarItem1.Text = "Obecné informace"
        UltraExplorerBarItem2.Key = "Contacts"
        UltraExplorerBarItem2.Text = "Kontakty"
        UltraExplorerBarItem3.Key = "Images"
        UltraExplorerBarItem3.Text = "Fotografie"
        UltraExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3})
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        UltraExplorerBarGroup1.Settings.AppearancesSmall.HeaderAppearance = Appearance21
        UltraExplorerBarGroup1.Text = "Osoba"
        UltraExplorerBarItem4.Key = "ClientZoneOptions"
        UltraExplorerBarItem4.Text = "Nastavení"
        UltraExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem4})
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        UltraExplorerBarGroup2.Settings.AppearancesSmall.HeaderAppearance = Appearance22
        UltraExplorerBarGroup2.Text = "Klientská zóna"
        Me.IFormNavigator1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2})
        Me.IFormNavigator1.GroupSettings.AllowDrag = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.AllowItemDrop = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.AllowItemUncheck = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BorderColor = System.Drawing.Color.Transparent
        Appearance25.FontData.BoldAsString = "True"
        Me.IFormNavigator1.GroupSettings.AppearancesLarge.HeaderAppearance = Appearance25
        Appearance26.BorderColor = System.Drawing.Color.Transparent
        Appearance26.BorderColor2 = System.Drawing.Color.Transparent
        Appearance26.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.FontData.UnderlineAsString = "False"
        Me.IFormNavigator1.GroupSettings.AppearancesLarge.HeaderHotTrackAppearance = Appearance26
        Appearance27.BorderColor = System.Drawing.Color.Transparent
        Appearance27.FontData.BoldAsString = "True"
        Me.IFormNavigator1.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance27
        Appearance28.BorderColor = System.Drawing.Color.Transparent
        Appearance28.BorderColor2 = System.Drawing.Color.Transparent
        Appearance28.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.FontData.UnderlineAsString = "False"
        Me.IFormNavigator1.GroupSettings.AppearancesSmall.HeaderHotTrackAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Me.IFormNavigator1.GroupSettings.AppearancesSmall.ItemAreaAppearance = Appearance29
        Me.IFormNavigator1.GroupSettings.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.None
        Me.IFormNavigator1.GroupSettings.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.IFormNavigator1.GroupSettings.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.IFormNavigator1.GroupSettings.ItemAreaInnerMargins.Bottom = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaInnerMargins.Left = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaInnerMargins.Right = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaInnerMargins.Top = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaOuterMargins.Bottom = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaOuterMargins.Left = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaOuterMargins.Right = 0
        Me.IFormNavigator1.GroupSettings.ItemAreaOuterMargins.Top = 0
        Me.IFormNavigator1.GroupSettings.ShowExpansionIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.Office2010
        Me.IFormNavigator1.GroupSpacing = 0
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance30.FontData.BoldAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.ActiveAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance31.FontData.BoldAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.Appearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(241, Byte), Integer))
        Appearance32.FontData.BoldAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.CheckedAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance33.FontData.BoldAsString = "False"
        Appearance33.FontData.UnderlineAsString = "False"
        Me.IFormNavigator1.ItemSettings.AppearancesSmall.HotTrackAppearance = Appearance33
        Me.IFormNavigator1.ItemSettings.Height = 35
        Me.IFormNavigator1.ItemSettings.HotTrackBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.IFormNavigator1.ItemSettings.HotTrackStyle = Infragistics.Win.UltraWinExplorerBar.ItemHotTrackStyle.Office2010
        Me.IFormNavigator1.ItemSettings.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.[True]
        Me.IFormNavigator1.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.OutlookNavigationPaneButton
        Me.IFormNavigator1.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.Location = New System.Drawing.Point(0, 35)
        Me.IFormNavigator1.Margins.Bottom = 0
        Me.IFormNavigator1.Margins.Left = 0
        Me.IFormNavigator1.Margins.Right = 0
        Me.IFormNavigator1.Margins.Top = 0
        Me.IFormNavigator1.Name = "IFormNavigator1"
        Me.IFormNavigator1.Size = New System.Drawing.Size(187, 418)
        Me.IFormNavigator1.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.OutlookNavigationPane
        Me.IFormNavigator1.TabIndex = 10005
        Me.IFormNavigator1.TextRenderingMode = Infragistics.Win.TextRenderingMode.ClearTypeGridFit
        Me.IFormNavigator1.UseAppStyling = False
        Me.IFormNavigator1.UseLargeGroupHeaderImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.IFormNavigator1.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2010
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Location = New System.Drawing.Point(187, 35)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 0
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 418)
        Me.IFormSplitter1.TabIndex = 10006
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmKartaOsoby
        '
        Me.AcceptButtonText = "Uložit"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButtonText = "Storno"
        Me.ClientSize = New System.Drawing.Size(864, 497)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.IFormSplitter1)
        Me.Controls.Add(Me.IFormNavigator1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(880, 530)
        Me.Name = "frmKartaOsoby"
        Me.Text = "Karta osoby"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.IFormNavigator1, 0)
        Me.Controls.SetChildIndex(Me.IFormSplitter1, 0)
        Me.Controls.SetChildIndex(Me.Panel4, 0)
        Me.UltraTabPageControl24.ResumeLayout(False)
        Me.UltraTabPageControl24.PerformLayout()
        CType(Me.TxtPoznamky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtOsloveni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrijmeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPosilatSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFunkce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboJazyk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboOddeleni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPosilatPostu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Narozeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTitulZa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtJmeno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTitulPred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboFunkceVykonna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkTisknoutJmeno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.txtNPTelefon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNPSendEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNPEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAllowTaskPayment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNPPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNPLogin, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        CType(Me.IFormNavigator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents ChkPosilatSMS As Ixleza.Controls.IStandardCheckBox
    Public WithEvents Option2 As Ixleza.Controls.IStandardOption
    Public WithEvents ChkPosilatPostu As Ixleza.Controls.IStandardCheckBox
    Public WithEvents Option1 As Ixleza.Controls.IStandardOption
    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Public WithEvents ChkTisknoutJmeno As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboTitulPred As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents DT_Narozeni As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents CboJazyk As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtPrijmeni As Ixleza.Controls.ITextEditor
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCis_TitulZa As Ixleza.Controls.IStandardButton
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCis_FunkceVykonna As Ixleza.Controls.IStandardButton
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents CboOddeleni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtJmeno As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnCis_Oddeleni As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnCis_TitulPred As Ixleza.Controls.IStandardButton
    Friend WithEvents CboFunkceVykonna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboTitulZa As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents CboFunkce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCis_Funkce As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtOsloveni As Ixleza.Controls.ITextEditor
    Public WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents ImageView1 As Core.ImageView
    Friend WithEvents AX_Kontakty_Telefony1 As AX_Kontakty_Telefony
    Friend WithEvents TxtPoznamky As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkAllowTaskPayment As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtNPPassword As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtNPLogin As Ixleza.Controls.ITextEditor
    Friend WithEvents txtNPTelefon As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents chkNPSendEmail As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtNPEmail As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents IFormNavigator1 As Ixleza.Controls.IFormNavigator
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
End Class
