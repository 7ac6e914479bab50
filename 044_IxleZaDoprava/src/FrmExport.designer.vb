Partial Class FrmExport
    Inherits Ixleza.Controls.IForm

    Friend WithEvents FrmExport_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabControl4 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkUseWebService As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtWebServiceURL As System.Windows.Forms.TextBox
    Friend WithEvents txt_RemoteDir As System.Windows.Forms.TextBox
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance9 As New Infragistics.Win.Appearance
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ChkEmail = New Ixleza.Controls.IStandardCheckBox
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.TxtPro = New System.Windows.Forms.TextBox
        Me.TxtZprava = New System.Windows.Forms.TextBox
        Me.TxtPredmet = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.TxtUmisteni = New Ixleza.Controls.ITextEditor
        Me.Cbo_Format = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.BtnBrowse = New Ixleza.Controls.IStandardButton
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txt_password = New System.Windows.Forms.TextBox
        Me.lbl_password = New Ixleza.Controls.ILabel
        Me.txt_username = New System.Windows.Forms.TextBox
        Me.lbl_username = New Ixleza.Controls.ILabel
        Me.chckftp = New Ixleza.Controls.IStandardCheckBox
        Me.lbl_server = New Ixleza.Controls.ILabel
        Me.txt_server = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtWebServiceURL = New System.Windows.Forms.TextBox
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.chkUseWebService = New Ixleza.Controls.IStandardCheckBox
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControl3 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.FrmExport_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraTabControl4 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.txt_RemoteDir = New System.Windows.Forms.TextBox
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.ChkEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TxtUmisteni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_Format, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.chckftp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.chkUseWebService, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl3.SuspendLayout()
        Me.FrmExport_Fill_Panel.SuspendLayout()
        CType(Me.UltraTabControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.ChkEmail)
        Me.UltraTabPageControl6.Controls.Add(Me.Label5)
        Me.UltraTabPageControl6.Controls.Add(Me.Label3)
        Me.UltraTabPageControl6.Controls.Add(Me.Label4)
        Me.UltraTabPageControl6.Controls.Add(Me.TxtPro)
        Me.UltraTabPageControl6.Controls.Add(Me.TxtZprava)
        Me.UltraTabPageControl6.Controls.Add(Me.TxtPredmet)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(400, 141)
        '
        'ChkEmail
        '
        Me.ChkEmail.AutoTranslate = True
        Me.ChkEmail.Location = New System.Drawing.Point(129, 10)
        Me.ChkEmail.Name = "ChkEmail"
        Me.ChkEmail.Size = New System.Drawing.Size(264, 20)
        Me.ChkEmail.TabIndex = 266
        Me.ChkEmail.Tag = "<LS:29#>"
        Me.ChkEmail.Text = "Odeslat emailem"
        '
        'Label5
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance1
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(8, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 20)
        Me.Label5.TabIndex = 273
        Me.Label5.Tag = "<LS:32#>"
        Me.Label5.Text = "Zpráva :"
        '
        'Label3
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance3
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(6, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(116, 20)
        Me.Label3.TabIndex = 271
        Me.Label3.Tag = "<LS:30#>"
        Me.Label3.Text = "Příjemce :"
        '
        'Label4
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance4
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(6, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(116, 20)
        Me.Label4.TabIndex = 272
        Me.Label4.Tag = "<LS:31#>"
        Me.Label4.Text = "Předmět :"
        '
        'TxtPro
        '
        Me.TxtPro.Location = New System.Drawing.Point(129, 34)
        Me.TxtPro.Name = "TxtPro"
        Me.TxtPro.Size = New System.Drawing.Size(266, 20)
        Me.TxtPro.TabIndex = 268
        '
        'TxtZprava
        '
        Me.TxtZprava.Location = New System.Drawing.Point(129, 76)
        Me.TxtZprava.Multiline = True
        Me.TxtZprava.Name = "TxtZprava"
        Me.TxtZprava.Size = New System.Drawing.Size(266, 56)
        Me.TxtZprava.TabIndex = 270
        '
        'TxtPredmet
        '
        Me.TxtPredmet.Location = New System.Drawing.Point(129, 54)
        Me.TxtPredmet.Name = "TxtPredmet"
        Me.TxtPredmet.Size = New System.Drawing.Size(266, 20)
        Me.TxtPredmet.TabIndex = 269
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtUmisteni)
        Me.UltraTabPageControl1.Controls.Add(Me.Cbo_Format)
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.BtnBrowse)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(398, 105)
        '
        'Label1
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance5
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(6, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Tag = "<LS:26#>"
        Me.Label1.Text = "Umístění souboru :"
        '
        'TxtUmisteni
        '
        Me.TxtUmisteni.AutoTranslate = True
        Me.TxtUmisteni.Location = New System.Drawing.Point(129, 28)
        Me.TxtUmisteni.Multiline = True
        Me.TxtUmisteni.Name = "TxtUmisteni"
        Me.TxtUmisteni.Size = New System.Drawing.Size(266, 34)
        Me.TxtUmisteni.TabIndex = 7
        Me.TxtUmisteni.Text = "H:\"
        '
        'Cbo_Format
        '
        Me.Cbo_Format.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.Cbo_Format.Location = New System.Drawing.Point(129, 6)
        Me.Cbo_Format.Name = "Cbo_Format"
        Me.Cbo_Format.Size = New System.Drawing.Size(266, 21)
        Me.Cbo_Format.TabIndex = 261
        '
        'Label2
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance2
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(6, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 20)
        Me.Label2.TabIndex = 262
        Me.Label2.Tag = "<LS:25#>"
        Me.Label2.Text = "Formát exportu :"
        '
        'BtnBrowse
        '
        Me.BtnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnBrowse.AutoTranslate = True
        Me.BtnBrowse.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnBrowse.Location = New System.Drawing.Point(129, 70)
        Me.BtnBrowse.Name = "BtnBrowse"
        Me.BtnBrowse.ShowOutline = False
        Me.BtnBrowse.Size = New System.Drawing.Size(268, 28)
        Me.BtnBrowse.TabIndex = 265
        Me.BtnBrowse.Tag = "<LS:27#>"
        Me.BtnBrowse.Text = "Vybrat jiné umístění pro export"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txt_RemoteDir)
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.txt_password)
        Me.UltraTabPageControl2.Controls.Add(Me.lbl_password)
        Me.UltraTabPageControl2.Controls.Add(Me.txt_username)
        Me.UltraTabPageControl2.Controls.Add(Me.lbl_username)
        Me.UltraTabPageControl2.Controls.Add(Me.chckftp)
        Me.UltraTabPageControl2.Controls.Add(Me.lbl_server)
        Me.UltraTabPageControl2.Controls.Add(Me.txt_server)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(400, 126)
        '
        'txt_password
        '
        Me.txt_password.Location = New System.Drawing.Point(129, 76)
        Me.txt_password.Name = "txt_password"
        Me.txt_password.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_password.Size = New System.Drawing.Size(266, 20)
        Me.txt_password.TabIndex = 275
        '
        'lbl_password
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.lbl_password.Appearance = Appearance6
        Me.lbl_password.AutoSize = True
        Me.lbl_password.AutoTranslate = True
        Me.lbl_password.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl_password.Location = New System.Drawing.Point(23, 79)
        Me.lbl_password.Name = "lbl_password"
        Me.lbl_password.Size = New System.Drawing.Size(99, 14)
        Me.lbl_password.TabIndex = 274
        Me.lbl_password.Tag = "<LS:37#>"
        Me.lbl_password.Text = "Uživatelské heslo :"
        '
        'txt_username
        '
        Me.txt_username.Location = New System.Drawing.Point(129, 55)
        Me.txt_username.Name = "txt_username"
        Me.txt_username.Size = New System.Drawing.Size(266, 20)
        Me.txt_username.TabIndex = 273
        '
        'lbl_username
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.lbl_username.Appearance = Appearance10
        Me.lbl_username.AutoSize = True
        Me.lbl_username.AutoTranslate = True
        Me.lbl_username.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl_username.Location = New System.Drawing.Point(23, 58)
        Me.lbl_username.Name = "lbl_username"
        Me.lbl_username.Size = New System.Drawing.Size(99, 14)
        Me.lbl_username.TabIndex = 272
        Me.lbl_username.Tag = "<LS:36#>"
        Me.lbl_username.Text = "Uživatelské jméno:"
        '
        'chckftp
        '
        Me.chckftp.AutoTranslate = True
        Me.chckftp.Location = New System.Drawing.Point(129, 10)
        Me.chckftp.Name = "chckftp"
        Me.chckftp.Size = New System.Drawing.Size(264, 20)
        Me.chckftp.TabIndex = 266
        Me.chckftp.Tag = "<LS:34#>"
        Me.chckftp.Text = "Odeslat pomoci FTP"
        '
        'lbl_server
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.lbl_server.Appearance = Appearance7
        Me.lbl_server.AutoSize = True
        Me.lbl_server.AutoTranslate = True
        Me.lbl_server.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl_server.Location = New System.Drawing.Point(57, 37)
        Me.lbl_server.Name = "lbl_server"
        Me.lbl_server.Size = New System.Drawing.Size(65, 14)
        Me.lbl_server.TabIndex = 271
        Me.lbl_server.Tag = "<LS:35#>"
        Me.lbl_server.Text = "Server FTP:"
        '
        'txt_server
        '
        Me.txt_server.Location = New System.Drawing.Point(129, 34)
        Me.txt_server.Name = "txt_server"
        Me.txt_server.Size = New System.Drawing.Size(266, 20)
        Me.txt_server.TabIndex = 268
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtWebServiceURL)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl3.Controls.Add(Me.chkUseWebService)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(400, 67)
        '
        'txtWebServiceURL
        '
        Me.txtWebServiceURL.Location = New System.Drawing.Point(129, 33)
        Me.txtWebServiceURL.Name = "txtWebServiceURL"
        Me.txtWebServiceURL.Size = New System.Drawing.Size(266, 20)
        Me.txtWebServiceURL.TabIndex = 276
        '
        'UltraLabel1
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance8
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 36)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(116, 20)
        Me.UltraLabel1.TabIndex = 276
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "WebService URL :"
        '
        'chkUseWebService
        '
        Me.chkUseWebService.AutoTranslate = True
        Me.chkUseWebService.Location = New System.Drawing.Point(129, 10)
        Me.chkUseWebService.Name = "chkUseWebService"
        Me.chkUseWebService.Size = New System.Drawing.Size(264, 20)
        Me.chkUseWebService.TabIndex = 266
        Me.chkUseWebService.Tag = ""
        Me.chkUseWebService.Text = "Odeslat pomoci WebServices"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(336, 553)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(82, 28)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Tag = "<LS:39#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(250, 553)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 4
        Me.BtnOK.Tag = "<LS:38#>"
        Me.BtnOK.Text = "Odeslat"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Location = New System.Drawing.Point(6, 138)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage6
        Me.UltraTabControl1.Size = New System.Drawing.Size(402, 162)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WorksheetFillEditors
        Me.UltraTabControl1.TabIndex = 358
        UltraTab1.Key = "INF"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Odeslání emailem"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.Tag = "<LS:28#>"
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage6
        '
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(400, 141)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.AutoTranslate = True
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl2.Location = New System.Drawing.Point(6, 6)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl2.Size = New System.Drawing.Size(400, 126)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WorksheetFillEditors
        Me.UltraTabControl2.TabIndex = 359
        UltraTab4.Key = "INF"
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Typ a umístění exportu"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4})
        Me.UltraTabControl2.Tag = "<LS:24#>"
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(398, 105)
        '
        'UltraTabControl3
        '
        Me.UltraTabControl3.AutoTranslate = True
        Me.UltraTabControl3.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl3.Location = New System.Drawing.Point(6, 306)
        Me.UltraTabControl3.Name = "UltraTabControl3"
        Me.UltraTabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl3.Size = New System.Drawing.Size(402, 147)
        Me.UltraTabControl3.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WorksheetFillEditors
        Me.UltraTabControl3.TabIndex = 360
        UltraTab5.Key = "INF"
        UltraTab5.TabPage = Me.UltraTabPageControl2
        UltraTab5.Text = "Odeslání pomoci FTP"
        Me.UltraTabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5})
        Me.UltraTabControl3.Tag = "<LS:33#>"
        Me.UltraTabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(400, 126)
        '
        'FrmExport_Fill_Panel
        '
        Me.FrmExport_Fill_Panel.Controls.Add(Me.UltraTabControl4)
        Me.FrmExport_Fill_Panel.Controls.Add(Me.UltraTabControl3)
        Me.FrmExport_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.FrmExport_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.FrmExport_Fill_Panel.Controls.Add(Me.BtnCancel)
        Me.FrmExport_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmExport_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmExport_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmExport_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.FrmExport_Fill_Panel.Name = "FrmExport_Fill_Panel"
        Me.FrmExport_Fill_Panel.Size = New System.Drawing.Size(426, 589)
        Me.FrmExport_Fill_Panel.TabIndex = 0
        '
        'UltraTabControl4
        '
        Me.UltraTabControl4.AutoTranslate = True
        Me.UltraTabControl4.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl4.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl4.Location = New System.Drawing.Point(7, 459)
        Me.UltraTabControl4.Name = "UltraTabControl4"
        Me.UltraTabControl4.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl4.Size = New System.Drawing.Size(402, 88)
        Me.UltraTabControl4.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WorksheetFillEditors
        Me.UltraTabControl4.TabIndex = 361
        UltraTab2.Key = "INF"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Jiný způsob odeslání"
        Me.UltraTabControl4.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
        Me.UltraTabControl4.Tag = ""
        Me.UltraTabControl4.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(400, 67)
        '
        'txt_RemoteDir
        '
        Me.txt_RemoteDir.Location = New System.Drawing.Point(129, 97)
        Me.txt_RemoteDir.Name = "txt_RemoteDir"
        Me.txt_RemoteDir.Size = New System.Drawing.Size(266, 20)
        Me.txt_RemoteDir.TabIndex = 277
        '
        'ILabel1
        '
        Appearance9.TextHAlignAsString = "Right"
        Me.ILabel1.Appearance = Appearance9
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Location = New System.Drawing.Point(24, 100)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(98, 14)
        Me.ILabel1.TabIndex = 276
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Vzdálený adresář :"
        '
        'FrmExport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(426, 589)
        Me.Controls.Add(Me.FrmExport_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:23#>"
        Me.Text = "Export nákladových listů"
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.ChkEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.TxtUmisteni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_Format, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.chckftp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.chkUseWebService, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl3.ResumeLayout(False)
        Me.FrmExport_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraTabControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtUmisteni As Ixleza.Controls.ITextEditor
    Friend WithEvents Cbo_Format As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnBrowse As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkEmail As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents TxtPro As System.Windows.Forms.TextBox
    Friend WithEvents TxtPredmet As System.Windows.Forms.TextBox
    Friend WithEvents TxtZprava As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl3 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lbl_username As Ixleza.Controls.ILabel
    Friend WithEvents txt_server As System.Windows.Forms.TextBox
    Friend WithEvents txt_username As System.Windows.Forms.TextBox
    Friend WithEvents txt_password As System.Windows.Forms.TextBox
    Friend WithEvents lbl_server As Ixleza.Controls.ILabel
    Friend WithEvents lbl_password As Ixleza.Controls.ILabel
    Friend WithEvents chckftp As Ixleza.Controls.IStandardCheckBox
End Class
