<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicence
    Inherits Ixleza.Controls.NForm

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
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLicence))
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlLicenceItems1 = New Ixleza.Partneri.ctlLicenceItems()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlTaskTimeEditor1 = New Core.ctlTaskTimeEditor()
        Me.ILabel10 = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH2 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cboObdobi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkPeriodInfo = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.nmKopie2 = New Ixleza.Controls.INumericEditor()
        Me.ILabel9 = New Ixleza.Controls.ILabel()
        Me.nmKopie1 = New Ixleza.Controls.INumericEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.txtVPStanice = New Ixleza.Controls.ITextEditor()
        Me.chkAutoPrint = New Ixleza.Controls.IStandardCheckBox()
        Me.cboPrintReport2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel8 = New Ixleza.Controls.ILabel()
        Me.cboPrintReport1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel7 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkSendEmail = New Ixleza.Controls.IStandardCheckBox()
        Me.cboEmailReport = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel6 = New Ixleza.Controls.ILabel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.txtEmailBody = New Ixleza.Controls.ITextEditor()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.txtEmailSubject = New Ixleza.Controls.ITextEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.txtEmailAddress = New Ixleza.Controls.ITextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraLabel13 = New Ixleza.Controls.ILabel()
        Me.txtLicenceName = New Ixleza.Controls.ITextEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.lblTotal = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.cboObdobi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPeriodInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.nmKopie2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKopie1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVPStanice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAutoPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPrintReport2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPrintReport1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.chkSendEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboEmailReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailBody, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailSubject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        CType(Me.txtLicenceName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.cboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.CtlLicenceItems1)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(861, 376)
        '
        'CtlLicenceItems1
        '
        Me.CtlLicenceItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlLicenceItems1.Location = New System.Drawing.Point(0, 0)
        Me.CtlLicenceItems1.Name = "CtlLicenceItems1"
        Me.CtlLicenceItems1.Size = New System.Drawing.Size(861, 376)
        Me.CtlLicenceItems1.TabIndex = 0
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.CtlTaskTimeEditor1)
        Me.UltraTabPageControl8.Controls.Add(Me.ILabel10)
        Me.UltraTabPageControl8.Controls.Add(Me.MenuSplitterH2)
        Me.UltraTabPageControl8.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(627, 369)
        '
        'CtlTaskTimeEditor1
        '
        Me.CtlTaskTimeEditor1.BackColor = System.Drawing.SystemColors.Control
        Me.CtlTaskTimeEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTaskTimeEditor1.Location = New System.Drawing.Point(0, 96)
        Me.CtlTaskTimeEditor1.Name = "CtlTaskTimeEditor1"
        Me.CtlTaskTimeEditor1.Size = New System.Drawing.Size(627, 273)
        Me.CtlTaskTimeEditor1.TabIndex = 10004
        Me.CtlTaskTimeEditor1.ViewDayOfWeekSelector = False
        Me.CtlTaskTimeEditor1.ViewDesc = False
        Me.CtlTaskTimeEditor1.ViewOperators = True
        Me.CtlTaskTimeEditor1.ViewTimeLimit = False
        '
        'ILabel10
        '
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.SizeInPoints = 9.0!
        Appearance20.TextVAlignAsString = "Middle"
        Me.ILabel10.Appearance = Appearance20
        Me.ILabel10.AutoTranslate = True
        Me.ILabel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabel10.Location = New System.Drawing.Point(0, 73)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel10.Size = New System.Drawing.Size(627, 23)
        Me.ILabel10.TabIndex = 10010
        Me.ILabel10.Text = "Automatická fakturace"
        '
        'MenuSplitterH2
        '
        Me.MenuSplitterH2.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH2.Location = New System.Drawing.Point(0, 71)
        Me.MenuSplitterH2.Name = "MenuSplitterH2"
        Me.MenuSplitterH2.PaddingLeft = 0
        Me.MenuSplitterH2.PaddingRight = 0
        Me.MenuSplitterH2.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH2.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH2.Size = New System.Drawing.Size(627, 2)
        Me.MenuSplitterH2.TabIndex = 10009
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.cboObdobi)
        Me.Panel3.Controls.Add(Me.chkPeriodInfo)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(627, 71)
        Me.Panel3.TabIndex = 10005
        '
        'cboObdobi
        '
        Me.cboObdobi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboObdobi.Location = New System.Drawing.Point(212, 25)
        Me.cboObdobi.Name = "cboObdobi"
        Me.cboObdobi.Size = New System.Drawing.Size(280, 21)
        Me.cboObdobi.TabIndex = 10030
        '
        'chkPeriodInfo
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.chkPeriodInfo.Appearance = Appearance16
        Me.chkPeriodInfo.AutoTranslate = True
        Me.chkPeriodInfo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPeriodInfo.Location = New System.Drawing.Point(8, 25)
        Me.chkPeriodInfo.Name = "chkPeriodInfo"
        Me.chkPeriodInfo.Size = New System.Drawing.Size(198, 21)
        Me.chkPeriodInfo.TabIndex = 10030
        Me.chkPeriodInfo.Text = "Uvést na dokladu období:"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.nmKopie2)
        Me.UltraTabPageControl1.Controls.Add(Me.ILabel9)
        Me.UltraTabPageControl1.Controls.Add(Me.nmKopie1)
        Me.UltraTabPageControl1.Controls.Add(Me.Label3)
        Me.UltraTabPageControl1.Controls.Add(Me.txtVPStanice)
        Me.UltraTabPageControl1.Controls.Add(Me.chkAutoPrint)
        Me.UltraTabPageControl1.Controls.Add(Me.cboPrintReport2)
        Me.UltraTabPageControl1.Controls.Add(Me.ILabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.cboPrintReport1)
        Me.UltraTabPageControl1.Controls.Add(Me.ILabel7)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(627, 369)
        '
        'nmKopie2
        '
        Me.nmKopie2.AcceptNegative = False
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Me.nmKopie2.Appearance = Appearance35
        Me.nmKopie2.AutoRound = False
        Me.nmKopie2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmKopie2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmKopie2.FormatString = "#0"
        Me.nmKopie2.IsCurrencyEditor = False
        Me.nmKopie2.Location = New System.Drawing.Point(189, 116)
        Me.nmKopie2.MaskInput = "nnnn"
        Me.nmKopie2.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nmKopie2.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmKopie2.Name = "nmKopie2"
        Me.nmKopie2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.nmKopie2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmKopie2.Size = New System.Drawing.Size(64, 19)
        Me.nmKopie2.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmKopie2.TabIndex = 10033
        Me.nmKopie2.Value = 1.0R
        '
        'ILabel9
        '
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.ILabel9.Appearance = Appearance24
        Me.ILabel9.AutoTranslate = True
        Me.ILabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel9.Location = New System.Drawing.Point(86, 115)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.Size = New System.Drawing.Size(101, 20)
        Me.ILabel9.TabIndex = 10032
        Me.ILabel9.Tag = ""
        Me.ILabel9.Text = "Kopie"
        '
        'nmKopie1
        '
        Me.nmKopie1.AcceptNegative = False
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.nmKopie1.Appearance = Appearance23
        Me.nmKopie1.AutoRound = False
        Me.nmKopie1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmKopie1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmKopie1.FormatString = "#0"
        Me.nmKopie1.IsCurrencyEditor = False
        Me.nmKopie1.Location = New System.Drawing.Point(189, 70)
        Me.nmKopie1.MaskInput = "nnnn"
        Me.nmKopie1.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nmKopie1.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nmKopie1.Name = "nmKopie1"
        Me.nmKopie1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Integer
        Me.nmKopie1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmKopie1.Size = New System.Drawing.Size(64, 19)
        Me.nmKopie1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.nmKopie1.TabIndex = 10031
        Me.nmKopie1.Value = 1.0R
        '
        'Label3
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance19
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(86, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 20)
        Me.Label3.TabIndex = 10030
        Me.Label3.Tag = ""
        Me.Label3.Text = "Kopie"
        '
        'txtVPStanice
        '
        Me.txtVPStanice.AutoTranslate = True
        Me.txtVPStanice.Location = New System.Drawing.Point(189, 22)
        Me.txtVPStanice.Name = "txtVPStanice"
        Me.txtVPStanice.Size = New System.Drawing.Size(172, 21)
        Me.txtVPStanice.TabIndex = 10029
        '
        'chkAutoPrint
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.chkAutoPrint.Appearance = Appearance30
        Me.chkAutoPrint.AutoTranslate = True
        Me.chkAutoPrint.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAutoPrint.Location = New System.Drawing.Point(54, 25)
        Me.chkAutoPrint.Name = "chkAutoPrint"
        Me.chkAutoPrint.Size = New System.Drawing.Size(129, 16)
        Me.chkAutoPrint.TabIndex = 10028
        Me.chkAutoPrint.Text = "Tisknout na VP"
        '
        'cboPrintReport2
        '
        Me.cboPrintReport2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPrintReport2.Location = New System.Drawing.Point(189, 93)
        Me.cboPrintReport2.Name = "cboPrintReport2"
        Me.cboPrintReport2.Size = New System.Drawing.Size(413, 21)
        Me.cboPrintReport2.TabIndex = 453
        '
        'ILabel8
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.ILabel8.Appearance = Appearance22
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel8.Location = New System.Drawing.Point(6, 93)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Size = New System.Drawing.Size(181, 21)
        Me.ILabel8.TabIndex = 452
        Me.ILabel8.Tag = ""
        Me.ILabel8.Text = "Tiskopis interní"
        '
        'cboPrintReport1
        '
        Me.cboPrintReport1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPrintReport1.Location = New System.Drawing.Point(189, 47)
        Me.cboPrintReport1.Name = "cboPrintReport1"
        Me.cboPrintReport1.Size = New System.Drawing.Size(413, 21)
        Me.cboPrintReport1.TabIndex = 451
        '
        'ILabel7
        '
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.ILabel7.Appearance = Appearance13
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel7.Location = New System.Drawing.Point(6, 47)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Size = New System.Drawing.Size(181, 21)
        Me.ILabel7.TabIndex = 450
        Me.ILabel7.Tag = ""
        Me.ILabel7.Text = "Tiskopis pro partnera"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.chkSendEmail)
        Me.UltraTabPageControl2.Controls.Add(Me.cboEmailReport)
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel6)
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel4)
        Me.UltraTabPageControl2.Controls.Add(Me.txtEmailBody)
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel3)
        Me.UltraTabPageControl2.Controls.Add(Me.txtEmailSubject)
        Me.UltraTabPageControl2.Controls.Add(Me.ILabel2)
        Me.UltraTabPageControl2.Controls.Add(Me.txtEmailAddress)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(627, 369)
        '
        'chkSendEmail
        '
        Appearance4.TextHAlignAsString = "Left"
        Me.chkSendEmail.Appearance = Appearance4
        Me.chkSendEmail.AutoTranslate = True
        Me.chkSendEmail.Location = New System.Drawing.Point(189, 18)
        Me.chkSendEmail.Name = "chkSendEmail"
        Me.chkSendEmail.Size = New System.Drawing.Size(413, 16)
        Me.chkSendEmail.TabIndex = 10029
        Me.chkSendEmail.Text = "Odeslat emailem"
        '
        'cboEmailReport
        '
        Me.cboEmailReport.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboEmailReport.Location = New System.Drawing.Point(189, 40)
        Me.cboEmailReport.Name = "cboEmailReport"
        Me.cboEmailReport.Size = New System.Drawing.Size(413, 21)
        Me.cboEmailReport.TabIndex = 449
        '
        'ILabel6
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance6
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel6.Location = New System.Drawing.Point(6, 40)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(181, 21)
        Me.ILabel6.TabIndex = 448
        Me.ILabel6.Tag = ""
        Me.ILabel6.Text = "Tiskopis pro odeslání"
        '
        'ILabel4
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance17
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel4.Location = New System.Drawing.Point(5, 137)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(181, 19)
        Me.ILabel4.TabIndex = 447
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "Zpráva"
        '
        'txtEmailBody
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.txtEmailBody.Appearance = Appearance7
        Me.txtEmailBody.AutoTranslate = True
        Me.txtEmailBody.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtEmailBody.Location = New System.Drawing.Point(189, 137)
        Me.txtEmailBody.MaxLength = 250
        Me.txtEmailBody.Multiline = True
        Me.txtEmailBody.Name = "txtEmailBody"
        Me.txtEmailBody.Size = New System.Drawing.Size(413, 205)
        Me.txtEmailBody.TabIndex = 446
        '
        'ILabel3
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance26
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Location = New System.Drawing.Point(5, 114)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(181, 19)
        Me.ILabel3.TabIndex = 445
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Předmět"
        '
        'txtEmailSubject
        '
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.txtEmailSubject.Appearance = Appearance29
        Me.txtEmailSubject.AutoTranslate = True
        Me.txtEmailSubject.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtEmailSubject.Location = New System.Drawing.Point(189, 114)
        Me.txtEmailSubject.MaxLength = 80
        Me.txtEmailSubject.Name = "txtEmailSubject"
        Me.txtEmailSubject.Size = New System.Drawing.Size(413, 19)
        Me.txtEmailSubject.TabIndex = 444
        '
        'ILabel2
        '
        Appearance27.BackColor = System.Drawing.Color.Transparent
        Appearance27.TextHAlignAsString = "Right"
        Appearance27.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance27
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Location = New System.Drawing.Point(5, 65)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(181, 19)
        Me.ILabel2.TabIndex = 443
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Adresa příjemce"
        '
        'txtEmailAddress
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.txtEmailAddress.Appearance = Appearance1
        Me.txtEmailAddress.AutoTranslate = True
        Me.txtEmailAddress.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtEmailAddress.Location = New System.Drawing.Point(189, 65)
        Me.txtEmailAddress.MaxLength = 250
        Me.txtEmailAddress.Multiline = True
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(413, 45)
        Me.txtEmailAddress.TabIndex = 442
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbPhones_Customer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 111)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(873, 421)
        Me.Panel1.TabIndex = 10006
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance5.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance5
        Appearance2.BackColor = System.Drawing.SystemColors.Control
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance2
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance9
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(863, 411)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance12
        Me.tbPhones_Customer.TabIndex = 10005
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(6, 8)
        Me.tbPhones_Customer.TabPageMargins.Bottom = 0
        Me.tbPhones_Customer.TabPageMargins.Left = 0
        Me.tbPhones_Customer.TabPageMargins.Right = 0
        Me.tbPhones_Customer.TabPageMargins.Top = 0
        Appearance21.Image = My.Resources.Resources.Licence_16
        UltraTab2.Appearance = Appearance21
        UltraTab2.Key = "Polozky"
        UltraTab2.TabPage = Me.UltraTabPageControl6
        UltraTab2.Text = "Položky licence"
        Appearance8.Image = My.Resources.Resources.task_16
        UltraTab1.Appearance = Appearance8
        UltraTab1.Key = "Fakturace"
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "Fakturace"
        Appearance15.Image = My.Resources.Resources.printer_16
        UltraTab4.Appearance = Appearance15
        UltraTab4.Key = "SetPrint"
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Tisk"
        Appearance3.Image = My.Resources.Resources.Email_Orange
        UltraTab3.Appearance = Appearance3
        UltraTab3.Key = "SetEmail"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Email"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab1, UltraTab4, UltraTab3})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(861, 376)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'UltraLabel13
        '
        Appearance14.BackColor = System.Drawing.Color.Transparent
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance14
        Me.UltraLabel13.AutoTranslate = True
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Location = New System.Drawing.Point(11, 16)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(181, 19)
        Me.UltraLabel13.TabIndex = 441
        Me.UltraLabel13.Tag = ""
        Me.UltraLabel13.Text = "Název licence"
        '
        'txtLicenceName
        '
        Me.txtLicenceName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.txtLicenceName.Appearance = Appearance18
        Me.txtLicenceName.AutoTranslate = True
        Me.txtLicenceName.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtLicenceName.Location = New System.Drawing.Point(195, 16)
        Me.txtLicenceName.Name = "txtLicenceName"
        Me.txtLicenceName.Size = New System.Drawing.Size(641, 19)
        Me.txtLicenceName.TabIndex = 440
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cboMena)
        Me.Panel2.Controls.Add(Me.ILabel1)
        Me.Panel2.Controls.Add(Me.UltraLabel13)
        Me.Panel2.Controls.Add(Me.txtLicenceName)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(873, 74)
        Me.Panel2.TabIndex = 10007
        '
        'cboMena
        '
        Me.cboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMena.Location = New System.Drawing.Point(195, 39)
        Me.cboMena.Name = "cboMena"
        Me.cboMena.Size = New System.Drawing.Size(69, 21)
        Me.cboMena.TabIndex = 443
        '
        'ILabel1
        '
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance28
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Location = New System.Drawing.Point(12, 41)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(181, 19)
        Me.ILabel1.TabIndex = 442
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Měna fakturace"
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 109)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(873, 2)
        Me.MenuSplitterH1.TabIndex = 10008
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ILabel5)
        Me.Panel6.Controls.Add(Me.lblTotal)
        Me.Panel6.Controls.Add(Me.lblMena)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 532)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel6.Size = New System.Drawing.Size(873, 50)
        Me.Panel6.TabIndex = 10009
        '
        'ILabel5
        '
        Appearance25.BackColor = System.Drawing.Color.Transparent
        Appearance25.FontData.SizeInPoints = 12.0!
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance25
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.ILabel5.Location = New System.Drawing.Point(298, 5)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(343, 40)
        Me.ILabel5.TabIndex = 441
        Me.ILabel5.Tag = ""
        Me.ILabel5.Text = "Celková suma fakturace"
        '
        'lblTotal
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.FontData.SizeInPoints = 14.0!
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblTotal.Appearance = Appearance10
        Me.lblTotal.AutoSize = True
        Me.lblTotal.AutoTranslate = True
        Me.lblTotal.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTotal.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblTotal.Location = New System.Drawing.Point(641, 5)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Padding = New System.Drawing.Size(5, 0)
        Me.lblTotal.Size = New System.Drawing.Size(172, 40)
        Me.lblTotal.TabIndex = 442
        Me.lblTotal.Tag = ""
        Me.lblTotal.Text = "0 000 000.00 CZK"
        '
        'lblMena
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.FontData.SizeInPoints = 14.0!
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance11
        Me.lblMena.AutoSize = True
        Me.lblMena.AutoTranslate = True
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblMena.Location = New System.Drawing.Point(813, 5)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Padding = New System.Drawing.Size(5, 0)
        Me.lblMena.Size = New System.Drawing.Size(55, 40)
        Me.lblMena.TabIndex = 443
        Me.lblMena.Tag = ""
        Me.lblMena.Text = "CZK"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2015, 10, 28, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2015, 10, 28, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.scoClearBeforeSearch
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Licence_32
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(873, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.srNone
        Me.ICaptionEditForm1.TabIndex = 10005
        Me.ICaptionEditForm1.Text = "Licence"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'frmLicence
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(873, 626)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmLicence"
        Me.Text = "Licence"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.Controls.SetChildIndex(Me.MenuSplitterH1, 0)
        Me.Controls.SetChildIndex(Me.Panel6, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.cboObdobi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPeriodInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.nmKopie2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKopie1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVPStanice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAutoPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPrintReport2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPrintReport1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.chkSendEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboEmailReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailBody, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailSubject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        CType(Me.txtLicenceName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboMena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlTaskTimeEditor1 As Core.ctlTaskTimeEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Friend WithEvents txtLicenceName As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents CtlLicenceItems1 As Ixleza.Partneri.ctlLicenceItems
    Friend WithEvents cboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents lblTotal As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cboPrintReport2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel8 As Ixleza.Controls.ILabel
    Friend WithEvents cboPrintReport1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents cboEmailReport As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtEmailBody As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtEmailSubject As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtEmailAddress As Ixleza.Controls.ITextEditor
    Friend WithEvents txtVPStanice As Ixleza.Controls.ITextEditor
    Friend WithEvents chkAutoPrint As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmKopie2 As Ixleza.Controls.INumericEditor
    Friend WithEvents ILabel9 As Ixleza.Controls.ILabel
    Friend WithEvents nmKopie1 As Ixleza.Controls.INumericEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents chkSendEmail As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboObdobi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkPeriodInfo As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents MenuSplitterH2 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ILabel10 As Ixleza.Controls.ILabel
End Class
