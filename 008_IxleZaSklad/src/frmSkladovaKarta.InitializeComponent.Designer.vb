Partial Class frmSkladovaKarta
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ReportToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nástroje")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Vazby")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddPrevod")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Vazby")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenSK")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPPK")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenSK")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPPK")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnTools")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrepocetCen")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrepocetStavu")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddPrevod")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPPK")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenSK")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Informace")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VyvojNC")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VyvojNC")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nástroje")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tools_FIFO_Recount")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tools_DELETE_Item")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditValue")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditNC")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tools_FIFO_Recount")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tools_DELETE_Item")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditValue")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EditNC")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSkladovaKarta))
        Me.UltraTabPageControl14 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlPohyb_Karta1 = New IxleZa.Sklad.ctlPohyb_Karta()
        Me.UltraTabPageControl15 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlDeletedItems1 = New IxleZa.Sklad.ctlDeletedItems()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblDodavatel = New Ixleza.Controls.ILabel()
        Me.Label13 = New Ixleza.Controls.ILabel()
        Me.LblSklad = New Ixleza.Controls.ILabel()
        Me.LblNazev = New Ixleza.Controls.ILabel()
        Me.Label14 = New Ixleza.Controls.ILabel()
        Me.LblHodnota = New Ixleza.Controls.ILabel()
        Me.LblMena1 = New Ixleza.Controls.ILabel()
        Me.Label10 = New Ixleza.Controls.ILabel()
        Me.lblObjednanoDodavatel = New Ixleza.Controls.ILabel()
        Me.LblMJ_7 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.lblKodProduktu = New Ixleza.Controls.ILabel()
        Me.LblMJ_4 = New Ixleza.Controls.ILabel()
        Me.Lbl_Rezervace = New Ixleza.Controls.ILabel()
        Me.Label12 = New Ixleza.Controls.ILabel()
        Me.LblMJ_5 = New Ixleza.Controls.ILabel()
        Me.LblMJ_3 = New Ixleza.Controls.ILabel()
        Me.Lbl_AktualniMn = New Ixleza.Controls.ILabel()
        Me.Label6 = New Ixleza.Controls.ILabel()
        Me.Label15 = New Ixleza.Controls.ILabel()
        Me.Lbl_KDispozici = New Ixleza.Controls.ILabel()
        Me.nm_Minimum = New Ixleza.Controls.INumericEditor()
        Me.LblMJ_2 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.nm_Maximum = New Ixleza.Controls.INumericEditor()
        Me.LblMJ_1 = New Ixleza.Controls.ILabel()
        Me.Skladova_Karta_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.NButton1 = New Ixleza.Controls.NButton(Me.components)
        Me.btnHistorie = New Ixleza.Controls.NButton(Me.components)
        Me.btnZamek = New Ixleza.Controls.NButton(Me.components)
        Me.MenuSplitterV1 = New Ixleza.Controls.MenuSplitterV()
        Me.Umisteni1 = New IxleZa.Sklad.Umisteni()
        Me.lblKodSkupiny = New Ixleza.Controls.ILabel()
        Me.btnOstSklady = New Ixleza.Controls.IStandardButton()
        Me.LblMJ_8 = New Ixleza.Controls.ILabel()
        Me.Lbl_AktualniMn_OstSklady = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.btnObjednavky = New Ixleza.Controls.IStandardButton()
        Me.btnRezervace = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.lblZnacka = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.BtnPrint = New Ixleza.Controls.IStandardButton()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnPrintStitek = New Ixleza.Controls.IStandardButton()
        Me.btnVazby = New Ixleza.Controls.IStandardDropdownButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.UltraTabPageControl14.SuspendLayout()
        Me.UltraTabPageControl15.SuspendLayout()
        CType(Me.nm_Minimum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Maximum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Skladova_Karta_Fill_Panel.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Controls.Add(Me.CtlPohyb_Karta1)
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(1072, 288)
        '
        'CtlPohyb_Karta1
        '
        Me.CtlPohyb_Karta1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPohyb_Karta1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPohyb_Karta1.Name = "CtlPohyb_Karta1"
        Me.CtlPohyb_Karta1.Size = New System.Drawing.Size(1072, 288)
        Me.CtlPohyb_Karta1.TabIndex = 0
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Controls.Add(Me.CtlDeletedItems1)
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(1072, 290)
        '
        'CtlDeletedItems1
        '
        Me.CtlDeletedItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDeletedItems1.Location = New System.Drawing.Point(0, 0)
        Me.CtlDeletedItems1.Name = "CtlDeletedItems1"
        Me.CtlDeletedItems1.Size = New System.Drawing.Size(1072, 290)
        Me.CtlDeletedItems1.TabIndex = 0
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(823, 283)
        '
        'LblDodavatel
        '
        Appearance19.FontData.ItalicAsString = "False"
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance19.TextVAlignAsString = "Middle"
        Me.LblDodavatel.Appearance = Appearance19
        Me.LblDodavatel.AutoTranslate = True
        Me.LblDodavatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDodavatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblDodavatel.ForeColor = System.Drawing.Color.Black
        Me.LblDodavatel.Location = New System.Drawing.Point(126, 29)
        Me.LblDodavatel.Name = "LblDodavatel"
        Me.LblDodavatel.Size = New System.Drawing.Size(485, 18)
        Me.LblDodavatel.TabIndex = 177
        Me.LblDodavatel.Text = "0"
        '
        'Label13
        '
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.ForeColor = System.Drawing.Color.DimGray
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label13.Appearance = Appearance3
        Me.Label13.AutoTranslate = True
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Gray
        Me.Label13.Location = New System.Drawing.Point(8, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(116, 18)
        Me.Label13.TabIndex = 176
        Me.Label13.Tag = "<LS:195#>"
        Me.Label13.Text = "Dodavatel :"
        '
        'LblSklad
        '
        Me.LblSklad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.FontData.ItalicAsString = "False"
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblSklad.Appearance = Appearance20
        Me.LblSklad.AutoTranslate = True
        Me.LblSklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSklad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblSklad.ForeColor = System.Drawing.Color.Black
        Me.LblSklad.Location = New System.Drawing.Point(126, 69)
        Me.LblSklad.Name = "LblSklad"
        Me.LblSklad.Size = New System.Drawing.Size(273, 18)
        Me.LblSklad.TabIndex = 173
        Me.LblSklad.Text = "0"
        '
        'LblNazev
        '
        Appearance21.FontData.ItalicAsString = "False"
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblNazev.Appearance = Appearance21
        Me.LblNazev.AutoTranslate = True
        Me.LblNazev.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblNazev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblNazev.ForeColor = System.Drawing.Color.Black
        Me.LblNazev.Location = New System.Drawing.Point(126, 49)
        Me.LblNazev.Name = "LblNazev"
        Me.LblNazev.Size = New System.Drawing.Size(358, 18)
        Me.LblNazev.TabIndex = 172
        Me.LblNazev.Text = "0"
        '
        'Label14
        '
        Appearance4.FontData.ItalicAsString = "False"
        Appearance4.ForeColor = System.Drawing.Color.DimGray
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label14.Appearance = Appearance4
        Me.Label14.AutoTranslate = True
        Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Gray
        Me.Label14.Location = New System.Drawing.Point(10, 90)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(114, 18)
        Me.Label14.TabIndex = 169
        Me.Label14.Tag = "<LS:198#>"
        Me.Label14.Text = "Současná hodnota :"
        '
        'LblHodnota
        '
        Appearance61.FontData.ItalicAsString = "False"
        Appearance61.TextHAlignAsString = "Left"
        Appearance61.TextVAlignAsString = "Middle"
        Me.LblHodnota.Appearance = Appearance61
        Me.LblHodnota.AutoTranslate = True
        Me.LblHodnota.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblHodnota.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblHodnota.ForeColor = System.Drawing.Color.Black
        Me.LblHodnota.Location = New System.Drawing.Point(126, 90)
        Me.LblHodnota.Name = "LblHodnota"
        Me.LblHodnota.Size = New System.Drawing.Size(160, 18)
        Me.LblHodnota.TabIndex = 170
        Me.LblHodnota.Text = "0"
        '
        'LblMena1
        '
        Appearance40.FontData.Name = "Calibri"
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.TextVAlignAsString = "Middle"
        Me.LblMena1.Appearance = Appearance40
        Me.LblMena1.AutoTranslate = True
        Me.LblMena1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMena1.ForeColor = System.Drawing.Color.Black
        Me.LblMena1.Location = New System.Drawing.Point(341, 173)
        Me.LblMena1.Name = "LblMena1"
        Me.LblMena1.Size = New System.Drawing.Size(80, 18)
        Me.LblMena1.TabIndex = 171
        Me.LblMena1.Visible = False
        '
        'Label10
        '
        Appearance51.FontData.ItalicAsString = "False"
        Appearance51.ForeColor = System.Drawing.Color.DimGray
        Appearance51.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance51.TextHAlignAsString = "Right"
        Appearance51.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance51.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance51
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Gray
        Me.Label10.Location = New System.Drawing.Point(411, 116)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 18)
        Me.Label10.TabIndex = 165
        Me.Label10.Tag = "<LS:207#>"
        Me.Label10.Text = "Objednáno u dodavatele :"
        '
        'lblObjednanoDodavatel
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.lblObjednanoDodavatel.Appearance = Appearance1
        Me.lblObjednanoDodavatel.AutoTranslate = True
        Me.lblObjednanoDodavatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblObjednanoDodavatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblObjednanoDodavatel.ForeColor = System.Drawing.Color.Black
        Me.lblObjednanoDodavatel.Location = New System.Drawing.Point(573, 116)
        Me.lblObjednanoDodavatel.Name = "lblObjednanoDodavatel"
        Me.lblObjednanoDodavatel.Size = New System.Drawing.Size(76, 18)
        Me.lblObjednanoDodavatel.TabIndex = 166
        Me.lblObjednanoDodavatel.Text = "0"
        '
        'LblMJ_7
        '
        Appearance2.TextHAlignAsString = "Left"
        Me.LblMJ_7.Appearance = Appearance2
        Me.LblMJ_7.AutoTranslate = True
        Me.LblMJ_7.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_7.ForeColor = System.Drawing.Color.Black
        Me.LblMJ_7.Location = New System.Drawing.Point(653, 116)
        Me.LblMJ_7.Name = "LblMJ_7"
        Me.LblMJ_7.Size = New System.Drawing.Size(26, 18)
        Me.LblMJ_7.TabIndex = 167
        Me.LblMJ_7.Text = "---"
        '
        'Label3
        '
        Appearance7.FontData.ItalicAsString = "False"
        Appearance7.ForeColor = System.Drawing.Color.DimGray
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance7
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(10, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 18)
        Me.Label3.TabIndex = 163
        Me.Label3.Tag = "<LS:197#>"
        Me.Label3.Text = "Sklad :"
        '
        'Label2
        '
        Appearance5.FontData.ItalicAsString = "False"
        Appearance5.ForeColor = System.Drawing.Color.DimGray
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance5.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance5
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(10, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 18)
        Me.Label2.TabIndex = 162
        Me.Label2.Tag = "<LS:196#>"
        Me.Label2.Text = "Název :"
        '
        'Label1
        '
        Appearance6.FontData.ItalicAsString = "False"
        Appearance6.ForeColor = System.Drawing.Color.DimGray
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance6.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance6
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(8, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(116, 18)
        Me.Label1.TabIndex = 161
        Me.Label1.Tag = "<LS:194#>"
        Me.Label1.Text = "Číslo produktu :"
        '
        'lblKodProduktu
        '
        Appearance8.FontData.ItalicAsString = "False"
        Appearance8.FontData.SizeInPoints = 10.0!
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.lblKodProduktu.Appearance = Appearance8
        Me.lblKodProduktu.AutoTranslate = True
        Me.lblKodProduktu.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKodProduktu.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKodProduktu.Location = New System.Drawing.Point(126, 9)
        Me.lblKodProduktu.Name = "lblKodProduktu"
        Me.lblKodProduktu.Size = New System.Drawing.Size(110, 18)
        Me.lblKodProduktu.TabIndex = 160
        Me.lblKodProduktu.Text = "000000"
        '
        'LblMJ_4
        '
        Appearance62.TextHAlignAsString = "Left"
        Me.LblMJ_4.Appearance = Appearance62
        Me.LblMJ_4.AutoTranslate = True
        Me.LblMJ_4.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_4.ForeColor = System.Drawing.Color.Black
        Me.LblMJ_4.Location = New System.Drawing.Point(653, 73)
        Me.LblMJ_4.Name = "LblMJ_4"
        Me.LblMJ_4.Size = New System.Drawing.Size(26, 18)
        Me.LblMJ_4.TabIndex = 151
        Me.LblMJ_4.Text = "---"
        '
        'Lbl_Rezervace
        '
        Appearance63.TextHAlignAsString = "Right"
        Me.Lbl_Rezervace.Appearance = Appearance63
        Me.Lbl_Rezervace.AutoTranslate = True
        Me.Lbl_Rezervace.BackColorInternal = System.Drawing.Color.Transparent
        Me.Lbl_Rezervace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Lbl_Rezervace.ForeColor = System.Drawing.Color.Black
        Me.Lbl_Rezervace.Location = New System.Drawing.Point(573, 73)
        Me.Lbl_Rezervace.Name = "Lbl_Rezervace"
        Me.Lbl_Rezervace.Size = New System.Drawing.Size(76, 18)
        Me.Lbl_Rezervace.TabIndex = 150
        Me.Lbl_Rezervace.Text = "0"
        '
        'Label12
        '
        Appearance65.FontData.ItalicAsString = "False"
        Appearance65.ForeColor = System.Drawing.Color.DimGray
        Appearance65.TextHAlignAsString = "Right"
        Appearance65.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance65.TextVAlignAsString = "Middle"
        Me.Label12.Appearance = Appearance65
        Me.Label12.AutoTranslate = True
        Me.Label12.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(455, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 18)
        Me.Label12.TabIndex = 149
        Me.Label12.Tag = "<LS:205#>"
        Me.Label12.Text = "Rezervace :"
        '
        'LblMJ_5
        '
        Appearance64.TextHAlignAsString = "Left"
        Me.LblMJ_5.Appearance = Appearance64
        Me.LblMJ_5.AutoTranslate = True
        Me.LblMJ_5.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_5.ForeColor = System.Drawing.Color.Black
        Me.LblMJ_5.Location = New System.Drawing.Point(653, 93)
        Me.LblMJ_5.Name = "LblMJ_5"
        Me.LblMJ_5.Size = New System.Drawing.Size(26, 18)
        Me.LblMJ_5.TabIndex = 154
        Me.LblMJ_5.Text = "---"
        '
        'LblMJ_3
        '
        Appearance66.TextHAlignAsString = "Left"
        Me.LblMJ_3.Appearance = Appearance66
        Me.LblMJ_3.AutoTranslate = True
        Me.LblMJ_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_3.ForeColor = System.Drawing.Color.Black
        Me.LblMJ_3.Location = New System.Drawing.Point(653, 53)
        Me.LblMJ_3.Name = "LblMJ_3"
        Me.LblMJ_3.Size = New System.Drawing.Size(26, 18)
        Me.LblMJ_3.TabIndex = 148
        Me.LblMJ_3.Text = "---"
        '
        'Lbl_AktualniMn
        '
        Appearance67.TextHAlignAsString = "Right"
        Me.Lbl_AktualniMn.Appearance = Appearance67
        Me.Lbl_AktualniMn.AutoTranslate = True
        Me.Lbl_AktualniMn.BackColorInternal = System.Drawing.Color.Transparent
        Me.Lbl_AktualniMn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Lbl_AktualniMn.ForeColor = System.Drawing.Color.Black
        Me.Lbl_AktualniMn.Location = New System.Drawing.Point(573, 53)
        Me.Lbl_AktualniMn.Name = "Lbl_AktualniMn"
        Me.Lbl_AktualniMn.Size = New System.Drawing.Size(76, 18)
        Me.Lbl_AktualniMn.TabIndex = 147
        Me.Lbl_AktualniMn.Text = "0"
        '
        'Label6
        '
        Appearance83.FontData.ItalicAsString = "False"
        Appearance83.ForeColor = System.Drawing.Color.DimGray
        Appearance83.TextHAlignAsString = "Right"
        Appearance83.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance83.TextVAlignAsString = "Middle"
        Me.Label6.Appearance = Appearance83
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(455, 53)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 18)
        Me.Label6.TabIndex = 146
        Me.Label6.Tag = "<LS:204#>"
        Me.Label6.Text = "Skladem :"
        '
        'Label15
        '
        Appearance84.FontData.ItalicAsString = "False"
        Appearance84.ForeColor = System.Drawing.Color.DimGray
        Appearance84.TextHAlignAsString = "Right"
        Appearance84.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance84.TextVAlignAsString = "Middle"
        Me.Label15.Appearance = Appearance84
        Me.Label15.AutoTranslate = True
        Me.Label15.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Gray
        Me.Label15.Location = New System.Drawing.Point(455, 93)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(116, 18)
        Me.Label15.TabIndex = 152
        Me.Label15.Tag = "<LS:206#>"
        Me.Label15.Text = "K dispozici :"
        '
        'Lbl_KDispozici
        '
        Appearance85.TextHAlignAsString = "Right"
        Me.Lbl_KDispozici.Appearance = Appearance85
        Me.Lbl_KDispozici.AutoTranslate = True
        Me.Lbl_KDispozici.BackColorInternal = System.Drawing.Color.Transparent
        Me.Lbl_KDispozici.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Lbl_KDispozici.ForeColor = System.Drawing.Color.Black
        Me.Lbl_KDispozici.Location = New System.Drawing.Point(573, 93)
        Me.Lbl_KDispozici.Name = "Lbl_KDispozici"
        Me.Lbl_KDispozici.Size = New System.Drawing.Size(76, 18)
        Me.Lbl_KDispozici.TabIndex = 153
        Me.Lbl_KDispozici.Text = "0"
        '
        'nm_Minimum
        '
        Me.nm_Minimum.AcceptNegative = False
        Appearance91.BorderColor = System.Drawing.Color.Silver
        Appearance91.FontData.Name = "Calibri"
        Me.nm_Minimum.Appearance = Appearance91
        Me.nm_Minimum.AutoRound = False
        Me.nm_Minimum.AutoTranslate = True
        Me.nm_Minimum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Minimum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Minimum.FormatString = "0.00"
        Me.nm_Minimum.IsCurrencyEditor = False
        Me.nm_Minimum.Location = New System.Drawing.Point(126, 117)
        Me.nm_Minimum.MaskInput = "nnnnn.nn"
        Me.nm_Minimum.Name = "nm_Minimum"
        Me.nm_Minimum.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Minimum.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Minimum.Size = New System.Drawing.Size(112, 20)
        Me.nm_Minimum.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Minimum.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Minimum.TabIndex = 141
        Me.nm_Minimum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_Minimum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMJ_2
        '
        Appearance23.FontData.Name = "Calibri"
        Appearance23.TextHAlignAsString = "Left"
        Me.LblMJ_2.Appearance = Appearance23
        Me.LblMJ_2.AutoTranslate = True
        Me.LblMJ_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_2.ForeColor = System.Drawing.Color.Black
        Me.LblMJ_2.Location = New System.Drawing.Point(244, 141)
        Me.LblMJ_2.Name = "LblMJ_2"
        Me.LblMJ_2.Size = New System.Drawing.Size(46, 18)
        Me.LblMJ_2.TabIndex = 144
        Me.LblMJ_2.Text = "---"
        '
        'Label4
        '
        Appearance82.FontData.ItalicAsString = "False"
        Appearance82.ForeColor = System.Drawing.Color.DimGray
        Appearance82.TextHAlignAsString = "Right"
        Appearance82.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance82.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance82
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(46, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 18)
        Me.Label4.TabIndex = 145
        Me.Label4.Tag = "<LS:199#>"
        Me.Label4.Text = "Minimum :"
        '
        'Label5
        '
        Appearance35.FontData.ItalicAsString = "False"
        Appearance35.ForeColor = System.Drawing.Color.DimGray
        Appearance35.TextHAlignAsString = "Right"
        Appearance35.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance35.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance35
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(46, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 18)
        Me.Label5.TabIndex = 146
        Me.Label5.Tag = "<LS:200#>"
        Me.Label5.Text = "Maximum :"
        '
        'nm_Maximum
        '
        Me.nm_Maximum.AcceptNegative = False
        Appearance86.BorderColor = System.Drawing.Color.Silver
        Appearance86.FontData.Name = "Calibri"
        Me.nm_Maximum.Appearance = Appearance86
        Me.nm_Maximum.AutoRound = False
        Me.nm_Maximum.AutoTranslate = True
        Me.nm_Maximum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Maximum.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Maximum.FormatString = "0.00"
        Me.nm_Maximum.IsCurrencyEditor = False
        Me.nm_Maximum.Location = New System.Drawing.Point(126, 139)
        Me.nm_Maximum.MaskInput = "nnnnn.nn"
        Me.nm_Maximum.Name = "nm_Maximum"
        Me.nm_Maximum.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Maximum.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Maximum.Size = New System.Drawing.Size(112, 20)
        Me.nm_Maximum.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Maximum.SpinIncrement = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Maximum.TabIndex = 142
        Me.nm_Maximum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nm_Maximum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblMJ_1
        '
        Appearance87.FontData.Name = "Calibri"
        Appearance87.TextHAlignAsString = "Left"
        Me.LblMJ_1.Appearance = Appearance87
        Me.LblMJ_1.AutoTranslate = True
        Me.LblMJ_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_1.ForeColor = System.Drawing.Color.Black
        Me.LblMJ_1.Location = New System.Drawing.Point(244, 119)
        Me.LblMJ_1.Name = "LblMJ_1"
        Me.LblMJ_1.Size = New System.Drawing.Size(46, 18)
        Me.LblMJ_1.TabIndex = 143
        Me.LblMJ_1.Text = "---"
        '
        'Skladova_Karta_Fill_Panel
        '
        Me.Skladova_Karta_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Skladova_Karta_Fill_Panel.Controls.Add(Me.Panel4)
        Me.Skladova_Karta_Fill_Panel.Controls.Add(Me.MenuSplitterH1)
        Me.Skladova_Karta_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Skladova_Karta_Fill_Panel.Controls.Add(Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left)
        Me.Skladova_Karta_Fill_Panel.Controls.Add(Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right)
        Me.Skladova_Karta_Fill_Panel.Controls.Add(Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom)
        Me.Skladova_Karta_Fill_Panel.Controls.Add(Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top)
        Me.Skladova_Karta_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Skladova_Karta_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Skladova_Karta_Fill_Panel.Location = New System.Drawing.Point(0, 65)
        Me.Skladova_Karta_Fill_Panel.Name = "Skladova_Karta_Fill_Panel"
        Me.Skladova_Karta_Fill_Panel.Size = New System.Drawing.Size(1084, 565)
        Me.Skladova_Karta_Fill_Panel.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.tbPhones_Customer)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 232)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(1084, 333)
        Me.Panel4.TabIndex = 424
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance11.BorderColor = System.Drawing.Color.DarkGray
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance12
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance13
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl14)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl15)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(1074, 323)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Billboard
        Appearance15.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance15
        Me.tbPhones_Customer.TabIndex = 420
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(8, 4)
        Appearance14.Image = Global.IxleZa.Sklad.My.Resources.Resources.ClockWhite_24
        UltraTab1.Appearance = Appearance14
        UltraTab1.Key = "Pohyby"
        UltraTab1.TabPage = Me.UltraTabPageControl14
        UltraTab1.Text = "Historie pohybů"
        Appearance22.Image = Global.IxleZa.Sklad.My.Resources.Resources.CalendarVista_24
        UltraTab2.Appearance = Appearance22
        UltraTab2.Key = "Deleted"
        UltraTab2.TabPage = Me.UltraTabPageControl15
        UltraTab2.Text = "Odstraněné pohyby"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(1072, 288)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 230)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(1084, 2)
        Me.MenuSplitterH1.TabIndex = 429
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.NButton1)
        Me.Panel2.Controls.Add(Me.btnHistorie)
        Me.Panel2.Controls.Add(Me.btnZamek)
        Me.Panel2.Controls.Add(Me.MenuSplitterV1)
        Me.Panel2.Controls.Add(Me.Umisteni1)
        Me.Panel2.Controls.Add(Me.lblKodSkupiny)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.btnOstSklady)
        Me.Panel2.Controls.Add(Me.LblMJ_4)
        Me.Panel2.Controls.Add(Me.Lbl_AktualniMn)
        Me.Panel2.Controls.Add(Me.LblDodavatel)
        Me.Panel2.Controls.Add(Me.LblMJ_8)
        Me.Panel2.Controls.Add(Me.LblMJ_2)
        Me.Panel2.Controls.Add(Me.LblHodnota)
        Me.Panel2.Controls.Add(Me.nm_Minimum)
        Me.Panel2.Controls.Add(Me.Lbl_AktualniMn_OstSklady)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.Lbl_Rezervace)
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.LblMJ_3)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.btnObjednavky)
        Me.Panel2.Controls.Add(Me.LblMJ_7)
        Me.Panel2.Controls.Add(Me.LblMena1)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.btnRezervace)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.LblNazev)
        Me.Panel2.Controls.Add(Me.nm_Maximum)
        Me.Panel2.Controls.Add(Me.lblKodProduktu)
        Me.Panel2.Controls.Add(Me.lblObjednanoDodavatel)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.LblMJ_1)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.Lbl_KDispozici)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.LblMJ_5)
        Me.Panel2.Controls.Add(Me.lblZnacka)
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.LblSklad)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1084, 207)
        Me.Panel2.TabIndex = 417
        '
        'NButton1
        '
        Appearance16.BackColor = System.Drawing.Color.LightGray
        Appearance16.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance16.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithGlassLeft50
        Appearance16.BorderColor = System.Drawing.Color.DarkGray
        Appearance16.FontData.BoldAsString = "False"
        Appearance16.Image = Global.IxleZa.Sklad.My.Resources.Resources.chart__2_
        Appearance16.TextHAlignAsString = "Center"
        Appearance16.TextVAlignAsString = "Middle"
        Me.NButton1.Appearance = Appearance16
        Me.NButton1.AutoTranslate = True
        Me.NButton1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.NButton1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.NButton1.Checked = False
        Appearance17.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance17.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance17.ForeColor = System.Drawing.Color.White
        Me.NButton1.HotTrackAppearance = Appearance17
        Me.NButton1.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton1.Location = New System.Drawing.Point(298, 165)
        Me.NButton1.Name = "NButton1"
        Me.NButton1.Size = New System.Drawing.Size(140, 28)
        Me.NButton1.TabIndex = 436
        Me.NButton1.Text = "Informace o kartě"
        Me.NButton1.UseAppStyling = False
        Me.NButton1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnHistorie
        '
        Appearance18.BackColor = System.Drawing.Color.LightGray
        Appearance18.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance18.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithGlassLeft50
        Appearance18.BorderColor = System.Drawing.Color.DarkGray
        Appearance18.FontData.BoldAsString = "False"
        Appearance18.Image = Global.IxleZa.Sklad.My.Resources.Resources.history_16
        Appearance18.TextHAlignAsString = "Center"
        Appearance18.TextVAlignAsString = "Middle"
        Me.btnHistorie.Appearance = Appearance18
        Me.btnHistorie.AutoTranslate = True
        Me.btnHistorie.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnHistorie.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnHistorie.Checked = False
        Appearance29.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance29.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance29.ForeColor = System.Drawing.Color.White
        Me.btnHistorie.HotTrackAppearance = Appearance29
        Me.btnHistorie.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnHistorie.Location = New System.Drawing.Point(212, 165)
        Me.btnHistorie.Name = "btnHistorie"
        Me.btnHistorie.Size = New System.Drawing.Size(80, 28)
        Me.btnHistorie.TabIndex = 322
        Me.btnHistorie.Text = "Historie"
        Me.btnHistorie.UseAppStyling = False
        Me.btnHistorie.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnHistorie.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnZamek
        '
        Appearance30.BackColor = System.Drawing.Color.LightGray
        Appearance30.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance30.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithGlassLeft50
        Appearance30.BorderColor = System.Drawing.Color.DarkGray
        Appearance30.FontData.BoldAsString = "False"
        Appearance30.Image = Global.IxleZa.Sklad.My.Resources.Resources.lock_16
        Appearance30.TextHAlignAsString = "Center"
        Appearance30.TextVAlignAsString = "Middle"
        Me.btnZamek.Appearance = Appearance30
        Me.btnZamek.AutoTranslate = True
        Me.btnZamek.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnZamek.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnZamek.Checked = False
        Appearance32.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance32.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance32.ForeColor = System.Drawing.Color.White
        Me.btnZamek.HotTrackAppearance = Appearance32
        Me.btnZamek.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnZamek.Location = New System.Drawing.Point(126, 165)
        Me.btnZamek.Name = "btnZamek"
        Me.btnZamek.Size = New System.Drawing.Size(80, 28)
        Me.btnZamek.TabIndex = 7
        Me.btnZamek.Text = "Zámek"
        Me.btnZamek.UseAppStyling = False
        Me.btnZamek.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnZamek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MenuSplitterV1
        '
        Me.MenuSplitterV1.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV1.Dock = System.Windows.Forms.DockStyle.Right
        Me.MenuSplitterV1.Location = New System.Drawing.Point(740, 0)
        Me.MenuSplitterV1.Name = "MenuSplitterV1"
        Me.MenuSplitterV1.PaddingBottom = 0
        Me.MenuSplitterV1.PaddingTop = 0
        Me.MenuSplitterV1.PanelColor1 = System.Drawing.Color.WhiteSmoke
        Me.MenuSplitterV1.PanelColor2 = System.Drawing.Color.Silver
        Me.MenuSplitterV1.Size = New System.Drawing.Size(2, 207)
        Me.MenuSplitterV1.TabIndex = 321
        '
        'Umisteni1
        '
        Me.Umisteni1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Umisteni1.Location = New System.Drawing.Point(742, 0)
        Me.Umisteni1.Name = "Umisteni1"
        Me.Umisteni1.ShowTools = True
        Me.Umisteni1.Size = New System.Drawing.Size(342, 207)
        Me.Umisteni1.TabIndex = 320
        '
        'lblKodSkupiny
        '
        Appearance9.FontData.ItalicAsString = "False"
        Appearance9.FontData.SizeInPoints = 10.0!
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.lblKodSkupiny.Appearance = Appearance9
        Me.lblKodSkupiny.AutoTranslate = True
        Me.lblKodSkupiny.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKodSkupiny.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblKodSkupiny.Location = New System.Drawing.Point(324, 9)
        Me.lblKodSkupiny.Name = "lblKodSkupiny"
        Me.lblKodSkupiny.Size = New System.Drawing.Size(111, 18)
        Me.lblKodSkupiny.TabIndex = 182
        Me.lblKodSkupiny.Text = "000000"
        '
        'btnOstSklady
        '
        Appearance39.FontData.Name = "Calibri"
        Me.btnOstSklady.Appearance = Appearance39
        Me.btnOstSklady.AutoTranslate = True
        Me.btnOstSklady.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnOstSklady.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnOstSklady.Location = New System.Drawing.Point(679, 136)
        Me.btnOstSklady.Name = "btnOstSklady"
        Me.btnOstSklady.ShowOutline = False
        Me.btnOstSklady.Size = New System.Drawing.Size(30, 18)
        Me.btnOstSklady.TabIndex = 319
        Me.btnOstSklady.Text = ">"
        '
        'LblMJ_8
        '
        Appearance38.TextHAlignAsString = "Left"
        Me.LblMJ_8.Appearance = Appearance38
        Me.LblMJ_8.AutoTranslate = True
        Me.LblMJ_8.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMJ_8.ForeColor = System.Drawing.Color.Black
        Me.LblMJ_8.Location = New System.Drawing.Point(653, 137)
        Me.LblMJ_8.Name = "LblMJ_8"
        Me.LblMJ_8.Size = New System.Drawing.Size(26, 18)
        Me.LblMJ_8.TabIndex = 318
        Me.LblMJ_8.Text = "---"
        '
        'Lbl_AktualniMn_OstSklady
        '
        Appearance41.TextHAlignAsString = "Right"
        Me.Lbl_AktualniMn_OstSklady.Appearance = Appearance41
        Me.Lbl_AktualniMn_OstSklady.AutoTranslate = True
        Me.Lbl_AktualniMn_OstSklady.BackColorInternal = System.Drawing.Color.Transparent
        Me.Lbl_AktualniMn_OstSklady.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Lbl_AktualniMn_OstSklady.ForeColor = System.Drawing.Color.Black
        Me.Lbl_AktualniMn_OstSklady.Location = New System.Drawing.Point(573, 137)
        Me.Lbl_AktualniMn_OstSklady.Name = "Lbl_AktualniMn_OstSklady"
        Me.Lbl_AktualniMn_OstSklady.Size = New System.Drawing.Size(76, 18)
        Me.Lbl_AktualniMn_OstSklady.TabIndex = 317
        Me.Lbl_AktualniMn_OstSklady.Text = "0"
        '
        'UltraLabel8
        '
        Appearance42.FontData.ItalicAsString = "False"
        Appearance42.ForeColor = System.Drawing.Color.DimGray
        Appearance42.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance42
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(411, 137)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(160, 18)
        Me.UltraLabel8.TabIndex = 316
        Me.UltraLabel8.Tag = "<LS:915#>"
        Me.UltraLabel8.Text = "Skladem (ostatní sklady) :"
        '
        'btnObjednavky
        '
        Appearance36.FontData.Name = "Calibri"
        Me.btnObjednavky.Appearance = Appearance36
        Me.btnObjednavky.AutoTranslate = True
        Me.btnObjednavky.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnObjednavky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnObjednavky.Location = New System.Drawing.Point(679, 115)
        Me.btnObjednavky.Name = "btnObjednavky"
        Me.btnObjednavky.ShowOutline = False
        Me.btnObjednavky.Size = New System.Drawing.Size(30, 18)
        Me.btnObjednavky.TabIndex = 282
        Me.btnObjednavky.Text = ">"
        '
        'btnRezervace
        '
        Appearance37.FontData.Name = "Calibri"
        Me.btnRezervace.Appearance = Appearance37
        Me.btnRezervace.AutoTranslate = True
        Me.btnRezervace.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnRezervace.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnRezervace.Location = New System.Drawing.Point(679, 73)
        Me.btnRezervace.Name = "btnRezervace"
        Me.btnRezervace.ShowOutline = False
        Me.btnRezervace.Size = New System.Drawing.Size(30, 18)
        Me.btnRezervace.TabIndex = 281
        Me.btnRezervace.Text = ">"
        '
        'UltraLabel3
        '
        Appearance24.FontData.ItalicAsString = "False"
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance24
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(419, 10)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(65, 18)
        Me.UltraLabel3.TabIndex = 185
        Me.UltraLabel3.Tag = "<LS:203#>"
        Me.UltraLabel3.Text = "Značka :"
        '
        'lblZnacka
        '
        Appearance10.FontData.ItalicAsString = "False"
        Appearance10.FontData.SizeInPoints = 10.0!
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.lblZnacka.Appearance = Appearance10
        Me.lblZnacka.AutoTranslate = True
        Me.lblZnacka.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblZnacka.Font = New System.Drawing.Font("Arial", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblZnacka.Location = New System.Drawing.Point(488, 10)
        Me.lblZnacka.Name = "lblZnacka"
        Me.lblZnacka.Size = New System.Drawing.Size(127, 18)
        Me.lblZnacka.TabIndex = 184
        Me.lblZnacka.Text = "000000"
        '
        'UltraLabel1
        '
        Appearance44.FontData.ItalicAsString = "False"
        Appearance44.TextHAlignAsString = "Right"
        Appearance44.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance44.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance44
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(222, 9)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(96, 18)
        Me.UltraLabel1.TabIndex = 183
        Me.UltraLabel1.Tag = "<LS:202#>"
        Me.UltraLabel1.Text = "Číslo skupiny :"
        '
        '_Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left
        '
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 23)
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left.Name = "_Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left"
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 542)
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Skladova_Karta_Fill_Panel
        Me.UltraToolbarsManager1.LockToolbars = True
        Appearance45.BackColor = System.Drawing.Color.White
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance45
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        ReportToolbar1.DockedColumn = 0
        ReportToolbar1.DockedRow = 0
        ReportToolbar1.FloatingLocation = New System.Drawing.Point(614, 495)
        ReportToolbar1.FloatingSize = New System.Drawing.Size(121, 72)
        PopupMenuTool2.InstanceProps.IsFirstInGroup = True
        PopupMenuTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ReportToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, ButtonTool1})
        ReportToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {ReportToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        Appearance25.Image = Global.IxleZa.Sklad.My.Resources.Resources.Zastupce
        PopupMenuTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        PopupMenuTool4.SharedPropsInternal.Caption = "Vazby"
        PopupMenuTool4.SharedPropsInternal.Tag = "<LS:418#>"
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4})
        Appearance31.Image = Global.IxleZa.Sklad.My.Resources.Resources.Zastupce
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        ButtonTool5.SharedPropsInternal.Caption = "Karta produktu (skupina)"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:419#>"
        Appearance43.Image = Global.IxleZa.Sklad.My.Resources.Resources.Zastupce
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        ButtonTool6.SharedPropsInternal.Caption = "Skladová karta (skupina)"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:420#>"
        Appearance48.Image = Global.IxleZa.Sklad.My.Resources.Resources.Zastupce
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance48
        ButtonTool7.SharedPropsInternal.Caption = "Karta produktu"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:421#>"
        PopupMenuTool5.SharedPropsInternal.Caption = "Nástroje"
        PopupMenuTool5.SharedPropsInternal.Tag = "<LS:422#>"
        ButtonTool8.SharedPropsInternal.Caption = "Přepočet nákupních cen"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:423#>"
        ButtonTool9.SharedPropsInternal.Caption = "Přepočet zůstatku"
        ButtonTool9.SharedPropsInternal.Tag = "<LS:424#>"
        Appearance33.Image = Global.IxleZa.Sklad.My.Resources.Resources.Document_Folder_Configuration
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance33
        ButtonTool10.SharedPropsInternal.Caption = "Převod na jiný sklad"
        ButtonTool10.SharedPropsInternal.Tag = "<LS:425#>"
        ButtonTool10.SharedPropsInternal.Visible = False
        ButtonTool11.SharedPropsInternal.Caption = "Tisk"
        ButtonTool11.SharedPropsInternal.Tag = "<LS:426#>"
        PopupMenuTool6.SharedPropsInternal.Caption = "mn_PopUp"
        PopupMenuTool6.SharedPropsInternal.Visible = False
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool13, ButtonTool14})
        Appearance34.Image = Global.IxleZa.Sklad.My.Resources.Resources.Reports_Pie_Chart
        PopupMenuTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        PopupMenuTool7.SharedPropsInternal.Caption = "Informace"
        PopupMenuTool7.SharedPropsInternal.Tag = "<LS:427#>"
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool15})
        Appearance47.Image = Global.IxleZa.Sklad.My.Resources.Resources.Reports_Pie_Chart_Information
        ButtonTool16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance47
        ButtonTool16.SharedPropsInternal.Caption = "Vývoj nákupních cen"
        ButtonTool16.SharedPropsInternal.Tag = "<LS:428#>"
        PopupMenuTool8.SharedPropsInternal.Caption = "Nástroje"
        PopupMenuTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20})
        ButtonTool21.SharedPropsInternal.Caption = "Přepočet FIFO cen"
        ButtonTool22.SharedPropsInternal.Caption = "Odstranit položku"
        ButtonTool23.SharedPropsInternal.Caption = "Upravit množství"
        ButtonTool24.SharedPropsInternal.Caption = "Upravit nákupní (skladovou) cenu"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool4, ButtonTool5, ButtonTool6, ButtonTool7, PopupMenuTool5, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, PopupMenuTool6, PopupMenuTool7, ButtonTool16, PopupMenuTool8, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24})
        '
        '_Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right
        '
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1084, 23)
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right.Name = "_Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right"
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 542)
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom
        '
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 565)
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom.Name = "_Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom"
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1084, 0)
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top
        '
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top.Name = "_Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top"
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1084, 23)
        Me._Skladova_Karta_Fill_Panel_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.AutoTranslate = True
        Me.BtnPrint.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnPrint.Location = New System.Drawing.Point(846, 10)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrint.TabIndex = 280
        Me.BtnPrint.Tag = "<LS:210#>"
        Me.BtnPrint.Text = "Tisk"
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(1002, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 279
        Me.BtnCancel.Tag = "<LS:212#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.BackColorInternal = System.Drawing.SystemColors.Control
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(924, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 281
        Me.BtnOK.Tag = "<LS:211#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.btnPrintStitek)
        Me.Panel6.Controls.Add(Me.btnVazby)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnCancel)
        Me.Panel6.Controls.Add(Me.BtnPrint)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 630)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1084, 44)
        Me.Panel6.TabIndex = 429
        '
        'btnPrintStitek
        '
        Me.btnPrintStitek.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintStitek.AutoTranslate = True
        Me.btnPrintStitek.BackColorInternal = System.Drawing.SystemColors.Control
        Me.btnPrintStitek.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnPrintStitek.Location = New System.Drawing.Point(754, 10)
        Me.btnPrintStitek.Name = "btnPrintStitek"
        Me.btnPrintStitek.ShowOutline = False
        Me.btnPrintStitek.Size = New System.Drawing.Size(86, 25)
        Me.btnPrintStitek.TabIndex = 311
        Me.btnPrintStitek.Tag = ""
        Me.btnPrintStitek.Text = "Tisk štítku"
        '
        'btnVazby
        '
        Me.btnVazby.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance81.Image = Global.IxleZa.Sklad.My.Resources.Resources.Zastupce
        Me.btnVazby.Appearance = Appearance81
        Me.btnVazby.AutoTranslate = True
        Me.btnVazby.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnVazby.Location = New System.Drawing.Point(540, 10)
        Me.btnVazby.Name = "btnVazby"
        Me.btnVazby.PopupItemKey = "mn_Vazby"
        Me.btnVazby.PopupItemProvider = Me.UltraToolbarsManager1
        Me.btnVazby.ShowFocusRect = False
        Me.btnVazby.ShowOutline = False
        Me.btnVazby.Size = New System.Drawing.Size(106, 25)
        Me.btnVazby.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.btnVazby.TabIndex = 310
        Me.btnVazby.Tag = "<LS:209#>"
        Me.btnVazby.Text = "Vazby"
        '
        'UltraLabel7
        '
        Appearance88.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance88.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel7.Appearance = Appearance88
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1084, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(864, 283)
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(845, 283)
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(845, 283)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 4, 21, 8, 50, 55, 565)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 4, 21, 8, 50, 55, 565)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Name
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = Global.IxleZa.Sklad.My.Resources.Resources.Zaznam_24
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1084, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentYear
        Me.ICaptionEditForm1.TabIndex = 434
        Me.ICaptionEditForm1.Text = "Skladová karta"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 35)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(1084, 30)
        Me.IxlezaInfoPanel1.TabIndex = 435
        Me.IxlezaInfoPanel1.Visible = False
        '
        'frmSkladovaKarta
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.AutoTranslate = False
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(1084, 674)
        Me.Controls.Add(Me.Skladova_Karta_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MinimumSize = New System.Drawing.Size(800, 550)
        Me.Name = "frmSkladovaKarta"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Skladová karta"
        Me.UltraTabPageControl14.ResumeLayout(False)
        Me.UltraTabPageControl15.ResumeLayout(False)
        CType(Me.nm_Minimum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Maximum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Skladova_Karta_Fill_Panel.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
