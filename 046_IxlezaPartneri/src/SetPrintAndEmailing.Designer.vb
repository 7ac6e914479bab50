Partial Class SetPrintAndEmailing
    Inherits Ixleza.Controls.IForm

    'Formulář přepsal metodu Dispose pro vyčištění seznamu komponent.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Požadováno Návrhovým prostředím systému Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents treeMenu As Ixleza.Controls.ITreeView
    Friend WithEvents chkSendVD_SendPolozky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSendVD_IxlezaXML As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSendVD_PDF As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtVD_Recipients As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboItemsVD_ExportType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel24 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtDL_Recipients As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents cboItemsDL_ExportType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkSendDL_SendPolozky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSendDL_IxlezaXML As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSendDL_PDF As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents cboDefVydejka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents cboDefParagon As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboDefFaktura As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents cboDefDobropis As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents DL_pb_PDF As System.Windows.Forms.PictureBox
    Friend WithEvents DL_pb_TXT As System.Windows.Forms.PictureBox
    Friend WithEvents DL_pb_XLS As System.Windows.Forms.PictureBox
    Friend WithEvents DL_pb_EDI As System.Windows.Forms.PictureBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents VD_pb_PDF As System.Windows.Forms.PictureBox
    Friend WithEvents VD_pb_TXT As System.Windows.Forms.PictureBox
    Friend WithEvents VD_pb_XLS As System.Windows.Forms.PictureBox
    Friend WithEvents VD_pb_EDI As System.Windows.Forms.PictureBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkSendDL_Apsi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSendVD_Apsi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Override1 As Infragistics.Win.UltraWinTree.Override = New Infragistics.Win.UltraWinTree.Override
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTreeNode1 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode7 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode8 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode9 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode10 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode11 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode12 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode13 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode2 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode3 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode4 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode5 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim UltraTreeNode6 As Infragistics.Win.UltraWinTree.UltraTreeNode = New Infragistics.Win.UltraWinTree.UltraTreeNode
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkSendDL_Apsi = New Ixleza.Controls.IStandardCheckBox
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.DL_pb_PDF = New System.Windows.Forms.PictureBox
        Me.DL_pb_TXT = New System.Windows.Forms.PictureBox
        Me.DL_pb_XLS = New System.Windows.Forms.PictureBox
        Me.DL_pb_EDI = New System.Windows.Forms.PictureBox
        Me.chkSendDL_PDF = New Ixleza.Controls.IStandardCheckBox
        Me.chkSendDL_IxlezaXML = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.chkSendDL_SendPolozky = New Ixleza.Controls.IStandardCheckBox
        Me.txtDL_Recipients = New Ixleza.Controls.ITextEditor
        Me.cboItemsDL_ExportType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkSendVD_Apsi = New Ixleza.Controls.IStandardCheckBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.VD_pb_PDF = New System.Windows.Forms.PictureBox
        Me.VD_pb_TXT = New System.Windows.Forms.PictureBox
        Me.VD_pb_XLS = New System.Windows.Forms.PictureBox
        Me.VD_pb_EDI = New System.Windows.Forms.PictureBox
        Me.chkSendVD_PDF = New Ixleza.Controls.IStandardCheckBox
        Me.chkSendVD_SendPolozky = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel24 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.chkSendVD_IxlezaXML = New Ixleza.Controls.IStandardCheckBox
        Me.txtVD_Recipients = New Ixleza.Controls.ITextEditor
        Me.cboItemsVD_ExportType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl24 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.cboDefVydejka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.cboDefParagon = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboDefDobropis = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboDefFaktura = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.treeMenu = New Ixleza.Controls.ITreeView
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.chkSendDL_Apsi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.DL_pb_PDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DL_pb_TXT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DL_pb_XLS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DL_pb_EDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendDL_PDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendDL_IxlezaXML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendDL_SendPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDL_Recipients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboItemsDL_ExportType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.chkSendVD_Apsi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.VD_pb_PDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VD_pb_TXT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VD_pb_XLS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VD_pb_EDI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendVD_PDF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendVD_SendPolozky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendVD_IxlezaXML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVD_Recipients, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboItemsVD_ExportType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl24.SuspendLayout()
        CType(Me.cboDefVydejka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDefParagon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDefDobropis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDefFaktura, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.treeMenu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.chkSendDL_Apsi)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl1.Controls.Add(Me.chkSendDL_PDF)
        Me.UltraTabPageControl1.Controls.Add(Me.chkSendDL_IxlezaXML)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.chkSendDL_SendPolozky)
        Me.UltraTabPageControl1.Controls.Add(Me.txtDL_Recipients)
        Me.UltraTabPageControl1.Controls.Add(Me.cboItemsDL_ExportType)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(564, 334)
        '
        'chkSendDL_Apsi
        '
        Me.chkSendDL_Apsi.AutoTranslate = True
        Me.chkSendDL_Apsi.Location = New System.Drawing.Point(30, 84)
        Me.chkSendDL_Apsi.Name = "chkSendDL_Apsi"
        Me.chkSendDL_Apsi.Size = New System.Drawing.Size(339, 20)
        Me.chkSendDL_Apsi.TabIndex = 387
        Me.chkSendDL_Apsi.Text = "Zasílat výdejky/dod. listy ve formátu APSi"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.DL_pb_PDF)
        Me.Panel7.Controls.Add(Me.DL_pb_TXT)
        Me.Panel7.Controls.Add(Me.DL_pb_XLS)
        Me.Panel7.Controls.Add(Me.DL_pb_EDI)
        Me.Panel7.Location = New System.Drawing.Point(375, 33)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(167, 41)
        Me.Panel7.TabIndex = 374
        '
        'DL_pb_PDF
        '
        Me.DL_pb_PDF.Dock = System.Windows.Forms.DockStyle.Right
        Me.DL_pb_PDF.Image = My.Resources.Resources.file_extension_pdf
        Me.DL_pb_PDF.Location = New System.Drawing.Point(3, 0)
        Me.DL_pb_PDF.Name = "DL_pb_PDF"
        Me.DL_pb_PDF.Size = New System.Drawing.Size(41, 41)
        Me.DL_pb_PDF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.DL_pb_PDF.TabIndex = 3
        Me.DL_pb_PDF.TabStop = False
        '
        'DL_pb_TXT
        '
        Me.DL_pb_TXT.Dock = System.Windows.Forms.DockStyle.Right
        Me.DL_pb_TXT.Image = My.Resources.Resources.file_extension_txt
        Me.DL_pb_TXT.Location = New System.Drawing.Point(44, 0)
        Me.DL_pb_TXT.Name = "DL_pb_TXT"
        Me.DL_pb_TXT.Size = New System.Drawing.Size(41, 41)
        Me.DL_pb_TXT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.DL_pb_TXT.TabIndex = 2
        Me.DL_pb_TXT.TabStop = False
        '
        'DL_pb_XLS
        '
        Me.DL_pb_XLS.Dock = System.Windows.Forms.DockStyle.Right
        Me.DL_pb_XLS.Image = My.Resources.Resources.file_extension_xls
        Me.DL_pb_XLS.Location = New System.Drawing.Point(85, 0)
        Me.DL_pb_XLS.Name = "DL_pb_XLS"
        Me.DL_pb_XLS.Size = New System.Drawing.Size(41, 41)
        Me.DL_pb_XLS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.DL_pb_XLS.TabIndex = 1
        Me.DL_pb_XLS.TabStop = False
        '
        'DL_pb_EDI
        '
        Me.DL_pb_EDI.Dock = System.Windows.Forms.DockStyle.Right
        Me.DL_pb_EDI.Image = My.Resources.Resources.file_extension_dat
        Me.DL_pb_EDI.Location = New System.Drawing.Point(126, 0)
        Me.DL_pb_EDI.Name = "DL_pb_EDI"
        Me.DL_pb_EDI.Size = New System.Drawing.Size(41, 41)
        Me.DL_pb_EDI.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.DL_pb_EDI.TabIndex = 0
        Me.DL_pb_EDI.TabStop = False
        '
        'chkSendDL_PDF
        '
        Me.chkSendDL_PDF.AutoTranslate = True
        Me.chkSendDL_PDF.Location = New System.Drawing.Point(30, 33)
        Me.chkSendDL_PDF.Name = "chkSendDL_PDF"
        Me.chkSendDL_PDF.Size = New System.Drawing.Size(339, 20)
        Me.chkSendDL_PDF.TabIndex = 380
        Me.chkSendDL_PDF.Text = "Zasílat výdejky/dod.listy ve formátu Adobe PDF"
        '
        'chkSendDL_IxlezaXML
        '
        Me.chkSendDL_IxlezaXML.AutoTranslate = True
        Me.chkSendDL_IxlezaXML.Location = New System.Drawing.Point(30, 59)
        Me.chkSendDL_IxlezaXML.Name = "chkSendDL_IxlezaXML"
        Me.chkSendDL_IxlezaXML.Size = New System.Drawing.Size(339, 20)
        Me.chkSendDL_IxlezaXML.TabIndex = 381
        Me.chkSendDL_IxlezaXML.Text = "Zasílat výdejky/dod. listy ve formátu Ixleza EDI XML"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance.ForeColor = System.Drawing.Color.DimGray
        Appearance.Image = My.Resources.Resources.Info_16
        Appearance.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance.TextHAlignAsString = "Left"
        Appearance.TextVAlignAsString = "Top"
        Me.UltraLabel2.Appearance = Appearance
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(30, 232)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(512, 19)
        Me.UltraLabel2.TabIndex = 386
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Jednotlivé přijemce oddělte středníkem"
        '
        'chkSendDL_SendPolozky
        '
        Me.chkSendDL_SendPolozky.AutoTranslate = True
        Me.chkSendDL_SendPolozky.Location = New System.Drawing.Point(30, 111)
        Me.chkSendDL_SendPolozky.Name = "chkSendDL_SendPolozky"
        Me.chkSendDL_SendPolozky.Size = New System.Drawing.Size(232, 20)
        Me.chkSendDL_SendPolozky.TabIndex = 382
        Me.chkSendDL_SendPolozky.Text = "Zasílat extra seznam položek ve formátu :"
        '
        'txtDL_Recipients
        '
        Appearance2.BorderColor2 = System.Drawing.Color.Silver
        Me.txtDL_Recipients.Appearance = Appearance2
        Me.txtDL_Recipients.AutoTranslate = True
        Me.txtDL_Recipients.BorderStyle = Infragistics.Win.UIElementBorderStyle.WindowsVista
        Me.txtDL_Recipients.Location = New System.Drawing.Point(30, 173)
        Me.txtDL_Recipients.Multiline = True
        Me.txtDL_Recipients.Name = "txtDL_Recipients"
        Me.txtDL_Recipients.Size = New System.Drawing.Size(512, 53)
        Me.txtDL_Recipients.TabIndex = 385
        '
        'cboItemsDL_ExportType
        '
        Me.cboItemsDL_ExportType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboItemsDL_ExportType.Location = New System.Drawing.Point(269, 110)
        Me.cboItemsDL_ExportType.Name = "cboItemsDL_ExportType"
        Me.cboItemsDL_ExportType.Size = New System.Drawing.Size(273, 21)
        Me.cboItemsDL_ExportType.TabIndex = 383
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(30, 152)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(87, 14)
        Me.UltraLabel3.TabIndex = 384
        Me.UltraLabel3.Text = "Příjemci emailu :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.chkSendVD_Apsi)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl2.Controls.Add(Me.chkSendVD_PDF)
        Me.UltraTabPageControl2.Controls.Add(Me.chkSendVD_SendPolozky)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel24)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.chkSendVD_IxlezaXML)
        Me.UltraTabPageControl2.Controls.Add(Me.txtVD_Recipients)
        Me.UltraTabPageControl2.Controls.Add(Me.cboItemsVD_ExportType)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(564, 334)
        '
        'chkSendVD_Apsi
        '
        Me.chkSendVD_Apsi.AutoTranslate = True
        Me.chkSendVD_Apsi.Location = New System.Drawing.Point(30, 85)
        Me.chkSendVD_Apsi.Name = "chkSendVD_Apsi"
        Me.chkSendVD_Apsi.Size = New System.Drawing.Size(326, 20)
        Me.chkSendVD_Apsi.TabIndex = 374
        Me.chkSendVD_Apsi.Text = "Zasílat vydané doklady ve formátu APSi"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.VD_pb_PDF)
        Me.Panel6.Controls.Add(Me.VD_pb_TXT)
        Me.Panel6.Controls.Add(Me.VD_pb_XLS)
        Me.Panel6.Controls.Add(Me.VD_pb_EDI)
        Me.Panel6.Location = New System.Drawing.Point(380, 33)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(162, 41)
        Me.Panel6.TabIndex = 373
        '
        'VD_pb_PDF
        '
        Me.VD_pb_PDF.Dock = System.Windows.Forms.DockStyle.Right
        Me.VD_pb_PDF.Image = My.Resources.Resources.file_extension_pdf
        Me.VD_pb_PDF.Location = New System.Drawing.Point(-2, 0)
        Me.VD_pb_PDF.Name = "VD_pb_PDF"
        Me.VD_pb_PDF.Size = New System.Drawing.Size(41, 41)
        Me.VD_pb_PDF.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.VD_pb_PDF.TabIndex = 3
        Me.VD_pb_PDF.TabStop = False
        '
        'VD_pb_TXT
        '
        Me.VD_pb_TXT.Dock = System.Windows.Forms.DockStyle.Right
        Me.VD_pb_TXT.Image = My.Resources.Resources.file_extension_txt
        Me.VD_pb_TXT.Location = New System.Drawing.Point(39, 0)
        Me.VD_pb_TXT.Name = "VD_pb_TXT"
        Me.VD_pb_TXT.Size = New System.Drawing.Size(41, 41)
        Me.VD_pb_TXT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.VD_pb_TXT.TabIndex = 2
        Me.VD_pb_TXT.TabStop = False
        '
        'VD_pb_XLS
        '
        Me.VD_pb_XLS.Dock = System.Windows.Forms.DockStyle.Right
        Me.VD_pb_XLS.Image = My.Resources.Resources.file_extension_xls
        Me.VD_pb_XLS.Location = New System.Drawing.Point(80, 0)
        Me.VD_pb_XLS.Name = "VD_pb_XLS"
        Me.VD_pb_XLS.Size = New System.Drawing.Size(41, 41)
        Me.VD_pb_XLS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.VD_pb_XLS.TabIndex = 1
        Me.VD_pb_XLS.TabStop = False
        '
        'VD_pb_EDI
        '
        Me.VD_pb_EDI.Dock = System.Windows.Forms.DockStyle.Right
        Me.VD_pb_EDI.Image = My.Resources.Resources.file_extension_dat
        Me.VD_pb_EDI.Location = New System.Drawing.Point(121, 0)
        Me.VD_pb_EDI.Name = "VD_pb_EDI"
        Me.VD_pb_EDI.Size = New System.Drawing.Size(41, 41)
        Me.VD_pb_EDI.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.VD_pb_EDI.TabIndex = 0
        Me.VD_pb_EDI.TabStop = False
        '
        'chkSendVD_PDF
        '
        Me.chkSendVD_PDF.AutoTranslate = True
        Me.chkSendVD_PDF.Location = New System.Drawing.Point(30, 33)
        Me.chkSendVD_PDF.Name = "chkSendVD_PDF"
        Me.chkSendVD_PDF.Size = New System.Drawing.Size(326, 20)
        Me.chkSendVD_PDF.TabIndex = 0
        Me.chkSendVD_PDF.Text = "Zasílat vydané doklady ve formátu Adobe PDF"
        '
        'chkSendVD_SendPolozky
        '
        Me.chkSendVD_SendPolozky.AutoTranslate = True
        Me.chkSendVD_SendPolozky.Location = New System.Drawing.Point(30, 110)
        Me.chkSendVD_SendPolozky.Name = "chkSendVD_SendPolozky"
        Me.chkSendVD_SendPolozky.Size = New System.Drawing.Size(232, 20)
        Me.chkSendVD_SendPolozky.TabIndex = 2
        Me.chkSendVD_SendPolozky.Text = "Zasílat extra seznam položek ve formátu :"
        '
        'UltraLabel24
        '
        Me.UltraLabel24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.ForeColor = System.Drawing.Color.DimGray
        Appearance4.Image = My.Resources.Resources.Info_16
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Top"
        Me.UltraLabel24.Appearance = Appearance4
        Me.UltraLabel24.AutoTranslate = True
        Me.UltraLabel24.Location = New System.Drawing.Point(30, 231)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(512, 19)
        Me.UltraLabel24.TabIndex = 372
        Me.UltraLabel24.Tag = ""
        Me.UltraLabel24.Text = "Jednotlivé přijemce oddělte středníkem"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(30, 151)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(87, 14)
        Me.UltraLabel1.TabIndex = 4
        Me.UltraLabel1.Text = "Příjemci emailu :"
        '
        'chkSendVD_IxlezaXML
        '
        Me.chkSendVD_IxlezaXML.AutoTranslate = True
        Me.chkSendVD_IxlezaXML.Location = New System.Drawing.Point(30, 59)
        Me.chkSendVD_IxlezaXML.Name = "chkSendVD_IxlezaXML"
        Me.chkSendVD_IxlezaXML.Size = New System.Drawing.Size(326, 20)
        Me.chkSendVD_IxlezaXML.TabIndex = 1
        Me.chkSendVD_IxlezaXML.Text = "Zasílat vydané doklady ve formátu Ixleza EDI XML"
        '
        'txtVD_Recipients
        '
        Appearance5.BorderColor2 = System.Drawing.Color.Silver
        Me.txtVD_Recipients.Appearance = Appearance5
        Me.txtVD_Recipients.AutoTranslate = True
        Me.txtVD_Recipients.BorderStyle = Infragistics.Win.UIElementBorderStyle.WindowsVista
        Me.txtVD_Recipients.Location = New System.Drawing.Point(30, 172)
        Me.txtVD_Recipients.Multiline = True
        Me.txtVD_Recipients.Name = "txtVD_Recipients"
        Me.txtVD_Recipients.Size = New System.Drawing.Size(512, 53)
        Me.txtVD_Recipients.TabIndex = 5
        '
        'cboItemsVD_ExportType
        '
        Me.cboItemsVD_ExportType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboItemsVD_ExportType.Location = New System.Drawing.Point(269, 109)
        Me.cboItemsVD_ExportType.Name = "cboItemsVD_ExportType"
        Me.cboItemsVD_ExportType.Size = New System.Drawing.Size(273, 21)
        Me.cboItemsVD_ExportType.TabIndex = 3
        '
        'UltraTabPageControl24
        '
        Me.UltraTabPageControl24.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl24.Controls.Add(Me.cboDefVydejka)
        Me.UltraTabPageControl24.Controls.Add(Me.Label1)
        Me.UltraTabPageControl24.Controls.Add(Me.cboDefParagon)
        Me.UltraTabPageControl24.Controls.Add(Me.cboDefDobropis)
        Me.UltraTabPageControl24.Controls.Add(Me.cboDefFaktura)
        Me.UltraTabPageControl24.Controls.Add(Me.Label3)
        Me.UltraTabPageControl24.Controls.Add(Me.Label2)
        Me.UltraTabPageControl24.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl24.Name = "UltraTabPageControl24"
        Me.UltraTabPageControl24.Size = New System.Drawing.Size(564, 334)
        '
        'UltraLabel4
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance6
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(3, 102)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(136, 21)
        Me.UltraLabel4.TabIndex = 6
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Výdejka/Dodací list :"
        '
        'cboDefVydejka
        '
        Me.cboDefVydejka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDefVydejka.Location = New System.Drawing.Point(145, 102)
        Me.cboDefVydejka.Name = "cboDefVydejka"
        Me.cboDefVydejka.Size = New System.Drawing.Size(401, 21)
        Me.cboDefVydejka.TabIndex = 9
        '
        'Label1
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance7
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(20, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 21)
        Me.Label1.TabIndex = 6
        Me.Label1.Tag = ""
        Me.Label1.Text = "Paragon :"
        '
        'cboDefParagon
        '
        Me.cboDefParagon.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDefParagon.Location = New System.Drawing.Point(145, 24)
        Me.cboDefParagon.Name = "cboDefParagon"
        Me.cboDefParagon.Size = New System.Drawing.Size(401, 21)
        Me.cboDefParagon.TabIndex = 9
        '
        'cboDefDobropis
        '
        Me.cboDefDobropis.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDefDobropis.Location = New System.Drawing.Point(145, 76)
        Me.cboDefDobropis.Name = "cboDefDobropis"
        Me.cboDefDobropis.Size = New System.Drawing.Size(401, 21)
        Me.cboDefDobropis.TabIndex = 11
        '
        'cboDefFaktura
        '
        Me.cboDefFaktura.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDefFaktura.Location = New System.Drawing.Point(145, 50)
        Me.cboDefFaktura.Name = "cboDefFaktura"
        Me.cboDefFaktura.Size = New System.Drawing.Size(401, 21)
        Me.cboDefFaktura.TabIndex = 10
        '
        'Label3
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance8
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(20, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 21)
        Me.Label3.TabIndex = 8
        Me.Label3.Tag = ""
        Me.Label3.Text = "Dobropis :"
        '
        'Label2
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance9
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(20, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 21)
        Me.Label2.TabIndex = 7
        Me.Label2.Tag = ""
        Me.Label2.Text = "Faktura :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(758, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 229
        Me.BtnStorno.Tag = "<LS:98#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(680, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 228
        Me.BtnOK.Tag = "<LS:97#>"
        Me.BtnOK.Text = "Uložit"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(569, 219)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.Panel9)
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 72)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(840, 379)
        Me.Panel1.TabIndex = 410
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.Controls.Add(Me.tbPhones_Customer)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(264, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel5.Size = New System.Drawing.Size(576, 379)
        Me.Panel5.TabIndex = 413
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance11.BorderColor = System.Drawing.Color.DarkGray
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance11
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance14
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance3
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl24)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(566, 369)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Appearance13.BorderColor2 = System.Drawing.Color.Transparent
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance13
        Me.tbPhones_Customer.TabIndex = 410
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "EmailDelivery"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Odeslání emailu - výdejky"
        UltraTab2.Key = "EmailInvoices"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Odeslání emailu - faktury"
        UltraTab3.Key = "PrintReports"
        UltraTab3.TabPage = Me.UltraTabPageControl24
        UltraTab3.Text = "Tiskové sestavy"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(564, 334)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Silver
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Location = New System.Drawing.Point(263, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1, 379)
        Me.Panel9.TabIndex = 414
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.treeMenu)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(263, 379)
        Me.Panel4.TabIndex = 412
        '
        'treeMenu
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.FontData.Name = "Tahoma"
        Me.treeMenu.Appearance = Appearance12
        Me.treeMenu.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.treeMenu.DisplayStyle = Infragistics.Win.UltraWinTree.UltraTreeDisplayStyle.WindowsVista
        Me.treeMenu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeMenu.FullRowSelect = True
        Me.treeMenu.HideExpansionIndicators = Infragistics.Win.UltraWinTree.HideExpansionIndicators.Always
        Me.treeMenu.HideSelection = False
        Me.treeMenu.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.treeMenu.Location = New System.Drawing.Point(0, 0)
        Me.treeMenu.Name = "treeMenu"
        Me.treeMenu.NodeConnectorColor = System.Drawing.Color.LightGray
        Me.treeMenu.NodeConnectorStyle = Infragistics.Win.UltraWinTree.NodeConnectorStyle.None
        UltraTreeNode7.Text = "Node6"
        UltraTreeNode8.Text = "Node7"
        UltraTreeNode9.Text = "Node8"
        UltraTreeNode10.Text = "Node9"
        UltraTreeNode1.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode7, UltraTreeNode8, UltraTreeNode9, UltraTreeNode10})
        UltraTreeNode1.Text = "Node0"
        UltraTreeNode11.Text = "Node10"
        UltraTreeNode12.Text = "Node11"
        UltraTreeNode13.Text = "Node12"
        UltraTreeNode2.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode11, UltraTreeNode12, UltraTreeNode13})
        UltraTreeNode2.Text = "Node1"
        UltraTreeNode3.Text = "Node2"
        UltraTreeNode4.Text = "Node3"
        UltraTreeNode5.Text = "Node4"
        UltraTreeNode6.Text = "Node5"
        Me.treeMenu.Nodes.AddRange(New Infragistics.Win.UltraWinTree.UltraTreeNode() {UltraTreeNode1, UltraTreeNode2, UltraTreeNode3, UltraTreeNode4, UltraTreeNode5, UltraTreeNode6})
        Override1.BorderStyleNode = Infragistics.Win.UIElementBorderStyle.None
        Override1.HotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Appearance1.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance1.FontData.UnderlineAsString = "True"
        Override1.HotTrackingNodeAppearance = Appearance1
        Override1.LabelEdit = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BorderColor = System.Drawing.Color.White
        Appearance15.BorderColor2 = System.Drawing.Color.White
        Override1.NodeAppearance = Appearance15
        Override1.NodeSpacingAfter = 0
        Override1.NodeSpacingBefore = 0
        Override1.NodeStyle = Infragistics.Win.UltraWinTree.NodeStyle.ExpandText
        Override1.ReserveImageSpace = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BorderColor = System.Drawing.Color.White
        Override1.SelectedNodeAppearance = Appearance16
        Override1.SelectionType = Infragistics.Win.UltraWinTree.SelectType.Single
        Override1.ShowExpansionIndicator = Infragistics.Win.UltraWinTree.ShowExpansionIndicator.WhenChildrenNotVisible
        Me.treeMenu.Override = Override1
        Me.treeMenu.Scrollable = Infragistics.Win.UltraWinTree.Scrollbar.Always
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2007
        Me.treeMenu.ScrollBarLook = ScrollBarLook1
        Me.treeMenu.Size = New System.Drawing.Size(263, 379)
        Me.treeMenu.TabIndex = 30
        Me.treeMenu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.UltraLabel6)
        Me.Panel8.Controls.Add(Me.BtnStorno)
        Me.Panel8.Controls.Add(Me.BtnOK)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 451)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(840, 44)
        Me.Panel8.TabIndex = 411
        '
        'UltraLabel6
        '
        Appearance10.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance10.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel6.Appearance = Appearance10
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(840, 1)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Nastavení emailu a tisku"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.system_settings
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 30)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(840, 42)
        Me.ICaptionEditForm1.TabIndex = 414
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(840, 30)
        Me.IxlezaInfoPanel1.TabIndex = 415
        Me.IxlezaInfoPanel1.Visible = False
        '
        'SetPrintAndEmailing
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(840, 495)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "SetPrintAndEmailing"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nastavení tisku a emailové komunikace"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.chkSendDL_Apsi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.DL_pb_PDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DL_pb_TXT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DL_pb_XLS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DL_pb_EDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendDL_PDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendDL_IxlezaXML, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendDL_SendPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDL_Recipients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboItemsDL_ExportType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        CType(Me.chkSendVD_Apsi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.VD_pb_PDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VD_pb_TXT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VD_pb_XLS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VD_pb_EDI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendVD_PDF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendVD_SendPolozky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendVD_IxlezaXML, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVD_Recipients, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboItemsVD_ExportType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl24.ResumeLayout(False)
        Me.UltraTabPageControl24.PerformLayout()
        CType(Me.cboDefVydejka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDefParagon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDefDobropis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDefFaktura, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.treeMenu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
