<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetFakturace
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("get")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IGroupBox7 = New Ixleza.Controls.IGroupBox()
        Me.ILabel12 = New Ixleza.Controls.ILabel()
        Me.ILabel8 = New Ixleza.Controls.ILabel()
        Me.ILabel13 = New Ixleza.Controls.ILabel()
        Me.ILabel9 = New Ixleza.Controls.ILabel()
        Me.chkSplitByTransport = New Ixleza.Controls.IStandardCheckBox()
        Me.cboParagonOverloadBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboCorrectionItemsBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel10 = New Ixleza.Controls.ILabel()
        Me.ILabel7 = New Ixleza.Controls.ILabel()
        Me.cboInvoiceOverloadBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel6 = New Ixleza.Controls.ILabel()
        Me.cboKreditOverloadBehavior = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkSplitByDeliveryAddress = New Ixleza.Controls.IStandardCheckBox()
        Me.chkVypnoutAutomat = New Ixleza.Controls.IStandardCheckBox()
        Me.IGroupBox6 = New Ixleza.Controls.IGroupBox()
        Me.pnFakturace = New System.Windows.Forms.Panel()
        Me.chkDeliveryConfirmation = New Ixleza.Controls.IStandardCheckBox()
        Me.ILabel11 = New Ixleza.Controls.ILabel()
        Me.cboIntervalFakturace = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.OptNaDodaciList = New Ixleza.Controls.IStandardOption()
        Me.OptNaFakturu = New Ixleza.Controls.IStandardOption()
        Me.pnVydejDoklady = New System.Windows.Forms.Panel()
        Me.optParagon = New Ixleza.Controls.IStandardOption()
        Me.optFaktura = New Ixleza.Controls.IStandardOption()
        Me.IGroupBox5 = New Ixleza.Controls.IGroupBox()
        Me.lblMena2 = New Ixleza.Controls.ILabel()
        Me.Label32 = New Ixleza.Controls.ILabel()
        Me.lblMena1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.lblToleranceDny = New Ixleza.Controls.ILabel()
        Me.lblKreditPo = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.btnKredit = New Ixleza.Controls.NButton(Me.components)
        Me.cboBonita = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKreditPred = New Ixleza.Controls.ILabel()
        Me.Label33 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.IGroupBox4 = New Ixleza.Controls.IGroupBox()
        Me.Opt_UhradaDobropis_Hotove = New Ixleza.Controls.IStandardOption()
        Me.Opt_UhradaDobropis_Prevodem = New Ixleza.Controls.IStandardOption()
        Me.IGroupBox3 = New Ixleza.Controls.IGroupBox()
        Me.Opt_Uhrada_Hotove = New Ixleza.Controls.IStandardOption()
        Me.Opt_Uhrada_Prevodem = New Ixleza.Controls.IStandardOption()
        Me.pn_TypSplatnosti = New System.Windows.Forms.Panel()
        Me.Label26 = New Ixleza.Controls.ILabel()
        Me.lblObecnaUhrada = New Ixleza.Controls.ILabel()
        Me.TxtSplatnost = New System.Windows.Forms.NumericUpDown()
        Me.Opt_Splatnost_Obecna = New Ixleza.Controls.IStandardOption()
        Me.Opt_Splatnost_Individual = New Ixleza.Controls.IStandardOption()
        Me.Label46 = New Ixleza.Controls.ILabel()
        Me.Frm_Obchodni_Odberatel_Fill_Panel = New System.Windows.Forms.Panel()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.Panel1.SuspendLayout()
        CType(Me.IGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox7.SuspendLayout()
        CType(Me.chkSplitByTransport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboParagonOverloadBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboCorrectionItemsBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboInvoiceOverloadBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKreditOverloadBehavior, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSplitByDeliveryAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVypnoutAutomat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox6.SuspendLayout()
        Me.pnFakturace.SuspendLayout()
        CType(Me.chkDeliveryConfirmation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboIntervalFakturace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnVydejDoklady.SuspendLayout()
        CType(Me.IGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox5.SuspendLayout()
        CType(Me.cboBonita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox4.SuspendLayout()
        CType(Me.IGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox3.SuspendLayout()
        Me.pn_TypSplatnosti.SuspendLayout()
        CType(Me.TxtSplatnost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Frm_Obchodni_Odberatel_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.AutoScrollMargin = New System.Drawing.Size(0, 10)
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.IGroupBox7)
        Me.Panel1.Controls.Add(Me.IGroupBox6)
        Me.Panel1.Controls.Add(Me.IGroupBox5)
        Me.Panel1.Controls.Add(Me.IGroupBox4)
        Me.Panel1.Controls.Add(Me.IGroupBox3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(652, 610)
        Me.Panel1.TabIndex = 0
        '
        'IGroupBox7
        '
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Calibri"
        Me.IGroupBox7.Appearance = Appearance1
        Me.IGroupBox7.AutoTranslate = True
        Me.IGroupBox7.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.IGroupBox7.Controls.Add(Me.ILabel12)
        Me.IGroupBox7.Controls.Add(Me.ILabel8)
        Me.IGroupBox7.Controls.Add(Me.ILabel13)
        Me.IGroupBox7.Controls.Add(Me.ILabel9)
        Me.IGroupBox7.Controls.Add(Me.chkSplitByTransport)
        Me.IGroupBox7.Controls.Add(Me.cboParagonOverloadBehavior)
        Me.IGroupBox7.Controls.Add(Me.cboCorrectionItemsBehavior)
        Me.IGroupBox7.Controls.Add(Me.ILabel10)
        Me.IGroupBox7.Controls.Add(Me.ILabel7)
        Me.IGroupBox7.Controls.Add(Me.cboInvoiceOverloadBehavior)
        Me.IGroupBox7.Controls.Add(Me.ILabel6)
        Me.IGroupBox7.Controls.Add(Me.cboKreditOverloadBehavior)
        Me.IGroupBox7.Controls.Add(Me.chkSplitByDeliveryAddress)
        Me.IGroupBox7.Controls.Add(Me.chkVypnoutAutomat)
        Me.IGroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Appearance4.BackColor = System.Drawing.Color.LightGray
        Appearance4.BorderColor = System.Drawing.Color.DarkGray
        Me.IGroupBox7.HeaderAppearance = Appearance4
        Me.IGroupBox7.Location = New System.Drawing.Point(10, 552)
        Me.IGroupBox7.Margin = New System.Windows.Forms.Padding(0)
        Me.IGroupBox7.Name = "IGroupBox7"
        Me.IGroupBox7.Size = New System.Drawing.Size(615, 286)
        Me.IGroupBox7.TabIndex = 324
        Me.IGroupBox7.Text = "Automatická fakturace"
        Me.IGroupBox7.UseAppStyling = False
        Me.IGroupBox7.UseMnemonic = False
        '
        'ILabel12
        '
        Me.ILabel12.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.ILabel12.Appearance = Appearance8
        Me.ILabel12.AutoTranslate = True
        Me.ILabel12.Location = New System.Drawing.Point(272, 219)
        Me.ILabel12.Name = "ILabel12"
        Me.ILabel12.Size = New System.Drawing.Size(336, 21)
        Me.ILabel12.TabIndex = 10014
        Me.ILabel12.Tag = ""
        Me.ILabel12.Text = "Zohlednění mínusových položek dodacích listů"
        '
        'ILabel8
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.ILabel8.Appearance = Appearance11
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.Location = New System.Drawing.Point(0, 76)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Size = New System.Drawing.Size(273, 19)
        Me.ILabel8.TabIndex = 10004
        Me.ILabel8.Tag = ""
        Me.ILabel8.Text = "Při překročení kreditu:"
        '
        'ILabel13
        '
        Me.ILabel13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.ILabel13.Appearance = Appearance14
        Me.ILabel13.AutoTranslate = True
        Me.ILabel13.Location = New System.Drawing.Point(275, 50)
        Me.ILabel13.Name = "ILabel13"
        Me.ILabel13.Size = New System.Drawing.Size(333, 21)
        Me.ILabel13.TabIndex = 10014
        Me.ILabel13.Tag = ""
        Me.ILabel13.Text = "Automatická realizace objednávek"
        '
        'ILabel9
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.ILabel9.Appearance = Appearance15
        Me.ILabel9.AutoTranslate = True
        Me.ILabel9.Location = New System.Drawing.Point(0, 97)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.Size = New System.Drawing.Size(273, 19)
        Me.ILabel9.TabIndex = 10006
        Me.ILabel9.Tag = ""
        Me.ILabel9.Text = "Při překročení limitu pro paragon:"
        '
        'chkSplitByTransport
        '
        Me.chkSplitByTransport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSplitByTransport.AutoTranslate = True
        Me.chkSplitByTransport.Location = New System.Drawing.Point(272, 193)
        Me.chkSplitByTransport.Name = "chkSplitByTransport"
        Me.chkSplitByTransport.Size = New System.Drawing.Size(336, 20)
        Me.chkSplitByTransport.TabIndex = 10013
        Me.chkSplitByTransport.Text = "Rozdělit fakturaci podle dopravy/trasy"
        '
        'cboParagonOverloadBehavior
        '
        Me.cboParagonOverloadBehavior.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.cboParagonOverloadBehavior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboParagonOverloadBehavior.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.cboParagonOverloadBehavior.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboParagonOverloadBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboParagonOverloadBehavior.Location = New System.Drawing.Point(275, 97)
        Me.cboParagonOverloadBehavior.Name = "cboParagonOverloadBehavior"
        Me.cboParagonOverloadBehavior.Size = New System.Drawing.Size(333, 19)
        Me.cboParagonOverloadBehavior.TabIndex = 10007
        '
        'cboCorrectionItemsBehavior
        '
        Me.cboCorrectionItemsBehavior.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.cboCorrectionItemsBehavior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboCorrectionItemsBehavior.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.cboCorrectionItemsBehavior.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboCorrectionItemsBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboCorrectionItemsBehavior.Location = New System.Drawing.Point(272, 245)
        Me.cboCorrectionItemsBehavior.Name = "cboCorrectionItemsBehavior"
        Me.cboCorrectionItemsBehavior.Size = New System.Drawing.Size(336, 19)
        Me.cboCorrectionItemsBehavior.TabIndex = 10011
        '
        'ILabel10
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.ILabel10.Appearance = Appearance18
        Me.ILabel10.AutoTranslate = True
        Me.ILabel10.Location = New System.Drawing.Point(0, 118)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.Size = New System.Drawing.Size(273, 19)
        Me.ILabel10.TabIndex = 10008
        Me.ILabel10.Tag = ""
        Me.ILabel10.Text = "Při překročení limitu pro fakturu za hotové:"
        '
        'ILabel7
        '
        Me.ILabel7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.ILabel7.Appearance = Appearance9
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.Location = New System.Drawing.Point(272, 140)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Size = New System.Drawing.Size(336, 21)
        Me.ILabel7.TabIndex = 10013
        Me.ILabel7.Tag = ""
        Me.ILabel7.Text = "Hromadná fakturace dodacích listů"
        '
        'cboInvoiceOverloadBehavior
        '
        Me.cboInvoiceOverloadBehavior.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.cboInvoiceOverloadBehavior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboInvoiceOverloadBehavior.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.cboInvoiceOverloadBehavior.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboInvoiceOverloadBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboInvoiceOverloadBehavior.Location = New System.Drawing.Point(275, 118)
        Me.cboInvoiceOverloadBehavior.Name = "cboInvoiceOverloadBehavior"
        Me.cboInvoiceOverloadBehavior.Size = New System.Drawing.Size(333, 19)
        Me.cboInvoiceOverloadBehavior.TabIndex = 10009
        '
        'ILabel6
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance12
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Location = New System.Drawing.Point(-3, 245)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(273, 19)
        Me.ILabel6.TabIndex = 10010
        Me.ILabel6.Tag = ""
        Me.ILabel6.Text = "Mínusové výdejky:"
        '
        'cboKreditOverloadBehavior
        '
        Me.cboKreditOverloadBehavior.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.cboKreditOverloadBehavior.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboKreditOverloadBehavior.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.cboKreditOverloadBehavior.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.cboKreditOverloadBehavior.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboKreditOverloadBehavior.Location = New System.Drawing.Point(275, 76)
        Me.cboKreditOverloadBehavior.Name = "cboKreditOverloadBehavior"
        Me.cboKreditOverloadBehavior.Size = New System.Drawing.Size(333, 19)
        Me.cboKreditOverloadBehavior.TabIndex = 10005
        '
        'chkSplitByDeliveryAddress
        '
        Me.chkSplitByDeliveryAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkSplitByDeliveryAddress.AutoTranslate = True
        Me.chkSplitByDeliveryAddress.Location = New System.Drawing.Point(272, 167)
        Me.chkSplitByDeliveryAddress.Name = "chkSplitByDeliveryAddress"
        Me.chkSplitByDeliveryAddress.Size = New System.Drawing.Size(336, 20)
        Me.chkSplitByDeliveryAddress.TabIndex = 10012
        Me.chkSplitByDeliveryAddress.Text = "Rozdělit fakturaci podle dodací adresy (příjemce)"
        '
        'chkVypnoutAutomat
        '
        Me.chkVypnoutAutomat.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkVypnoutAutomat.AutoTranslate = True
        Me.chkVypnoutAutomat.Location = New System.Drawing.Point(272, 24)
        Me.chkVypnoutAutomat.Name = "chkVypnoutAutomat"
        Me.chkVypnoutAutomat.Size = New System.Drawing.Size(340, 20)
        Me.chkVypnoutAutomat.TabIndex = 319
        Me.chkVypnoutAutomat.Text = "Vynechat zákazníka z automatické realizace"
        '
        'IGroupBox6
        '
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Calibri"
        Me.IGroupBox6.Appearance = Appearance2
        Me.IGroupBox6.AutoTranslate = True
        Me.IGroupBox6.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.IGroupBox6.Controls.Add(Me.pnFakturace)
        Me.IGroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Me.IGroupBox6.HeaderAppearance = Appearance5
        Me.IGroupBox6.Location = New System.Drawing.Point(10, 369)
        Me.IGroupBox6.Margin = New System.Windows.Forms.Padding(0)
        Me.IGroupBox6.Name = "IGroupBox6"
        Me.IGroupBox6.Size = New System.Drawing.Size(615, 183)
        Me.IGroupBox6.TabIndex = 323
        Me.IGroupBox6.Text = "Typ dokladu & fakturační období"
        Me.IGroupBox6.UseAppStyling = False
        Me.IGroupBox6.UseMnemonic = False
        '
        'pnFakturace
        '
        Me.pnFakturace.Controls.Add(Me.chkDeliveryConfirmation)
        Me.pnFakturace.Controls.Add(Me.ILabel11)
        Me.pnFakturace.Controls.Add(Me.cboIntervalFakturace)
        Me.pnFakturace.Controls.Add(Me.OptNaDodaciList)
        Me.pnFakturace.Controls.Add(Me.OptNaFakturu)
        Me.pnFakturace.Controls.Add(Me.pnVydejDoklady)
        Me.pnFakturace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnFakturace.Location = New System.Drawing.Point(0, 17)
        Me.pnFakturace.Name = "pnFakturace"
        Me.pnFakturace.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.pnFakturace.Size = New System.Drawing.Size(615, 166)
        Me.pnFakturace.TabIndex = 249
        '
        'chkDeliveryConfirmation
        '
        Me.chkDeliveryConfirmation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeliveryConfirmation.AutoTranslate = True
        Me.chkDeliveryConfirmation.Location = New System.Drawing.Point(155, 133)
        Me.chkDeliveryConfirmation.Name = "chkDeliveryConfirmation"
        Me.chkDeliveryConfirmation.Size = New System.Drawing.Size(453, 20)
        Me.chkDeliveryConfirmation.TabIndex = 321
        Me.chkDeliveryConfirmation.Text = "Vyžadovat elektronické potvrzení dodávky"
        '
        'ILabel11
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel11.Appearance = Appearance3
        Me.ILabel11.AutoTranslate = True
        Me.ILabel11.Location = New System.Drawing.Point(8, 108)
        Me.ILabel11.Name = "ILabel11"
        Me.ILabel11.Size = New System.Drawing.Size(141, 19)
        Me.ILabel11.TabIndex = 314
        Me.ILabel11.Text = "Interval fakturace"
        '
        'cboIntervalFakturace
        '
        Me.cboIntervalFakturace.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.cboIntervalFakturace.Appearance = Appearance6
        Me.cboIntervalFakturace.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cboIntervalFakturace.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboIntervalFakturace.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboIntervalFakturace.Location = New System.Drawing.Point(155, 108)
        Me.cboIntervalFakturace.Name = "cboIntervalFakturace"
        Me.cboIntervalFakturace.Size = New System.Drawing.Size(453, 19)
        Me.cboIntervalFakturace.TabIndex = 313
        '
        'OptNaDodaciList
        '
        Me.OptNaDodaciList.AutoTranslate = True
        Me.OptNaDodaciList.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptNaDodaciList.Location = New System.Drawing.Point(8, 84)
        Me.OptNaDodaciList.Name = "OptNaDodaciList"
        Me.OptNaDodaciList.Size = New System.Drawing.Size(620, 20)
        Me.OptNaDodaciList.TabIndex = 13
        Me.OptNaDodaciList.Tag = "<LS:33#>"
        Me.OptNaDodaciList.Text = "Výdej na dodací listy"
        '
        'OptNaFakturu
        '
        Me.OptNaFakturu.AutoTranslate = True
        Me.OptNaFakturu.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptNaFakturu.Location = New System.Drawing.Point(8, 61)
        Me.OptNaFakturu.Name = "OptNaFakturu"
        Me.OptNaFakturu.Size = New System.Drawing.Size(620, 20)
        Me.OptNaFakturu.TabIndex = 12
        Me.OptNaFakturu.Tag = ""
        Me.OptNaFakturu.Text = "Výdej na doklad"
        '
        'pnVydejDoklady
        '
        Me.pnVydejDoklady.Controls.Add(Me.optParagon)
        Me.pnVydejDoklady.Controls.Add(Me.optFaktura)
        Me.pnVydejDoklady.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnVydejDoklady.Location = New System.Drawing.Point(0, 2)
        Me.pnVydejDoklady.Name = "pnVydejDoklady"
        Me.pnVydejDoklady.Size = New System.Drawing.Size(615, 60)
        Me.pnVydejDoklady.TabIndex = 95
        '
        'optParagon
        '
        Me.optParagon.AutoTranslate = True
        Me.optParagon.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optParagon.Location = New System.Drawing.Point(8, 31)
        Me.optParagon.Name = "optParagon"
        Me.optParagon.Size = New System.Drawing.Size(350, 18)
        Me.optParagon.TabIndex = 20
        Me.optParagon.Tag = ""
        Me.optParagon.Text = "Zákazník preferuje PARAGON"
        '
        'optFaktura
        '
        Me.optFaktura.AutoTranslate = True
        Me.optFaktura.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.optFaktura.Location = New System.Drawing.Point(8, 10)
        Me.optFaktura.Name = "optFaktura"
        Me.optFaktura.Size = New System.Drawing.Size(350, 20)
        Me.optFaktura.TabIndex = 19
        Me.optFaktura.Tag = ""
        Me.optFaktura.Text = "Zákazník preferuje FAKTURU"
        '
        'IGroupBox5
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Calibri"
        Me.IGroupBox5.Appearance = Appearance7
        Me.IGroupBox5.AutoTranslate = True
        Me.IGroupBox5.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.IGroupBox5.Controls.Add(Me.lblMena2)
        Me.IGroupBox5.Controls.Add(Me.Label32)
        Me.IGroupBox5.Controls.Add(Me.lblMena1)
        Me.IGroupBox5.Controls.Add(Me.UltraLabel1)
        Me.IGroupBox5.Controls.Add(Me.lblToleranceDny)
        Me.IGroupBox5.Controls.Add(Me.lblKreditPo)
        Me.IGroupBox5.Controls.Add(Me.UltraLabel3)
        Me.IGroupBox5.Controls.Add(Me.btnKredit)
        Me.IGroupBox5.Controls.Add(Me.cboBonita)
        Me.IGroupBox5.Controls.Add(Me.lblKreditPred)
        Me.IGroupBox5.Controls.Add(Me.Label33)
        Me.IGroupBox5.Controls.Add(Me.UltraLabel2)
        Me.IGroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Appearance28.BackColor = System.Drawing.Color.LightGray
        Appearance28.BorderColor = System.Drawing.Color.DarkGray
        Me.IGroupBox5.HeaderAppearance = Appearance28
        Me.IGroupBox5.Location = New System.Drawing.Point(10, 242)
        Me.IGroupBox5.Margin = New System.Windows.Forms.Padding(0)
        Me.IGroupBox5.Name = "IGroupBox5"
        Me.IGroupBox5.Size = New System.Drawing.Size(615, 127)
        Me.IGroupBox5.TabIndex = 322
        Me.IGroupBox5.Text = "Kredit & bonita"
        Me.IGroupBox5.UseAppStyling = False
        Me.IGroupBox5.UseMnemonic = False
        '
        'lblMena2
        '
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance21
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.Location = New System.Drawing.Point(278, 46)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(49, 21)
        Me.lblMena2.TabIndex = 319
        Me.lblMena2.Tag = ""
        Me.lblMena2.Text = "---"
        '
        'Label32
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.Label32.Appearance = Appearance22
        Me.Label32.AutoTranslate = True
        Me.Label32.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(2, 23)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(143, 20)
        Me.Label32.TabIndex = 74
        Me.Label32.Tag = ""
        Me.Label32.Text = "Kredit před splatností:"
        '
        'lblMena1
        '
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblMena1.Appearance = Appearance27
        Me.lblMena1.AutoTranslate = True
        Me.lblMena1.Location = New System.Drawing.Point(278, 23)
        Me.lblMena1.Name = "lblMena1"
        Me.lblMena1.Size = New System.Drawing.Size(49, 21)
        Me.lblMena1.TabIndex = 318
        Me.lblMena1.Tag = ""
        Me.lblMena1.Text = "---"
        '
        'UltraLabel1
        '
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance25
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(278, 69)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(49, 21)
        Me.UltraLabel1.TabIndex = 251
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "(dny)"
        '
        'lblToleranceDny
        '
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblToleranceDny.Appearance = Appearance17
        Me.lblToleranceDny.AutoTranslate = True
        Me.lblToleranceDny.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblToleranceDny.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblToleranceDny.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblToleranceDny.Location = New System.Drawing.Point(149, 70)
        Me.lblToleranceDny.Name = "lblToleranceDny"
        Me.lblToleranceDny.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblToleranceDny.Size = New System.Drawing.Size(122, 20)
        Me.lblToleranceDny.TabIndex = 317
        Me.lblToleranceDny.Text = "0 000 000"
        '
        'lblKreditPo
        '
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblKreditPo.Appearance = Appearance16
        Me.lblKreditPo.AutoTranslate = True
        Me.lblKreditPo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKreditPo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKreditPo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKreditPo.Location = New System.Drawing.Point(149, 46)
        Me.lblKreditPo.Name = "lblKreditPo"
        Me.lblKreditPo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKreditPo.Size = New System.Drawing.Size(122, 20)
        Me.lblKreditPo.TabIndex = 248
        Me.lblKreditPo.Text = "0 000 000"
        '
        'UltraLabel3
        '
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance29
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 70)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(143, 20)
        Me.UltraLabel3.TabIndex = 252
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Tolerance splatnosti"
        '
        'btnKredit
        '
        Me.btnKredit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackColor = System.Drawing.Color.LightGray
        Appearance23.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance23.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance23.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance23.BorderColor = System.Drawing.Color.DarkGray
        Appearance23.FontData.BoldAsString = "False"
        Appearance23.TextHAlignAsString = "Center"
        Appearance23.TextVAlignAsString = "Middle"
        Me.btnKredit.Appearance = Appearance23
        Me.btnKredit.AutoTranslate = True
        Me.btnKredit.BorderStyleInner = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.btnKredit.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnKredit.Checked = False
        Appearance20.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance20.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance20.ForeColor = System.Drawing.Color.White
        Me.btnKredit.HotTrackAppearance = Appearance20
        Me.btnKredit.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnKredit.Location = New System.Drawing.Point(492, 61)
        Me.btnKredit.Name = "btnKredit"
        Me.btnKredit.Size = New System.Drawing.Size(116, 29)
        Me.btnKredit.TabIndex = 7
        Me.btnKredit.Text = "Nastavit kredit"
        Me.btnKredit.UseAppStyling = False
        Me.btnKredit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnKredit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboBonita
        '
        Me.cboBonita.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.cboBonita.Appearance = Appearance26
        Me.cboBonita.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        EditorButton1.Key = "get"
        EditorButton1.Text = "..."
        Me.cboBonita.ButtonsRight.Add(EditorButton1)
        Me.cboBonita.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboBonita.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboBonita.Location = New System.Drawing.Point(149, 96)
        Me.cboBonita.Name = "cboBonita"
        Me.cboBonita.Size = New System.Drawing.Size(459, 19)
        Me.cboBonita.TabIndex = 314
        '
        'lblKreditPred
        '
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.TextHAlignAsString = "Right"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblKreditPred.Appearance = Appearance30
        Me.lblKreditPred.AutoTranslate = True
        Me.lblKreditPred.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKreditPred.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblKreditPred.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblKreditPred.Location = New System.Drawing.Point(149, 23)
        Me.lblKreditPred.Name = "lblKreditPred"
        Me.lblKreditPred.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblKreditPred.Size = New System.Drawing.Size(122, 20)
        Me.lblKreditPred.TabIndex = 247
        Me.lblKreditPred.Text = "0 000 000"
        '
        'Label33
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.Label33.Appearance = Appearance19
        Me.Label33.AutoTranslate = True
        Me.Label33.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(2, 46)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(143, 20)
        Me.Label33.TabIndex = 246
        Me.Label33.Tag = ""
        Me.Label33.Text = "Kredit po splatnosti:"
        '
        'UltraLabel2
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance13
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(3, 96)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(142, 20)
        Me.UltraLabel2.TabIndex = 315
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Bonitní skupina:"
        '
        'IGroupBox4
        '
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.Name = "Calibri"
        Me.IGroupBox4.Appearance = Appearance10
        Me.IGroupBox4.AutoTranslate = True
        Me.IGroupBox4.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.IGroupBox4.Controls.Add(Me.Opt_UhradaDobropis_Hotove)
        Me.IGroupBox4.Controls.Add(Me.Opt_UhradaDobropis_Prevodem)
        Me.IGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Appearance24.BackColor = System.Drawing.Color.LightGray
        Appearance24.BorderColor = System.Drawing.Color.DarkGray
        Me.IGroupBox4.HeaderAppearance = Appearance24
        Me.IGroupBox4.Location = New System.Drawing.Point(10, 153)
        Me.IGroupBox4.Margin = New System.Windows.Forms.Padding(0)
        Me.IGroupBox4.Name = "IGroupBox4"
        Me.IGroupBox4.Size = New System.Drawing.Size(615, 89)
        Me.IGroupBox4.TabIndex = 321
        Me.IGroupBox4.Text = "Způsob úhrady dobropisů zákazníka"
        Me.IGroupBox4.UseAppStyling = False
        Me.IGroupBox4.UseMnemonic = False
        '
        'Opt_UhradaDobropis_Hotove
        '
        Me.Opt_UhradaDobropis_Hotove.AutoTranslate = True
        Me.Opt_UhradaDobropis_Hotove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_UhradaDobropis_Hotove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Opt_UhradaDobropis_Hotove.ForeColor = System.Drawing.Color.Black
        Me.Opt_UhradaDobropis_Hotove.Location = New System.Drawing.Point(8, 31)
        Me.Opt_UhradaDobropis_Hotove.Name = "Opt_UhradaDobropis_Hotove"
        Me.Opt_UhradaDobropis_Hotove.Size = New System.Drawing.Size(270, 18)
        Me.Opt_UhradaDobropis_Hotove.TabIndex = 14
        Me.Opt_UhradaDobropis_Hotove.Tag = ""
        Me.Opt_UhradaDobropis_Hotove.Text = "Platíme v hotovosti"
        '
        'Opt_UhradaDobropis_Prevodem
        '
        Me.Opt_UhradaDobropis_Prevodem.AutoTranslate = True
        Me.Opt_UhradaDobropis_Prevodem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_UhradaDobropis_Prevodem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Opt_UhradaDobropis_Prevodem.ForeColor = System.Drawing.Color.Black
        Me.Opt_UhradaDobropis_Prevodem.Location = New System.Drawing.Point(8, 54)
        Me.Opt_UhradaDobropis_Prevodem.Name = "Opt_UhradaDobropis_Prevodem"
        Me.Opt_UhradaDobropis_Prevodem.Size = New System.Drawing.Size(270, 18)
        Me.Opt_UhradaDobropis_Prevodem.TabIndex = 15
        Me.Opt_UhradaDobropis_Prevodem.Tag = ""
        Me.Opt_UhradaDobropis_Prevodem.Text = "Platíme převodním příkazem"
        '
        'IGroupBox3
        '
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.Name = "Calibri"
        Me.IGroupBox3.Appearance = Appearance31
        Me.IGroupBox3.AutoTranslate = True
        Me.IGroupBox3.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.IGroupBox3.Controls.Add(Me.Opt_Uhrada_Hotove)
        Me.IGroupBox3.Controls.Add(Me.Opt_Uhrada_Prevodem)
        Me.IGroupBox3.Controls.Add(Me.pn_TypSplatnosti)
        Me.IGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Appearance32.BackColor = System.Drawing.Color.LightGray
        Appearance32.BorderColor = System.Drawing.Color.DarkGray
        Me.IGroupBox3.HeaderAppearance = Appearance32
        Me.IGroupBox3.Location = New System.Drawing.Point(10, 10)
        Me.IGroupBox3.Margin = New System.Windows.Forms.Padding(0)
        Me.IGroupBox3.Name = "IGroupBox3"
        Me.IGroupBox3.Size = New System.Drawing.Size(615, 143)
        Me.IGroupBox3.TabIndex = 320
        Me.IGroupBox3.Text = "Způsob platby & splatnost"
        Me.IGroupBox3.UseAppStyling = False
        Me.IGroupBox3.UseMnemonic = False
        '
        'Opt_Uhrada_Hotove
        '
        Me.Opt_Uhrada_Hotove.AutoTranslate = True
        Me.Opt_Uhrada_Hotove.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Uhrada_Hotove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Opt_Uhrada_Hotove.ForeColor = System.Drawing.Color.Black
        Me.Opt_Uhrada_Hotove.Location = New System.Drawing.Point(8, 31)
        Me.Opt_Uhrada_Hotove.Name = "Opt_Uhrada_Hotove"
        Me.Opt_Uhrada_Hotove.Size = New System.Drawing.Size(270, 18)
        Me.Opt_Uhrada_Hotove.TabIndex = 14
        Me.Opt_Uhrada_Hotove.Tag = ""
        Me.Opt_Uhrada_Hotove.Text = "Platby v hotovosti"
        '
        'Opt_Uhrada_Prevodem
        '
        Me.Opt_Uhrada_Prevodem.AutoTranslate = True
        Me.Opt_Uhrada_Prevodem.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Uhrada_Prevodem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Opt_Uhrada_Prevodem.ForeColor = System.Drawing.Color.Black
        Me.Opt_Uhrada_Prevodem.Location = New System.Drawing.Point(8, 54)
        Me.Opt_Uhrada_Prevodem.Name = "Opt_Uhrada_Prevodem"
        Me.Opt_Uhrada_Prevodem.Size = New System.Drawing.Size(270, 18)
        Me.Opt_Uhrada_Prevodem.TabIndex = 15
        Me.Opt_Uhrada_Prevodem.Tag = ""
        Me.Opt_Uhrada_Prevodem.Text = "Převodním příkazem (na splatnost)"
        '
        'pn_TypSplatnosti
        '
        Me.pn_TypSplatnosti.Controls.Add(Me.Label26)
        Me.pn_TypSplatnosti.Controls.Add(Me.lblObecnaUhrada)
        Me.pn_TypSplatnosti.Controls.Add(Me.TxtSplatnost)
        Me.pn_TypSplatnosti.Controls.Add(Me.Opt_Splatnost_Obecna)
        Me.pn_TypSplatnosti.Controls.Add(Me.Opt_Splatnost_Individual)
        Me.pn_TypSplatnosti.Controls.Add(Me.Label46)
        Me.pn_TypSplatnosti.Location = New System.Drawing.Point(8, 79)
        Me.pn_TypSplatnosti.Name = "pn_TypSplatnosti"
        Me.pn_TypSplatnosti.Size = New System.Drawing.Size(270, 52)
        Me.pn_TypSplatnosti.TabIndex = 94
        '
        'Label26
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.Label26.Appearance = Appearance33
        Me.Label26.AutoTranslate = True
        Me.Label26.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(202, 4)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(60, 20)
        Me.Label26.TabIndex = 92
        Me.Label26.Tag = "<LS:579#>"
        Me.Label26.Text = "Dny"
        '
        'lblObecnaUhrada
        '
        Appearance34.TextHAlignAsString = "Center"
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblObecnaUhrada.Appearance = Appearance34
        Me.lblObecnaUhrada.AutoTranslate = True
        Me.lblObecnaUhrada.ForeColor = System.Drawing.Color.Black
        Me.lblObecnaUhrada.Location = New System.Drawing.Point(151, 4)
        Me.lblObecnaUhrada.Name = "lblObecnaUhrada"
        Me.lblObecnaUhrada.Size = New System.Drawing.Size(32, 20)
        Me.lblObecnaUhrada.TabIndex = 91
        Me.lblObecnaUhrada.Text = "0"
        '
        'TxtSplatnost
        '
        Me.TxtSplatnost.Location = New System.Drawing.Point(151, 28)
        Me.TxtSplatnost.Maximum = New Decimal(New Integer() {365, 0, 0, 0})
        Me.TxtSplatnost.Name = "TxtSplatnost"
        Me.TxtSplatnost.Size = New System.Drawing.Size(48, 20)
        Me.TxtSplatnost.TabIndex = 90
        Me.TxtSplatnost.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Opt_Splatnost_Obecna
        '
        Me.Opt_Splatnost_Obecna.AutoTranslate = True
        Me.Opt_Splatnost_Obecna.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Splatnost_Obecna.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt_Splatnost_Obecna.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Splatnost_Obecna.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt_Splatnost_Obecna.Location = New System.Drawing.Point(18, 4)
        Me.Opt_Splatnost_Obecna.Name = "Opt_Splatnost_Obecna"
        Me.Opt_Splatnost_Obecna.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Opt_Splatnost_Obecna.Size = New System.Drawing.Size(120, 20)
        Me.Opt_Splatnost_Obecna.TabIndex = 88
        Me.Opt_Splatnost_Obecna.Tag = "<LS:577#>"
        Me.Opt_Splatnost_Obecna.Text = "Standartní doba"
        Me.Opt_Splatnost_Obecna.UseVisualStyleBackColor = False
        '
        'Opt_Splatnost_Individual
        '
        Me.Opt_Splatnost_Individual.AutoTranslate = True
        Me.Opt_Splatnost_Individual.BackColor = System.Drawing.Color.Transparent
        Me.Opt_Splatnost_Individual.Cursor = System.Windows.Forms.Cursors.Default
        Me.Opt_Splatnost_Individual.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Opt_Splatnost_Individual.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Opt_Splatnost_Individual.Location = New System.Drawing.Point(18, 28)
        Me.Opt_Splatnost_Individual.Name = "Opt_Splatnost_Individual"
        Me.Opt_Splatnost_Individual.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Opt_Splatnost_Individual.Size = New System.Drawing.Size(120, 16)
        Me.Opt_Splatnost_Individual.TabIndex = 87
        Me.Opt_Splatnost_Individual.Tag = "<LS:578#>"
        Me.Opt_Splatnost_Individual.Text = "Individuální doba"
        Me.Opt_Splatnost_Individual.UseVisualStyleBackColor = False
        '
        'Label46
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.Label46.Appearance = Appearance35
        Me.Label46.AutoTranslate = True
        Me.Label46.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(202, 28)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(58, 20)
        Me.Label46.TabIndex = 89
        Me.Label46.Tag = "<LS:580#>"
        Me.Label46.Text = "Dny"
        '
        'Frm_Obchodni_Odberatel_Fill_Panel
        '
        Me.Frm_Obchodni_Odberatel_Fill_Panel.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Name = "Frm_Obchodni_Odberatel_Fill_Panel"
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Frm_Obchodni_Odberatel_Fill_Panel.Size = New System.Drawing.Size(652, 615)
        Me.Frm_Obchodni_Odberatel_Fill_Panel.TabIndex = 10002
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(652, 30)
        Me.IxlezaInfoPanel1.TabIndex = 10003
        Me.IxlezaInfoPanel1.Visible = False
        '
        'frmSetFakturace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(652, 689)
        Me.Controls.Add(Me.Frm_Obchodni_Odberatel_Fill_Panel)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(630, 580)
        Me.Name = "frmSetFakturace"
        Me.Text = "Fakturace & platební podmínky"
        Me.Controls.SetChildIndex(Me.IxlezaInfoPanel1, 0)
        Me.Controls.SetChildIndex(Me.Frm_Obchodni_Odberatel_Fill_Panel, 0)
        Me.Panel1.ResumeLayout(False)
        CType(Me.IGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox7.ResumeLayout(False)
        Me.IGroupBox7.PerformLayout()
        CType(Me.chkSplitByTransport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboParagonOverloadBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboCorrectionItemsBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboInvoiceOverloadBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKreditOverloadBehavior, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSplitByDeliveryAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVypnoutAutomat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox6.ResumeLayout(False)
        Me.pnFakturace.ResumeLayout(False)
        Me.pnFakturace.PerformLayout()
        CType(Me.chkDeliveryConfirmation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboIntervalFakturace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnVydejDoklady.ResumeLayout(False)
        CType(Me.IGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox5.ResumeLayout(False)
        Me.IGroupBox5.PerformLayout()
        CType(Me.cboBonita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox4.ResumeLayout(False)
        CType(Me.IGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox3.ResumeLayout(False)
        Me.pn_TypSplatnosti.ResumeLayout(False)
        CType(Me.TxtSplatnost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Frm_Obchodni_Odberatel_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Frm_Obchodni_Odberatel_Fill_Panel As System.Windows.Forms.Panel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents pnFakturace As System.Windows.Forms.Panel
    Public WithEvents cboIntervalFakturace As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents OptNaDodaciList As Ixleza.Controls.IStandardOption
    Friend WithEvents OptNaFakturu As Ixleza.Controls.IStandardOption
    Friend WithEvents pnVydejDoklady As System.Windows.Forms.Panel
    Friend WithEvents optParagon As Ixleza.Controls.IStandardOption
    Friend WithEvents optFaktura As Ixleza.Controls.IStandardOption
    Public WithEvents lblKreditPo As Ixleza.Controls.ILabel
    Public WithEvents lblKreditPred As Ixleza.Controls.ILabel
    Public WithEvents Label33 As Ixleza.Controls.ILabel
    Friend WithEvents pn_TypSplatnosti As System.Windows.Forms.Panel
    Public WithEvents Label26 As Ixleza.Controls.ILabel
    Public WithEvents lblObecnaUhrada As Ixleza.Controls.ILabel
    Public WithEvents TxtSplatnost As System.Windows.Forms.NumericUpDown
    Public WithEvents Opt_Splatnost_Obecna As Ixleza.Controls.IStandardOption
    Public WithEvents Opt_Splatnost_Individual As Ixleza.Controls.IStandardOption
    Public WithEvents Label46 As Ixleza.Controls.ILabel
    Public WithEvents Label32 As Ixleza.Controls.ILabel
    Friend WithEvents Opt_Uhrada_Hotove As Ixleza.Controls.IStandardOption
    Friend WithEvents Opt_Uhrada_Prevodem As Ixleza.Controls.IStandardOption
    Public WithEvents cboBonita As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents Opt_UhradaDobropis_Hotove As Ixleza.Controls.IStandardOption
    Friend WithEvents Opt_UhradaDobropis_Prevodem As Ixleza.Controls.IStandardOption
    Friend WithEvents btnKredit As Ixleza.Controls.NButton
    Public WithEvents lblToleranceDny As Ixleza.Controls.ILabel
    Friend WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents chkVypnoutAutomat As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel10 As Ixleza.Controls.ILabel
    Public WithEvents cboInvoiceOverloadBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel9 As Ixleza.Controls.ILabel
    Public WithEvents cboParagonOverloadBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel8 As Ixleza.Controls.ILabel
    Public WithEvents cboKreditOverloadBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents cboCorrectionItemsBehavior As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents chkDeliveryConfirmation As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkSplitByTransport As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents chkSplitByDeliveryAddress As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel11 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel12 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel13 As Ixleza.Controls.ILabel
    Friend WithEvents IGroupBox7 As Ixleza.Controls.IGroupBox
    Friend WithEvents IGroupBox6 As Ixleza.Controls.IGroupBox
    Friend WithEvents IGroupBox5 As Ixleza.Controls.IGroupBox
    Friend WithEvents IGroupBox4 As Ixleza.Controls.IGroupBox
    Friend WithEvents IGroupBox3 As Ixleza.Controls.IGroupBox
End Class
