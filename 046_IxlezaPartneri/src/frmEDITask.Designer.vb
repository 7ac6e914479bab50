<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEDITask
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
        Dim ILabel10Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cboSkladAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel9Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel8Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cboChovaniAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cboSkladZaporneAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim chkZaporneDokladyAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cboStrediskoAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel7Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim txtStrediskaNullTextAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel1Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel6Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel2Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel3Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim txtSkladyNullTextAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel4Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel5Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel14Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim lblAutoReinvoiceCustomerAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ITab1ActiveTabAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ITab1Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ITab1HotTrackAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ITab1SelectedTabAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ITab1TabHeaderAreaAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ITab1TabPlann As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim ITab1TabSetting As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim ITab1TabReinvoice As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEDITask))
        Dim ILabel11Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim cboAutoReinvoiceBranchAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ILabel12Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.ILabel10 = New Ixleza.Controls.ILabel
        Me.cboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkImportovatObjednavky = New Ixleza.Controls.IStandardCheckBox
        Me.ILabel9 = New Ixleza.Controls.ILabel
        Me.ILabel8 = New Ixleza.Controls.ILabel
        Me.cboChovani = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboSkladZaporne = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkDeliveryNotes = New Ixleza.Controls.IStandardCheckBox
        Me.chkImportInvoices = New Ixleza.Controls.IStandardCheckBox
        Me.chkZaporneDoklady = New Ixleza.Controls.IStandardCheckBox
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkNaskladnit = New Ixleza.Controls.IStandardCheckBox
        Me.ILabel7 = New Ixleza.Controls.ILabel
        Me.chkImportInvoicesAsDelivery = New Ixleza.Controls.IStandardCheckBox
        Me.txtStrediska = New Ixleza.Controls.ITextEditor
        Me.chkImportInvoicesAutoPair = New Ixleza.Controls.IStandardCheckBox
        Me.nmDny = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.ILabel6 = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.txtSklady = New Ixleza.Controls.ITextEditor
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnAutoReinvoiceClearCustomer = New Ixleza.Controls.IFormButton
        Me.optReinvoiceCurrencyByCustomer = New Ixleza.Controls.IStandardOption
        Me.optReinvoiceCurrencyByDelivery = New Ixleza.Controls.IStandardOption
        Me.btnAutoReinvoiceConfigureCustomer = New Ixleza.Controls.IFormButton
        Me.btnAutoReinvoiceSelectCustomer = New Ixleza.Controls.IFormButton
        Me.ILabel14 = New Ixleza.Controls.ILabel
        Me.lblAutoReinvoiceCustomer = New Ixleza.Controls.ILabel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.chkAutoReinvoice = New Ixleza.Controls.IStandardCheckBox
        Me.ITab1 = New Ixleza.Controls.ITab
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.ILabel11 = New Ixleza.Controls.ILabel
        Me.cboAutoReinvoiceBranch = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CtlTaskTimeEditor1 = New Global.Core.ctlTaskTimeEditor
        Me.ILabel12 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportovatObjednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboChovani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSkladZaporne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDeliveryNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkZaporneDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNaskladnit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportInvoicesAsDelivery, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStrediska, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkImportInvoicesAutoPair, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmDny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSklady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.chkAutoReinvoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITab1.SuspendLayout()
        CType(Me.cboAutoReinvoiceBranch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtlTaskTimeEditor1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(556, 437)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(556, 437)
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.AutoScrollMargin = New System.Drawing.Size(15, 15)
        Me.Panel2.Controls.Add(Me.ILabel10)
        Me.Panel2.Controls.Add(Me.cboSklad)
        Me.Panel2.Controls.Add(Me.chkImportovatObjednavky)
        Me.Panel2.Controls.Add(Me.ILabel9)
        Me.Panel2.Controls.Add(Me.ILabel8)
        Me.Panel2.Controls.Add(Me.cboChovani)
        Me.Panel2.Controls.Add(Me.cboSkladZaporne)
        Me.Panel2.Controls.Add(Me.chkDeliveryNotes)
        Me.Panel2.Controls.Add(Me.chkImportInvoices)
        Me.Panel2.Controls.Add(Me.chkZaporneDoklady)
        Me.Panel2.Controls.Add(Me.cboStredisko)
        Me.Panel2.Controls.Add(Me.chkNaskladnit)
        Me.Panel2.Controls.Add(Me.ILabel7)
        Me.Panel2.Controls.Add(Me.chkImportInvoicesAsDelivery)
        Me.Panel2.Controls.Add(Me.txtStrediska)
        Me.Panel2.Controls.Add(Me.chkImportInvoicesAutoPair)
        Me.Panel2.Controls.Add(Me.nmDny)
        Me.Panel2.Controls.Add(Me.ILabel1)
        Me.Panel2.Controls.Add(Me.ILabel6)
        Me.Panel2.Controls.Add(Me.ILabel2)
        Me.Panel2.Controls.Add(Me.ILabel3)
        Me.Panel2.Controls.Add(Me.txtSklady)
        Me.Panel2.Controls.Add(Me.ILabel4)
        Me.Panel2.Controls.Add(Me.ILabel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(556, 437)
        Me.Panel2.TabIndex = 346
        '
        'ILabel10
        '
        ILabel10Appearance.TextHAlignAsString = "Right"
        ILabel10Appearance.TextVAlignAsString = "Middle"
        Me.ILabel10.Appearance = ILabel10Appearance
        Me.ILabel10.AutoTranslate = True
        Me.ILabel10.Location = New System.Drawing.Point(10, 291)
        Me.ILabel10.Name = "ILabel10"
        Me.ILabel10.Size = New System.Drawing.Size(193, 21)
        Me.ILabel10.TabIndex = 10055
        Me.ILabel10.Text = "Sklad pro příjem zboží"
        '
        'cboSklad
        '
        Me.cboSklad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        cboSkladAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cboSklad.Appearance = cboSkladAppearance
        Me.cboSklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSklad.Location = New System.Drawing.Point(209, 293)
        Me.cboSklad.Name = "cboSklad"
        Me.cboSklad.Size = New System.Drawing.Size(311, 19)
        Me.cboSklad.TabIndex = 10054
        '
        'chkImportovatObjednavky
        '
        Me.chkImportovatObjednavky.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkImportovatObjednavky.AutoTranslate = True
        Me.chkImportovatObjednavky.Location = New System.Drawing.Point(347, 41)
        Me.chkImportovatObjednavky.Name = "chkImportovatObjednavky"
        Me.chkImportovatObjednavky.Size = New System.Drawing.Size(173, 20)
        Me.chkImportovatObjednavky.TabIndex = 10053
        Me.chkImportovatObjednavky.Text = "Importovat z objednávek"
        '
        'ILabel9
        '
        ILabel9Appearance.TextHAlignAsString = "Right"
        ILabel9Appearance.TextVAlignAsString = "Middle"
        Me.ILabel9.Appearance = ILabel9Appearance
        Me.ILabel9.AutoTranslate = True
        Me.ILabel9.Location = New System.Drawing.Point(10, 312)
        Me.ILabel9.Name = "ILabel9"
        Me.ILabel9.Size = New System.Drawing.Size(193, 21)
        Me.ILabel9.TabIndex = 10052
        Me.ILabel9.Text = "Sklad pro záporné doklady/dod. listy"
        '
        'ILabel8
        '
        ILabel8Appearance.TextHAlignAsString = "Right"
        ILabel8Appearance.TextVAlignAsString = "Middle"
        Me.ILabel8.Appearance = ILabel8Appearance
        Me.ILabel8.AutoTranslate = True
        Me.ILabel8.Location = New System.Drawing.Point(10, 333)
        Me.ILabel8.Name = "ILabel8"
        Me.ILabel8.Size = New System.Drawing.Size(193, 21)
        Me.ILabel8.TabIndex = 10051
        Me.ILabel8.Text = "Chování v případě potíží:"
        '
        'cboChovani
        '
        Me.cboChovani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        cboChovaniAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cboChovani.Appearance = cboChovaniAppearance
        Me.cboChovani.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboChovani.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboChovani.Location = New System.Drawing.Point(209, 335)
        Me.cboChovani.Name = "cboChovani"
        Me.cboChovani.Size = New System.Drawing.Size(311, 19)
        Me.cboChovani.TabIndex = 10050
        '
        'cboSkladZaporne
        '
        Me.cboSkladZaporne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        cboSkladZaporneAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cboSkladZaporne.Appearance = cboSkladZaporneAppearance
        Me.cboSkladZaporne.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSkladZaporne.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSkladZaporne.Location = New System.Drawing.Point(209, 314)
        Me.cboSkladZaporne.Name = "cboSkladZaporne"
        Me.cboSkladZaporne.Size = New System.Drawing.Size(311, 19)
        Me.cboSkladZaporne.TabIndex = 10049
        '
        'chkDeliveryNotes
        '
        Me.chkDeliveryNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkDeliveryNotes.AutoTranslate = True
        Me.chkDeliveryNotes.Location = New System.Drawing.Point(209, 164)
        Me.chkDeliveryNotes.Name = "chkDeliveryNotes"
        Me.chkDeliveryNotes.Size = New System.Drawing.Size(311, 20)
        Me.chkDeliveryNotes.TabIndex = 10004
        Me.chkDeliveryNotes.Text = "Importovat dodací listy"
        '
        'chkImportInvoices
        '
        Me.chkImportInvoices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkImportInvoices.AutoTranslate = True
        Me.chkImportInvoices.Location = New System.Drawing.Point(209, 184)
        Me.chkImportInvoices.Name = "chkImportInvoices"
        Me.chkImportInvoices.Size = New System.Drawing.Size(311, 20)
        Me.chkImportInvoices.TabIndex = 10005
        Me.chkImportInvoices.Text = "Importovat faktury"
        '
        'chkZaporneDoklady
        '
        Me.chkZaporneDoklady.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        chkZaporneDokladyAppearance.TextHAlignAsString = "Left"
        Me.chkZaporneDoklady.Appearance = chkZaporneDokladyAppearance
        Me.chkZaporneDoklady.AutoTranslate = True
        Me.chkZaporneDoklady.Location = New System.Drawing.Point(209, 246)
        Me.chkZaporneDoklady.Name = "chkZaporneDoklady"
        Me.chkZaporneDoklady.Size = New System.Drawing.Size(311, 19)
        Me.chkZaporneDoklady.TabIndex = 10005
        Me.chkZaporneDoklady.Text = "Importovat záporné dodací listy"
        '
        'cboStredisko
        '
        Me.cboStredisko.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        cboStrediskoAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cboStredisko.Appearance = cboStrediskoAppearance
        Me.cboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStredisko.Location = New System.Drawing.Point(145, 19)
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(375, 19)
        Me.cboStredisko.TabIndex = 10047
        '
        'chkNaskladnit
        '
        Me.chkNaskladnit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkNaskladnit.AutoTranslate = True
        Me.chkNaskladnit.Location = New System.Drawing.Point(209, 267)
        Me.chkNaskladnit.Name = "chkNaskladnit"
        Me.chkNaskladnit.Size = New System.Drawing.Size(311, 20)
        Me.chkNaskladnit.TabIndex = 10006
        Me.chkNaskladnit.Text = "Automaticky naskladnit"
        '
        'ILabel7
        '
        ILabel7Appearance.TextHAlignAsString = "Right"
        ILabel7Appearance.TextVAlignAsString = "Middle"
        Me.ILabel7.Appearance = ILabel7Appearance
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.Enabled = False
        Me.ILabel7.Location = New System.Drawing.Point(10, 17)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.Size = New System.Drawing.Size(130, 21)
        Me.ILabel7.TabIndex = 10048
        Me.ILabel7.Tag = ""
        Me.ILabel7.Text = "Středisko:"
        '
        'chkImportInvoicesAsDelivery
        '
        Me.chkImportInvoicesAsDelivery.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkImportInvoicesAsDelivery.AutoTranslate = True
        Me.chkImportInvoicesAsDelivery.Location = New System.Drawing.Point(228, 204)
        Me.chkImportInvoicesAsDelivery.Name = "chkImportInvoicesAsDelivery"
        Me.chkImportInvoicesAsDelivery.Size = New System.Drawing.Size(292, 20)
        Me.chkImportInvoicesAsDelivery.TabIndex = 10007
        Me.chkImportInvoicesAsDelivery.Text = "Importovat faktury jako dodací listy"
        '
        'txtStrediska
        '
        Me.txtStrediska.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStrediska.AutoSize = False
        Me.txtStrediska.AutoTranslate = True
        Me.txtStrediska.Location = New System.Drawing.Point(209, 116)
        Me.txtStrediska.Name = "txtStrediska"
        Me.txtStrediska.NullText = "(čísla středisek oddělené čárkou, například 1,28)"
        txtStrediskaNullTextAppearance.ForeColor = System.Drawing.Color.Gray
        txtStrediskaNullTextAppearance.TextHAlignAsString = "Center"
        Me.txtStrediska.NullTextAppearance = txtStrediskaNullTextAppearance
        Me.txtStrediska.Size = New System.Drawing.Size(311, 21)
        Me.txtStrediska.TabIndex = 10046
        '
        'chkImportInvoicesAutoPair
        '
        Me.chkImportInvoicesAutoPair.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkImportInvoicesAutoPair.AutoTranslate = True
        Me.chkImportInvoicesAutoPair.Location = New System.Drawing.Point(228, 224)
        Me.chkImportInvoicesAutoPair.Name = "chkImportInvoicesAutoPair"
        Me.chkImportInvoicesAutoPair.Size = New System.Drawing.Size(292, 20)
        Me.chkImportInvoicesAutoPair.TabIndex = 10008
        Me.chkImportInvoicesAutoPair.Text = "Automaticky párovat dodací listy"
        '
        'nmDny
        '
        Me.nmDny.FormatString = "#0"
        Me.nmDny.Location = New System.Drawing.Point(145, 40)
        Me.nmDny.MaskInput = "nnn"
        Me.nmDny.MaxValue = 365
        Me.nmDny.MinValue = 0
        Me.nmDny.Name = "nmDny"
        Me.nmDny.Size = New System.Drawing.Size(58, 21)
        Me.nmDny.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmDny.TabIndex = 10037
        '
        'ILabel1
        '
        ILabel1Appearance.TextHAlignAsString = "Left"
        ILabel1Appearance.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = ILabel1Appearance
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(209, 40)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(132, 21)
        Me.ILabel1.TabIndex = 10040
        Me.ILabel1.Text = "dní nazpět"
        '
        'ILabel6
        '
        ILabel6Appearance.TextHAlignAsString = "Right"
        ILabel6Appearance.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = ILabel6Appearance
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Location = New System.Drawing.Point(10, 116)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(193, 21)
        Me.ILabel6.TabIndex = 10045
        Me.ILabel6.Text = "Stahovat pouze střediska:"
        '
        'ILabel2
        '
        Me.ILabel2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ILabel2Appearance.TextHAlignAsString = "Left"
        ILabel2Appearance.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = ILabel2Appearance
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(209, 61)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(311, 21)
        Me.ILabel2.TabIndex = 10041
        Me.ILabel2.Text = "0 = doklady za aktuální den"
        '
        'ILabel3
        '
        ILabel3Appearance.TextHAlignAsString = "Right"
        ILabel3Appearance.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = ILabel3Appearance
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(10, 40)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(129, 21)
        Me.ILabel3.TabIndex = 10039
        Me.ILabel3.Text = "Importovat doklady"
        '
        'txtSklady
        '
        Me.txtSklady.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSklady.AutoSize = False
        Me.txtSklady.AutoTranslate = True
        Me.txtSklady.Location = New System.Drawing.Point(209, 140)
        Me.txtSklady.Name = "txtSklady"
        Me.txtSklady.NullText = "(čísla skladů oddělené čárkou, například 1,28)"
        txtSkladyNullTextAppearance.ForeColor = System.Drawing.Color.Gray
        txtSkladyNullTextAppearance.TextHAlignAsString = "Center"
        Me.txtSklady.NullTextAppearance = txtSkladyNullTextAppearance
        Me.txtSklady.Size = New System.Drawing.Size(311, 21)
        Me.txtSklady.TabIndex = 10044
        '
        'ILabel4
        '
        Me.ILabel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        ILabel4Appearance.TextHAlignAsString = "Left"
        ILabel4Appearance.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = ILabel4Appearance
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(209, 82)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(311, 21)
        Me.ILabel4.TabIndex = 10042
        Me.ILabel4.Text = "7 = doklady za poslední týden"
        '
        'ILabel5
        '
        ILabel5Appearance.TextHAlignAsString = "Right"
        ILabel5Appearance.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = ILabel5Appearance
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Location = New System.Drawing.Point(10, 140)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(193, 21)
        Me.ILabel5.TabIndex = 10043
        Me.ILabel5.Text = "Stahovat pouze sklady:"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl3.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(556, 437)
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.AutoScrollMargin = New System.Drawing.Size(15, 15)
        Me.Panel1.Controls.Add(Me.ILabel12)
        Me.Panel1.Controls.Add(Me.ILabel11)
        Me.Panel1.Controls.Add(Me.cboAutoReinvoiceBranch)
        Me.Panel1.Controls.Add(Me.btnAutoReinvoiceClearCustomer)
        Me.Panel1.Controls.Add(Me.optReinvoiceCurrencyByCustomer)
        Me.Panel1.Controls.Add(Me.optReinvoiceCurrencyByDelivery)
        Me.Panel1.Controls.Add(Me.btnAutoReinvoiceConfigureCustomer)
        Me.Panel1.Controls.Add(Me.btnAutoReinvoiceSelectCustomer)
        Me.Panel1.Controls.Add(Me.ILabel14)
        Me.Panel1.Controls.Add(Me.lblAutoReinvoiceCustomer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 51)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(556, 386)
        Me.Panel1.TabIndex = 347
        '
        'btnAutoReinvoiceClearCustomer
        '
        Me.btnAutoReinvoiceClearCustomer.AutoTranslate = True
        Me.btnAutoReinvoiceClearCustomer.BackColor = System.Drawing.Color.Transparent
        Me.btnAutoReinvoiceClearCustomer.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Silver
        Me.btnAutoReinvoiceClearCustomer.Image = My.Resources.Resources.close_16_a
        Me.btnAutoReinvoiceClearCustomer.Location = New System.Drawing.Point(413, 107)
        Me.btnAutoReinvoiceClearCustomer.Name = "btnAutoReinvoiceClearCustomer"
        Me.btnAutoReinvoiceClearCustomer.Size = New System.Drawing.Size(29, 28)
        Me.btnAutoReinvoiceClearCustomer.TabIndex = 10058
        '
        'optReinvoiceCurrencyByCustomer
        '
        Me.optReinvoiceCurrencyByCustomer.AutoTranslate = True
        Me.optReinvoiceCurrencyByCustomer.Location = New System.Drawing.Point(147, 180)
        Me.optReinvoiceCurrencyByCustomer.Name = "optReinvoiceCurrencyByCustomer"
        Me.optReinvoiceCurrencyByCustomer.Size = New System.Drawing.Size(344, 24)
        Me.optReinvoiceCurrencyByCustomer.TabIndex = 10057
        Me.optReinvoiceCurrencyByCustomer.Text = "Refakturovat v měně odběratele"
        Me.optReinvoiceCurrencyByCustomer.UseVisualStyleBackColor = True
        '
        'optReinvoiceCurrencyByDelivery
        '
        Me.optReinvoiceCurrencyByDelivery.AutoTranslate = True
        Me.optReinvoiceCurrencyByDelivery.Checked = True
        Me.optReinvoiceCurrencyByDelivery.Location = New System.Drawing.Point(147, 154)
        Me.optReinvoiceCurrencyByDelivery.Name = "optReinvoiceCurrencyByDelivery"
        Me.optReinvoiceCurrencyByDelivery.Size = New System.Drawing.Size(344, 24)
        Me.optReinvoiceCurrencyByDelivery.TabIndex = 10056
        Me.optReinvoiceCurrencyByDelivery.TabStop = True
        Me.optReinvoiceCurrencyByDelivery.Text = "Refakturovat v měně příjemky"
        Me.optReinvoiceCurrencyByDelivery.UseVisualStyleBackColor = True
        '
        'btnAutoReinvoiceConfigureCustomer
        '
        Me.btnAutoReinvoiceConfigureCustomer.AutoTranslate = True
        Me.btnAutoReinvoiceConfigureCustomer.BackColor = System.Drawing.Color.Transparent
        Me.btnAutoReinvoiceConfigureCustomer.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Silver
        Me.btnAutoReinvoiceConfigureCustomer.Image = My.Resources.Resources.config_16_b
        Me.btnAutoReinvoiceConfigureCustomer.Location = New System.Drawing.Point(297, 107)
        Me.btnAutoReinvoiceConfigureCustomer.Name = "btnAutoReinvoiceConfigureCustomer"
        Me.btnAutoReinvoiceConfigureCustomer.Size = New System.Drawing.Size(110, 28)
        Me.btnAutoReinvoiceConfigureCustomer.TabIndex = 10055
        Me.btnAutoReinvoiceConfigureCustomer.Text = "Nastavení"
        '
        'btnAutoReinvoiceSelectCustomer
        '
        Me.btnAutoReinvoiceSelectCustomer.AutoTranslate = True
        Me.btnAutoReinvoiceSelectCustomer.BackColor = System.Drawing.Color.Transparent
        Me.btnAutoReinvoiceSelectCustomer.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Silver
        Me.btnAutoReinvoiceSelectCustomer.Image = Nothing
        Me.btnAutoReinvoiceSelectCustomer.Location = New System.Drawing.Point(147, 107)
        Me.btnAutoReinvoiceSelectCustomer.Name = "btnAutoReinvoiceSelectCustomer"
        Me.btnAutoReinvoiceSelectCustomer.Size = New System.Drawing.Size(144, 28)
        Me.btnAutoReinvoiceSelectCustomer.TabIndex = 10054
        Me.btnAutoReinvoiceSelectCustomer.Text = "Vybrat odběratele"
        '
        'ILabel14
        '
        ILabel14Appearance.FontData.Name = "Calibri"
        ILabel14Appearance.FontData.SizeInPoints = 11.0!
        ILabel14Appearance.TextHAlignAsString = "Right"
        ILabel14Appearance.TextVAlignAsString = "Top"
        Me.ILabel14.Appearance = ILabel14Appearance
        Me.ILabel14.AutoTranslate = True
        Me.ILabel14.Enabled = False
        Me.ILabel14.Location = New System.Drawing.Point(12, 19)
        Me.ILabel14.Name = "ILabel14"
        Me.ILabel14.Size = New System.Drawing.Size(130, 21)
        Me.ILabel14.TabIndex = 10048
        Me.ILabel14.Tag = ""
        Me.ILabel14.Text = "Odběratel:"
        '
        'lblAutoReinvoiceCustomer
        '
        Me.lblAutoReinvoiceCustomer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        lblAutoReinvoiceCustomerAppearance.FontData.BoldAsString = "True"
        lblAutoReinvoiceCustomerAppearance.FontData.Name = "Calibri"
        lblAutoReinvoiceCustomerAppearance.FontData.SizeInPoints = 11.0!
        lblAutoReinvoiceCustomerAppearance.TextHAlignAsString = "Left"
        lblAutoReinvoiceCustomerAppearance.TextVAlignAsString = "Top"
        Me.lblAutoReinvoiceCustomer.Appearance = lblAutoReinvoiceCustomerAppearance
        Me.lblAutoReinvoiceCustomer.AutoTranslate = True
        Me.lblAutoReinvoiceCustomer.Location = New System.Drawing.Point(147, 19)
        Me.lblAutoReinvoiceCustomer.Name = "lblAutoReinvoiceCustomer"
        Me.lblAutoReinvoiceCustomer.Size = New System.Drawing.Size(330, 45)
        Me.lblAutoReinvoiceCustomer.TabIndex = 10041
        Me.lblAutoReinvoiceCustomer.Text = "Jméno zákazníka"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.chkAutoReinvoice)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(556, 51)
        Me.Panel3.TabIndex = 10059
        '
        'chkAutoReinvoice
        '
        Me.chkAutoReinvoice.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAutoReinvoice.AutoTranslate = True
        Me.chkAutoReinvoice.Location = New System.Drawing.Point(147, 21)
        Me.chkAutoReinvoice.Name = "chkAutoReinvoice"
        Me.chkAutoReinvoice.Size = New System.Drawing.Size(352, 20)
        Me.chkAutoReinvoice.TabIndex = 10053
        Me.chkAutoReinvoice.Text = "Automaticky refakturovat stažené dodací listy"
        '
        'ITab1
        '
        ITab1ActiveTabAppearance.BorderColor = System.Drawing.Color.WhiteSmoke
        ITab1ActiveTabAppearance.BorderColor2 = System.Drawing.Color.WhiteSmoke
        ITab1ActiveTabAppearance.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.ITab1.ActiveTabAppearance = ITab1ActiveTabAppearance
        ITab1Appearance.BackColor = System.Drawing.Color.WhiteSmoke
        ITab1Appearance.BorderColor = System.Drawing.Color.WhiteSmoke
        ITab1Appearance.BorderColor2 = System.Drawing.Color.WhiteSmoke
        ITab1Appearance.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        ITab1Appearance.FontData.Name = "Calibri"
        ITab1Appearance.FontData.SizeInPoints = 9.0!
        ITab1Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        Me.ITab1.Appearance = ITab1Appearance
        Me.ITab1.AutoTranslate = True
        Me.ITab1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITab1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl3)
        Me.ITab1.Dock = System.Windows.Forms.DockStyle.Fill
        ITab1HotTrackAppearance.BorderColor = System.Drawing.Color.Transparent
        ITab1HotTrackAppearance.BorderColor2 = System.Drawing.Color.Transparent
        ITab1HotTrackAppearance.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ITab1.HotTrackAppearance = ITab1HotTrackAppearance
        Me.ITab1.ImageSize = New System.Drawing.Size(38, 16)
        Me.ITab1.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.ITab1.Location = New System.Drawing.Point(0, 35)
        Me.ITab1.Name = "ITab1"
        ITab1SelectedTabAppearance.BackColor = System.Drawing.Color.Gainsboro
        ITab1SelectedTabAppearance.BorderColor = System.Drawing.Color.Transparent
        ITab1SelectedTabAppearance.BorderColor2 = System.Drawing.Color.Transparent
        ITab1SelectedTabAppearance.BorderColor3DBase = System.Drawing.Color.Transparent
        ITab1SelectedTabAppearance.FontData.BoldAsString = "False"
        Me.ITab1.SelectedTabAppearance = ITab1SelectedTabAppearance
        Me.ITab1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITab1.Size = New System.Drawing.Size(556, 472)
        Me.ITab1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.NextTab
        Me.ITab1.TabButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ToolbarButton
        ITab1TabHeaderAreaAppearance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITab1.TabHeaderAreaAppearance = ITab1TabHeaderAreaAppearance
        Me.ITab1.TabIndex = 10050
        Me.ITab1.TabPadding = New System.Drawing.Size(10, 8)
        Me.ITab1.TabPageMargins.Bottom = 0
        Me.ITab1.TabPageMargins.Left = 0
        Me.ITab1.TabPageMargins.Right = 0
        Me.ITab1.TabPageMargins.Top = 1
        ITab1TabPlann.Key = "Plann"
        ITab1TabPlann.TabPage = Me.UltraTabPageControl1
        ITab1TabPlann.Text = "Plán spouštění"
        ITab1TabSetting.Key = "Setting"
        ITab1TabSetting.TabPage = Me.UltraTabPageControl2
        ITab1TabSetting.Text = "Nastavení importu"
        ITab1TabReinvoice.Key = "Reinvoice"
        ITab1TabReinvoice.TabPage = Me.UltraTabPageControl3
        ITab1TabReinvoice.Text = "Refakturace"
        Me.ITab1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {ITab1TabPlann, ITab1TabSetting, ITab1TabReinvoice})
        Me.ITab1.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDI
        Me.ITab1.UseAppStyling = False
        Me.ITab1.UseOsThemes = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(556, 437)
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 7, 7, 11, 6, 9, 173)
        Me.IFormMainBar1.DateTo = New Date(2016, 7, 7, 11, 6, 9, 173)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(556, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.NextMonth
        Me.IFormMainBar1.TabIndex = 10051
        Me.IFormMainBar1.Text = "Import EDI - položka"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'ILabel11
        '
        ILabel11Appearance.TextHAlignAsString = "Right"
        ILabel11Appearance.TextVAlignAsString = "Middle"
        Me.ILabel11.Appearance = ILabel11Appearance
        Me.ILabel11.AutoTranslate = True
        Me.ILabel11.Location = New System.Drawing.Point(12, 74)
        Me.ILabel11.Name = "ILabel11"
        Me.ILabel11.Size = New System.Drawing.Size(130, 21)
        Me.ILabel11.TabIndex = 10060
        Me.ILabel11.Text = "Provozovna"
        '
        'cboAutoReinvoiceBranch
        '
        Me.cboAutoReinvoiceBranch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        cboAutoReinvoiceBranchAppearance.BorderColor = System.Drawing.Color.Silver
        Me.cboAutoReinvoiceBranch.Appearance = cboAutoReinvoiceBranchAppearance
        Me.cboAutoReinvoiceBranch.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboAutoReinvoiceBranch.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboAutoReinvoiceBranch.Location = New System.Drawing.Point(147, 76)
        Me.cboAutoReinvoiceBranch.Name = "cboAutoReinvoiceBranch"
        Me.cboAutoReinvoiceBranch.Size = New System.Drawing.Size(330, 19)
        Me.cboAutoReinvoiceBranch.TabIndex = 10059
        '
        'CtlTaskTimeEditor1
        '
        Me.CtlTaskTimeEditor1.Description = ""
        Me.CtlTaskTimeEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTaskTimeEditor1.Location = New System.Drawing.Point(0, 0)
        Me.CtlTaskTimeEditor1.Name = "CtlTaskTimeEditor1"
        Me.CtlTaskTimeEditor1.Size = New System.Drawing.Size(556, 437)
        Me.CtlTaskTimeEditor1.TabIndex = 10003
        Me.CtlTaskTimeEditor1.ViewDayOfWeekSelector = True
        Me.CtlTaskTimeEditor1.ViewDesc = True
        Me.CtlTaskTimeEditor1.ViewOperators = True
        Me.CtlTaskTimeEditor1.ViewTimeLimit = True
        '
        'ILabel12
        '
        ILabel12Appearance.TextHAlignAsString = "Left"
        ILabel12Appearance.TextVAlignAsString = "Top"
        Me.ILabel12.Appearance = ILabel12Appearance
        Me.ILabel12.AutoTranslate = True
        Me.ILabel12.Location = New System.Drawing.Point(147, 223)
        Me.ILabel12.Name = "ILabel12"
        Me.ILabel12.Size = New System.Drawing.Size(330, 126)
        Me.ILabel12.TabIndex = 10061
        Me.ILabel12.Text = "Refakturaci lze použít pouze při stažení dodacích listů a zároveň pouze k vystaven" & _
            "í dodacích listů"
        '
        'frmEDITask
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 551)
        Me.Controls.Add(Me.ITab1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmEDITask"
        Me.Text = "Import EDI - položka"
        Me.Controls.SetChildIndex(Me.IFormMainBar1, 0)
        Me.Controls.SetChildIndex(Me.ITab1, 0)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportovatObjednavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboChovani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSkladZaporne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDeliveryNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkZaporneDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNaskladnit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportInvoicesAsDelivery, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStrediska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkImportInvoicesAutoPair, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmDny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSklady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.chkAutoReinvoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITab1.ResumeLayout(False)
        CType(Me.cboAutoReinvoiceBranch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlTaskTimeEditor1 As Global.Core.ctlTaskTimeEditor
    Friend WithEvents chkDeliveryNotes As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkImportInvoices As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkNaskladnit As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkImportInvoicesAsDelivery As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkImportInvoicesAutoPair As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents nmDny As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents txtSklady As Ixleza.Controls.ITextEditor
    Friend WithEvents txtStrediska As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkZaporneDoklady As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cboSkladZaporne As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel8 As Ixleza.Controls.ILabel
    Friend WithEvents cboChovani As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel9 As Ixleza.Controls.ILabel
    Friend WithEvents chkImportovatObjednavky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel10 As Ixleza.Controls.ILabel
    Friend WithEvents cboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ITab1 As Ixleza.Controls.ITab
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkAutoReinvoice As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ILabel14 As Ixleza.Controls.ILabel
    Friend WithEvents lblAutoReinvoiceCustomer As Ixleza.Controls.ILabel
    Friend WithEvents btnAutoReinvoiceSelectCustomer As Ixleza.Controls.IFormButton
    Friend WithEvents btnAutoReinvoiceConfigureCustomer As Ixleza.Controls.IFormButton
    Friend WithEvents optReinvoiceCurrencyByCustomer As Ixleza.Controls.IStandardOption
    Friend WithEvents optReinvoiceCurrencyByDelivery As Ixleza.Controls.IStandardOption
    Friend WithEvents btnAutoReinvoiceClearCustomer As Ixleza.Controls.IFormButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ILabel11 As Ixleza.Controls.ILabel
    Friend WithEvents cboAutoReinvoiceBranch As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel12 As Ixleza.Controls.ILabel

End Class
