<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDIntrastatReportItem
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDIntrastatReportItem))
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.txtCelniKod = New Ixleza.Controls.ITextEditor()
        Me.txtDIC = New Ixleza.Controls.ITextEditor()
        Me.txtZemePuvodu = New Ixleza.Controls.ITextEditor()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.txtStatUrceni = New Ixleza.Controls.ITextEditor()
        Me.ILabel6 = New Ixleza.Controls.ILabel()
        Me.ILabel7 = New Ixleza.Controls.ILabel()
        Me.cboStatSymbol = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblStatSymbol = New Ixleza.Controls.ILabel()
        Me.CboTransactionType = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel8 = New Ixleza.Controls.ILabel()
        Me.ILabel9 = New Ixleza.Controls.ILabel()
        Me.cboDeliveryTerms = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboTransport = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.ILabel10 = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.ILabel12 = New Ixleza.Controls.ILabel()
        Me.nmVaha = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.nmHodnota = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ILabel11 = New Ixleza.Controls.ILabel()
        Me.nmMnozstvi = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ILabel13 = New Ixleza.Controls.ILabel()
        Me.AX_Doklad1 = New Core.AX_Doklad()
        Me.txtTypZaznamu = New Ixleza.Controls.ITextEditor()
        Me.ILabel14 = New Ixleza.Controls.ILabel()
        CType(Me.txtCelniKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZemePuvodu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatUrceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStatSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTransactionType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDeliveryTerms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTransport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmVaha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmHodnota, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTypZaznamu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Položka hlášení"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = CType(resources.GetObject("ICaptionEditForm1.Image"), System.Drawing.Bitmap)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(654, 42)
        Me.ICaptionEditForm1.TabIndex = 10003
        '
        'ILabel1
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance18
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(18, 94)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(176, 23)
        Me.ILabel1.TabIndex = 10004
        Me.ILabel1.Text = "Celní kód:"
        '
        'ILabel3
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance19
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(18, 70)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(176, 23)
        Me.ILabel3.TabIndex = 10006
        Me.ILabel3.Text = "DIČ:"
        '
        'ILabel4
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance20
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(18, 141)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(176, 23)
        Me.ILabel4.TabIndex = 10007
        Me.ILabel4.Text = "Země původu:"
        '
        'txtCelniKod
        '
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.TextHAlignAsString = "Center"
        Me.txtCelniKod.Appearance = Appearance16
        Me.txtCelniKod.AutoSize = False
        Me.txtCelniKod.AutoTranslate = False
        Me.txtCelniKod.Location = New System.Drawing.Point(200, 94)
        Me.txtCelniKod.MaxLength = 8
        Me.txtCelniKod.Name = "txtCelniKod"
        Me.txtCelniKod.Size = New System.Drawing.Size(131, 21)
        Me.txtCelniKod.TabIndex = 1
        '
        'txtDIC
        '
        Me.txtDIC.AutoSize = False
        Me.txtDIC.AutoTranslate = True
        Me.txtDIC.Location = New System.Drawing.Point(200, 70)
        Me.txtDIC.MaxLength = 10
        Me.txtDIC.Name = "txtDIC"
        Me.txtDIC.Size = New System.Drawing.Size(131, 21)
        Me.txtDIC.TabIndex = 0
        '
        'txtZemePuvodu
        '
        Me.txtZemePuvodu.AutoSize = False
        Me.txtZemePuvodu.AutoTranslate = True
        Me.txtZemePuvodu.Location = New System.Drawing.Point(200, 141)
        Me.txtZemePuvodu.MaxLength = 2
        Me.txtZemePuvodu.Name = "txtZemePuvodu"
        Me.txtZemePuvodu.Size = New System.Drawing.Size(31, 21)
        Me.txtZemePuvodu.TabIndex = 3
        '
        'ILabel5
        '
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance21
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(19, 398)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(176, 26)
        Me.ILabel5.TabIndex = 10013
        Me.ILabel5.Text = "Doklad:"
        '
        'txtStatUrceni
        '
        Me.txtStatUrceni.AutoSize = False
        Me.txtStatUrceni.AutoTranslate = True
        Me.txtStatUrceni.Location = New System.Drawing.Point(200, 118)
        Me.txtStatUrceni.MaxLength = 2
        Me.txtStatUrceni.Name = "txtStatUrceni"
        Me.txtStatUrceni.Size = New System.Drawing.Size(31, 21)
        Me.txtStatUrceni.TabIndex = 2
        '
        'ILabel6
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance22
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Location = New System.Drawing.Point(18, 118)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(176, 23)
        Me.ILabel6.TabIndex = 10014
        Me.ILabel6.Text = "Stát určení:"
        '
        'ILabel7
        '
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.ILabel7.Appearance = Appearance23
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.Location = New System.Drawing.Point(18, 214)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Size = New System.Drawing.Size(176, 21)
        Me.ILabel7.TabIndex = 10026
        Me.ILabel7.Text = "Typ transakce:"
        '
        'cboStatSymbol
        '
        Me.cboStatSymbol.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStatSymbol.Location = New System.Drawing.Point(200, 237)
        Me.cboStatSymbol.MaxDropDownItems = 30
        Me.cboStatSymbol.Name = "cboStatSymbol"
        Me.cboStatSymbol.Size = New System.Drawing.Size(359, 21)
        Me.cboStatSymbol.TabIndex = 7
        '
        'lblStatSymbol
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblStatSymbol.Appearance = Appearance6
        Me.lblStatSymbol.AutoTranslate = True
        Me.lblStatSymbol.Location = New System.Drawing.Point(18, 237)
        Me.lblStatSymbol.Name = "lblStatSymbol"
        Me.lblStatSymbol.Size = New System.Drawing.Size(176, 21)
        Me.lblStatSymbol.TabIndex = 10025
        Me.lblStatSymbol.Text = "Statistický symbol"
        '
        'CboTransactionType
        '
        Me.CboTransactionType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTransactionType.Location = New System.Drawing.Point(200, 214)
        Me.CboTransactionType.MaxDropDownItems = 30
        Me.CboTransactionType.Name = "CboTransactionType"
        Me.CboTransactionType.Size = New System.Drawing.Size(359, 21)
        Me.CboTransactionType.TabIndex = 6
        '
        'ILabel8
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel8.Appearance = Appearance1
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.Location = New System.Drawing.Point(18, 168)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Size = New System.Drawing.Size(176, 21)
        Me.ILabel8.TabIndex = 10024
        Me.ILabel8.Text = "Přeprava"
        '
        'ILabel9
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel9.Appearance = Appearance4
        Me.ILabel9.AutoTranslate = True
        Me.ILabel9.Location = New System.Drawing.Point(18, 191)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.Size = New System.Drawing.Size(176, 21)
        Me.ILabel9.TabIndex = 10023
        Me.ILabel9.Text = "DodaciPodminky"
        '
        'cboDeliveryTerms
        '
        Me.cboDeliveryTerms.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDeliveryTerms.Location = New System.Drawing.Point(200, 191)
        Me.cboDeliveryTerms.MaxDropDownItems = 30
        Me.cboDeliveryTerms.Name = "cboDeliveryTerms"
        Me.cboDeliveryTerms.Size = New System.Drawing.Size(359, 21)
        Me.cboDeliveryTerms.TabIndex = 5
        '
        'cboTransport
        '
        Me.cboTransport.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTransport.Location = New System.Drawing.Point(200, 168)
        Me.cboTransport.MaxDropDownItems = 30
        Me.cboTransport.Name = "cboTransport"
        Me.cboTransport.Size = New System.Drawing.Size(359, 21)
        Me.cboTransport.TabIndex = 4
        '
        'ILabel2
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance3
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(19, 304)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(176, 21)
        Me.ILabel2.TabIndex = 10027
        Me.ILabel2.Text = "Váha:"
        '
        'ILabel10
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel10.Appearance = Appearance5
        Me.ILabel10.AutoTranslate = True
        Me.ILabel10.Location = New System.Drawing.Point(18, 328)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.Size = New System.Drawing.Size(176, 21)
        Me.ILabel10.TabIndex = 10028
        Me.ILabel10.Text = "Celková hodnota:"
        '
        'lblMena
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance2
        Me.lblMena.AutoTranslate = True
        Me.lblMena.Location = New System.Drawing.Point(313, 328)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(52, 21)
        Me.lblMena.TabIndex = 10029
        Me.lblMena.Text = "---"
        '
        'ILabel12
        '
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance14.TextVAlignAsString = "Middle"
        Me.ILabel12.Appearance = Appearance14
        Me.ILabel12.AutoTranslate = True
        Me.ILabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel12.ForeColor = System.Drawing.Color.Gray
        Me.ILabel12.Location = New System.Drawing.Point(313, 306)
        Me.ILabel12.Name = "ILabel12"
        Me.ILabel12.Size = New System.Drawing.Size(64, 20)
        Me.ILabel12.TabIndex = 10055
        Me.ILabel12.Tag = ""
        Me.ILabel12.Text = "Kg"
        '
        'nmVaha
        '
        Me.nmVaha.AccessibleName = "Editors"
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.nmVaha.Appearance = Appearance7
        Me.nmVaha.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmVaha.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.nmVaha.FormatString = "#0.0000"
        Me.nmVaha.Location = New System.Drawing.Point(200, 306)
        Me.nmVaha.MaskInput = "nnnn.nnnn"
        Me.nmVaha.MinValue = 0.0R
        Me.nmVaha.Name = "nmVaha"
        Me.nmVaha.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmVaha.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmVaha.Size = New System.Drawing.Size(107, 19)
        Me.nmVaha.TabIndex = 9
        Me.nmVaha.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmVaha.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmHodnota
        '
        Me.nmHodnota.AccessibleName = "Editors"
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.nmHodnota.Appearance = Appearance8
        Me.nmHodnota.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmHodnota.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.nmHodnota.FormatString = "# ### ##0.00"
        Me.nmHodnota.Location = New System.Drawing.Point(200, 328)
        Me.nmHodnota.MaskInput = "nnnnn.nn"
        Me.nmHodnota.MinValue = 0.0R
        Me.nmHodnota.Name = "nmHodnota"
        Me.nmHodnota.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmHodnota.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmHodnota.Size = New System.Drawing.Size(107, 19)
        Me.nmHodnota.TabIndex = 10
        Me.nmHodnota.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmHodnota.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel11
        '
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance9.TextVAlignAsString = "Middle"
        Me.ILabel11.Appearance = Appearance9
        Me.ILabel11.AutoTranslate = True
        Me.ILabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel11.ForeColor = System.Drawing.Color.Gray
        Me.ILabel11.Location = New System.Drawing.Point(313, 283)
        Me.ILabel11.Name = "ILabel11"
        Me.ILabel11.Size = New System.Drawing.Size(64, 20)
        Me.ILabel11.TabIndex = 10059
        Me.ILabel11.Tag = ""
        Me.ILabel11.Text = "-"
        '
        'nmMnozstvi
        '
        Me.nmMnozstvi.AccessibleName = "Editors"
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.nmMnozstvi.Appearance = Appearance10
        Me.nmMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmMnozstvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.nmMnozstvi.FormatString = "#0.0000"
        Me.nmMnozstvi.Location = New System.Drawing.Point(200, 283)
        Me.nmMnozstvi.MaskInput = "nnnn.nnnn"
        Me.nmMnozstvi.MinValue = 0.0R
        Me.nmMnozstvi.Name = "nmMnozstvi"
        Me.nmMnozstvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMnozstvi.Size = New System.Drawing.Size(107, 19)
        Me.nmMnozstvi.TabIndex = 8
        Me.nmMnozstvi.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmMnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel13
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.ILabel13.Appearance = Appearance11
        Me.ILabel13.AutoTranslate = True
        Me.ILabel13.Location = New System.Drawing.Point(19, 281)
        Me.ILabel13.Name = "ILabel13"
        Me.ILabel13.Size = New System.Drawing.Size(176, 21)
        Me.ILabel13.TabIndex = 10057
        Me.ILabel13.Text = "Množství:"
        '
        'AX_Doklad1
        '
        Me.AX_Doklad1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
        Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
        Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.dodavatel
        Me.AX_Doklad1.IDDoklad = -1
        Me.AX_Doklad1.IDKontakt = -1
        Me.AX_Doklad1.IsReadOnly = False
        Me.AX_Doklad1.Location = New System.Drawing.Point(201, 398)
        Me.AX_Doklad1.Name = "AX_Doklad1"
        Me.AX_Doklad1.Size = New System.Drawing.Size(399, 26)
        Me.AX_Doklad1.TabIndex = 11
        Me.AX_Doklad1.TabStop = False
        Me.AX_Doklad1.VeiwPrijateDoklady = True
        Me.AX_Doklad1.View_ClearButton = True
        Me.AX_Doklad1.View_EditButton = True
        Me.AX_Doklad1.View_GetButton = True
        Me.AX_Doklad1.View_StavUhrady = True
        Me.AX_Doklad1.ViewFactoring = True
        Me.AX_Doklad1.ViewInterniDoklady = True
        Me.AX_Doklad1.ViewPrijateDodaciListy = Core.GrmGetDoklady.ZobrazeniDodacichListu.NeZobrazovat
        Me.AX_Doklad1.ViewStavUhrady = Core.NETCore.Doklady.Vydane.Enums.StavUhrady.NEZADAN
        Me.AX_Doklad1.ViewVydaneDoklady = True
        Me.AX_Doklad1.ViewZapocty = True
        '
        'txtTypZaznamu
        '
        Me.txtTypZaznamu.AutoSize = False
        Me.txtTypZaznamu.AutoTranslate = True
        Me.txtTypZaznamu.Location = New System.Drawing.Point(528, 70)
        Me.txtTypZaznamu.MaxLength = 2
        Me.txtTypZaznamu.Name = "txtTypZaznamu"
        Me.txtTypZaznamu.Size = New System.Drawing.Size(31, 21)
        Me.txtTypZaznamu.TabIndex = 12
        Me.txtTypZaznamu.TabStop = False
        '
        'ILabel14
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.ILabel14.Appearance = Appearance12
        Me.ILabel14.AutoTranslate = True
        Me.ILabel14.Location = New System.Drawing.Point(346, 70)
        Me.ILabel14.Name = "ILabel14"
        Me.ILabel14.Size = New System.Drawing.Size(176, 23)
        Me.ILabel14.TabIndex = 10060
        Me.ILabel14.Text = "Typ záznamu"
        '
        'FDIntrastatReportItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(654, 491)
        Me.Controls.Add(Me.txtTypZaznamu)
        Me.Controls.Add(Me.ILabel14)
        Me.Controls.Add(Me.ILabel11)
        Me.Controls.Add(Me.nmMnozstvi)
        Me.Controls.Add(Me.ILabel13)
        Me.Controls.Add(Me.nmHodnota)
        Me.Controls.Add(Me.ILabel12)
        Me.Controls.Add(Me.nmVaha)
        Me.Controls.Add(Me.lblMena)
        Me.Controls.Add(Me.ILabel10)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.ILabel7)
        Me.Controls.Add(Me.cboStatSymbol)
        Me.Controls.Add(Me.lblStatSymbol)
        Me.Controls.Add(Me.CboTransactionType)
        Me.Controls.Add(Me.ILabel8)
        Me.Controls.Add(Me.ILabel9)
        Me.Controls.Add(Me.cboDeliveryTerms)
        Me.Controls.Add(Me.cboTransport)
        Me.Controls.Add(Me.txtStatUrceni)
        Me.Controls.Add(Me.ILabel6)
        Me.Controls.Add(Me.ILabel5)
        Me.Controls.Add(Me.txtZemePuvodu)
        Me.Controls.Add(Me.txtDIC)
        Me.Controls.Add(Me.txtCelniKod)
        Me.Controls.Add(Me.AX_Doklad1)
        Me.Controls.Add(Me.ILabel4)
        Me.Controls.Add(Me.ILabel3)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.LastControl = Me.nmHodnota
        Me.Name = "FDIntrastatReportItem"
        Me.Text = "Položka hlášení"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.ILabel1, 0)
        Me.Controls.SetChildIndex(Me.ILabel3, 0)
        Me.Controls.SetChildIndex(Me.ILabel4, 0)
        Me.Controls.SetChildIndex(Me.AX_Doklad1, 0)
        Me.Controls.SetChildIndex(Me.txtCelniKod, 0)
        Me.Controls.SetChildIndex(Me.txtDIC, 0)
        Me.Controls.SetChildIndex(Me.txtZemePuvodu, 0)
        Me.Controls.SetChildIndex(Me.ILabel5, 0)
        Me.Controls.SetChildIndex(Me.ILabel6, 0)
        Me.Controls.SetChildIndex(Me.txtStatUrceni, 0)
        Me.Controls.SetChildIndex(Me.cboTransport, 0)
        Me.Controls.SetChildIndex(Me.cboDeliveryTerms, 0)
        Me.Controls.SetChildIndex(Me.ILabel9, 0)
        Me.Controls.SetChildIndex(Me.ILabel8, 0)
        Me.Controls.SetChildIndex(Me.CboTransactionType, 0)
        Me.Controls.SetChildIndex(Me.lblStatSymbol, 0)
        Me.Controls.SetChildIndex(Me.cboStatSymbol, 0)
        Me.Controls.SetChildIndex(Me.ILabel7, 0)
        Me.Controls.SetChildIndex(Me.ILabel2, 0)
        Me.Controls.SetChildIndex(Me.ILabel10, 0)
        Me.Controls.SetChildIndex(Me.lblMena, 0)
        Me.Controls.SetChildIndex(Me.nmVaha, 0)
        Me.Controls.SetChildIndex(Me.ILabel12, 0)
        Me.Controls.SetChildIndex(Me.nmHodnota, 0)
        Me.Controls.SetChildIndex(Me.ILabel13, 0)
        Me.Controls.SetChildIndex(Me.nmMnozstvi, 0)
        Me.Controls.SetChildIndex(Me.ILabel11, 0)
        Me.Controls.SetChildIndex(Me.ILabel14, 0)
        Me.Controls.SetChildIndex(Me.txtTypZaznamu, 0)
        CType(Me.txtCelniKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZemePuvodu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatUrceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStatSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTransactionType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDeliveryTerms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTransport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmVaha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmHodnota, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTypZaznamu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Friend WithEvents txtCelniKod As Ixleza.Controls.ITextEditor
    Friend WithEvents txtDIC As Ixleza.Controls.ITextEditor
    Friend WithEvents txtZemePuvodu As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents txtStatUrceni As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents cboStatSymbol As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblStatSymbol As Ixleza.Controls.ILabel
    Friend WithEvents CboTransactionType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel8 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel9 As Ixleza.Controls.ILabel
    Friend WithEvents cboDeliveryTerms As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboTransport As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel10 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents ILabel12 As Ixleza.Controls.ILabel
    Friend WithEvents nmVaha As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmHodnota As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ILabel11 As Ixleza.Controls.ILabel
    Friend WithEvents nmMnozstvi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ILabel13 As Ixleza.Controls.ILabel
    Friend WithEvents txtTypZaznamu As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel14 As Ixleza.Controls.ILabel
End Class
