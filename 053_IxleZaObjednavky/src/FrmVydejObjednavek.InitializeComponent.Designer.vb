Partial Class FrmVydejObjednavek
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Priprava")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim MnVazby As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnVazby")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintZakaznik")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ChangeSupplier")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SearchReplacing")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim UltraToolbar5 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim CtlVzhled_Combo As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Vzhled")
        Dim MnOptions2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnOptions")
        Dim mnPriprava_zbozi As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Příprava zboží")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExpandAll")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CollapseAll")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewAll", "")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("GroupBy", "")
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewExpanded", "")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim MnOptions As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnOptions")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ChangeSupplier")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expedice")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExpandAll")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CollapseAll")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SearchReplacing")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Automat")
        Dim ButtonTool28INT As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SK")
        Dim ButtonTool29INT As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SKS")
        Dim ButtonTool30INT As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PK")
        Dim ButtonTool31INT As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KPS")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintZakaznik")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odstranit")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zrusit")
        Dim ButtonToolCancelSelected As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelSelected")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ChangeSupplier")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewAll", "")
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("GroupBy", "")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SearchReplacing")
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintZakaznik")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CtlVzhled_Combo11 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Vzhled")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odstranit")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExpandAll")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CollapseAll")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ViewExpanded", "")
        Dim ButtonTool3_0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Automat")
        Dim ButtonTool7_0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Priprava")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool_ReleaseOrders As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ReleaseOrders")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Příprava zboží")
        Dim ButtonTool_ReleaseOrders1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ReleaseOrders")
        Dim ButtonTool_CommitReleases As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CommitReleases")
        Dim ButtonTool_ClearReleaseStatus1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearReleaseStatus")
        Dim ButtonTool_ClearReleaseStatus As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ClearReleaseStatus")
        Dim MnVazby_Menu2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnVazby")
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool_SK As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SK")
        Dim ButtonTool_SKS As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SKS")
        Dim ButtonTool_PK As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PK")
        Dim ButtonTool_KPS As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KPS")
        Dim ButtonTool7_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SK")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7_2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SKS")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7_3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PK")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7_4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KPS")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expedice")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4_0 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool_CancelSelectedItems As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zrusit")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CommitReleases")
        Dim ButtonTool_CancelSelected As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CancelSelected")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmVydejObjednavek))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.LblZpusob = New Ixleza.Controls.ILabel
        Me.LblZavedl = New Ixleza.Controls.ILabel
        Me.LblPoznamka = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.txtBackOrder = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.txtPotvrzeno = New Ixleza.Controls.ILabel
        Me.txtCastecne = New Ixleza.Controls.ILabel
        Me.txtExpedovano = New Ixleza.Controls.ILabel
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.ILabel5 = New Ixleza.Controls.ILabel
        Me.ILabel6 = New Ixleza.Controls.ILabel
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel6_Fill_Panel_1 = New Infragistics.Win.Misc.UltraPanel
        Me.CtlVzhled1 = New Core.ctlVzhled
        Me.Grd = New Core.IxleZaGrid
        Me._Panel6_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel6_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel6_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel6_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.CtlSublistOrderItems1 = New ctlSublistOrderItems
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraSplitter3 = New Infragistics.Win.Misc.UltraSplitter
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Kontakty_Vystrahy1 = New Ixleza.Partneri.ctlVystraha
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraSplitter2 = New Infragistics.Win.Misc.UltraSplitter
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel8.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.Panel6_Fill_Panel_1.ClientArea.SuspendLayout()
        Me.Panel6_Fill_Panel_1.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(364, 143)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.LblCislo)
        Me.Panel1.Controls.Add(Me.LblDatum)
        Me.Panel1.Controls.Add(Me.LblZpusob)
        Me.Panel1.Controls.Add(Me.LblZavedl)
        Me.Panel1.Controls.Add(Me.LblPoznamka)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(364, 143)
        Me.Panel1.TabIndex = 268
        '
        'LblCislo
        '
        Me.LblCislo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.FontData.ItalicAsString = "False"
        Appearance1.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance1
        Me.LblCislo.AutoTranslate = True
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.Location = New System.Drawing.Point(122, 6)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(238, 22)
        Me.LblCislo.TabIndex = 9
        '
        'LblDatum
        '
        Me.LblDatum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance3
        Me.LblDatum.AutoTranslate = True
        Me.LblDatum.Location = New System.Drawing.Point(122, 30)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(238, 18)
        Me.LblDatum.TabIndex = 8
        '
        'LblZpusob
        '
        Me.LblZpusob.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.FontData.ItalicAsString = "False"
        Appearance17.TextHAlignAsString = "Left"
        Me.LblZpusob.Appearance = Appearance17
        Me.LblZpusob.AutoTranslate = True
        Me.LblZpusob.Location = New System.Drawing.Point(122, 50)
        Me.LblZpusob.Name = "LblZpusob"
        Me.LblZpusob.Size = New System.Drawing.Size(238, 18)
        Me.LblZpusob.TabIndex = 7
        '
        'LblZavedl
        '
        Me.LblZavedl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.FontData.ItalicAsString = "False"
        Appearance2.TextHAlignAsString = "Left"
        Me.LblZavedl.Appearance = Appearance2
        Me.LblZavedl.AutoTranslate = True
        Me.LblZavedl.Location = New System.Drawing.Point(122, 70)
        Me.LblZavedl.Name = "LblZavedl"
        Me.LblZavedl.Size = New System.Drawing.Size(238, 18)
        Me.LblZavedl.TabIndex = 6
        '
        'LblPoznamka
        '
        Me.LblPoznamka.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance52.FontData.ItalicAsString = "False"
        Me.LblPoznamka.Appearance = Appearance52
        Me.LblPoznamka.AutoTranslate = True
        Me.LblPoznamka.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblPoznamka.Location = New System.Drawing.Point(123, 88)
        Me.LblPoznamka.Name = "LblPoznamka"
        Me.LblPoznamka.Size = New System.Drawing.Size(238, 52)
        Me.LblPoznamka.TabIndex = 5
        '
        'Label5
        '
        Appearance10.FontData.ItalicAsString = "False"
        Appearance10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance10.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance10
        Me.Label5.AutoTranslate = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(6, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Tag = "<LS:295#>"
        Me.Label5.Text = "Poznámka :"
        '
        'Label4
        '
        Appearance11.FontData.ItalicAsString = "False"
        Appearance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance11.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance11
        Me.Label4.AutoTranslate = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(6, 70)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(114, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Tag = "<LS:294#>"
        Me.Label4.Text = "Zavedl :"
        '
        'Label3
        '
        Appearance12.FontData.ItalicAsString = "False"
        Appearance12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance12.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance12
        Me.Label3.AutoTranslate = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(6, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(114, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:293#>"
        Me.Label3.Text = "Způsob vyřízení :"
        '
        'Label2
        '
        Appearance13.FontData.ItalicAsString = "False"
        Appearance13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance13.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance13
        Me.Label2.AutoTranslate = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(6, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:292#>"
        Me.Label2.Text = "Datum zavedení :"
        '
        'Label1
        '
        Appearance4.FontData.ItalicAsString = "False"
        Appearance4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance4.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance4
        Me.Label1.AutoTranslate = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(6, 6)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 22)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:291#>"
        Me.Label1.Text = "Číslo objednávky :"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.AX_Zakaznik1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(364, 143)
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(364, 143)
        Me.AX_Zakaznik1.TabIndex = 255
        Me.AX_Zakaznik1.ToolsVisible = False
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = False
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = False
        Me.AX_Zakaznik1.ViewIcoDic = False
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel8)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(364, 143)
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.White
        Me.Panel8.Controls.Add(Me.txtBackOrder)
        Me.Panel8.Controls.Add(Me.ILabel2)
        Me.Panel8.Controls.Add(Me.txtPotvrzeno)
        Me.Panel8.Controls.Add(Me.txtCastecne)
        Me.Panel8.Controls.Add(Me.txtExpedovano)
        Me.Panel8.Controls.Add(Me.ILabel4)
        Me.Panel8.Controls.Add(Me.ILabel5)
        Me.Panel8.Controls.Add(Me.ILabel6)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(364, 143)
        Me.Panel8.TabIndex = 269
        '
        'txtBackOrder
        '
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.FontData.ItalicAsString = "False"
        Appearance45.ForeColor = System.Drawing.Color.Black
        Appearance45.TextHAlignAsString = "Left"
        Appearance45.TextVAlignAsString = "Middle"
        Me.txtBackOrder.Appearance = Appearance45
        Me.txtBackOrder.AutoTranslate = True
        Me.txtBackOrder.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtBackOrder.ForeColor = System.Drawing.Color.Gray
        Me.txtBackOrder.Location = New System.Drawing.Point(141, 87)
        Me.txtBackOrder.Name = "txtBackOrder"
        Me.txtBackOrder.Size = New System.Drawing.Size(220, 22)
        Me.txtBackOrder.TabIndex = 26
        Me.txtBackOrder.Tag = "<LS:295#>"
        Me.txtBackOrder.Text = "NE"
        '
        'ILabel2
        '
        Appearance48.FontData.ItalicAsString = "False"
        Appearance48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance48.TextHAlignAsString = "Right"
        Appearance48.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance48
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel2.ForeColor = System.Drawing.Color.Gray
        Me.ILabel2.Location = New System.Drawing.Point(21, 87)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(114, 22)
        Me.ILabel2.TabIndex = 25
        Me.ILabel2.Tag = "<LS:293#>"
        Me.ILabel2.Text = """Back Order"" :"
        '
        'txtPotvrzeno
        '
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.FontData.ItalicAsString = "False"
        Appearance39.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance39.TextHAlignAsString = "Left"
        Appearance39.TextVAlignAsString = "Middle"
        Me.txtPotvrzeno.Appearance = Appearance39
        Me.txtPotvrzeno.AutoTranslate = True
        Me.txtPotvrzeno.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtPotvrzeno.ForeColor = System.Drawing.Color.Gray
        Me.txtPotvrzeno.Location = New System.Drawing.Point(141, 31)
        Me.txtPotvrzeno.Name = "txtPotvrzeno"
        Me.txtPotvrzeno.Size = New System.Drawing.Size(220, 22)
        Me.txtPotvrzeno.TabIndex = 24
        Me.txtPotvrzeno.Tag = "<LS:295#>"
        Me.txtPotvrzeno.Text = "-"
        '
        'txtCastecne
        '
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.FontData.ItalicAsString = "False"
        Appearance27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.txtCastecne.Appearance = Appearance27
        Me.txtCastecne.AutoTranslate = True
        Me.txtCastecne.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtCastecne.ForeColor = System.Drawing.Color.Gray
        Me.txtCastecne.Location = New System.Drawing.Point(141, 59)
        Me.txtCastecne.Name = "txtCastecne"
        Me.txtCastecne.Size = New System.Drawing.Size(220, 22)
        Me.txtCastecne.TabIndex = 23
        Me.txtCastecne.Tag = "<LS:295#>"
        Me.txtCastecne.Text = "-"
        '
        'txtExpedovano
        '
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.FontData.ItalicAsString = "False"
        Appearance42.ForeColor = System.Drawing.Color.Blue
        Appearance42.TextHAlignAsString = "Left"
        Appearance42.TextVAlignAsString = "Middle"
        Me.txtExpedovano.Appearance = Appearance42
        Me.txtExpedovano.AutoTranslate = True
        Me.txtExpedovano.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtExpedovano.ForeColor = System.Drawing.Color.Gray
        Me.txtExpedovano.Location = New System.Drawing.Point(141, 3)
        Me.txtExpedovano.Name = "txtExpedovano"
        Me.txtExpedovano.Size = New System.Drawing.Size(220, 22)
        Me.txtExpedovano.TabIndex = 22
        Me.txtExpedovano.Tag = "<LS:295#>"
        Me.txtExpedovano.Text = "-"
        '
        'ILabel4
        '
        Appearance40.FontData.ItalicAsString = "False"
        Appearance40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance40
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel4.ForeColor = System.Drawing.Color.Gray
        Me.ILabel4.Location = New System.Drawing.Point(21, 59)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(114, 22)
        Me.ILabel4.TabIndex = 21
        Me.ILabel4.Tag = "<LS:293#>"
        Me.ILabel4.Text = "Částečně potvrzené :"
        '
        'ILabel5
        '
        Appearance14.FontData.ItalicAsString = "False"
        Appearance14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance14
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel5.ForeColor = System.Drawing.Color.Gray
        Me.ILabel5.Location = New System.Drawing.Point(5, 31)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(130, 22)
        Me.ILabel5.TabIndex = 20
        Me.ILabel5.Tag = "<LS:292#>"
        Me.ILabel5.Text = "Potvrzené z expedice :"
        '
        'ILabel6
        '
        Appearance19.FontData.ItalicAsString = "False"
        Appearance19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance19
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel6.ForeColor = System.Drawing.Color.Gray
        Me.ILabel6.Location = New System.Drawing.Point(21, 3)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(114, 22)
        Me.ILabel6.TabIndex = 19
        Me.ILabel6.Tag = "<LS:291#>"
        Me.ILabel6.Text = "Odesláno k expedici :"
        '
        'UltraToolbarsManager1
        '
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.Appearance = Appearance18
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraToolbarsManager1.DockAreaAppearance = Appearance15
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel6
        Me.UltraToolbarsManager1.LockToolbars = True
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance16
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool26.InstanceProps.IsFirstInGroup = True
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool28.InstanceProps.IsFirstInGroup = True
        ButtonTool29.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool26, ButtonTool11, MnVazby, ButtonTool10, ButtonTool33, ButtonTool16, ButtonTool28, ButtonTool29, ButtonTool9})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar1.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "Tools"
        UltraToolbar5.DockedColumn = 0
        UltraToolbar5.DockedRow = 1
        CtlVzhled_Combo.ControlName = "CtlVzhled1"
        CtlVzhled_Combo.InstanceProps.Width = 75
        MnOptions2.InstanceProps.IsFirstInGroup = True
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        StateButtonTool2.InstanceProps.IsFirstInGroup = True
        StateButtonTool2.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.OnlyText
        StateButtonTool3.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.OnlyText
        StateButtonTool7.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.OnlyText
        UltraToolbar5.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {CtlVzhled_Combo, MnOptions2, mnPriprava_zbozi, ButtonTool19, ButtonTool21, StateButtonTool2, StateButtonTool3, StateButtonTool7})
        UltraToolbar5.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar5})
        Appearance25.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.Appearance = Appearance25
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Appearance47.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.ToolAppearance = Appearance47
        Appearance24.Image = My.Resources.Resources.Edit
        ButtonTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        ButtonTool17.SharedPropsInternal.Caption = "Otevřít"
        Appearance36.Image = My.Resources.Resources.Export_32
        ButtonTool18.SharedPropsInternal.AppearancesLarge.Appearance = Appearance36
        Appearance41.Image = My.Resources.Resources.Export_16
        ButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        ButtonTool18.SharedPropsInternal.Caption = "Export"
        ButtonTool18.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance46.FontData.BoldAsString = "True"
        Appearance46.Image = My.Resources.Resources.Document_Configuration
        ButtonTool27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance46
        ButtonTool27.SharedPropsInternal.Caption = "Expedovat/fakturovat"
        Appearance30.Image = My.Resources.Resources.Printer_32
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool8.SharedPropsInternal.Caption = "Tisk"
        MnOptions.SharedPropsInternal.Caption = "Možnosti"
        MnOptions.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool20.InstanceProps.IsFirstInGroup = True
        ButtonTool23.InstanceProps.IsFirstInGroup = True
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool28INT.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool25.InstanceProps.IsFirstInGroup = True
        MnOptions.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool5, ButtonTool12, ButtonTool20, ButtonTool22, ButtonTool23, ButtonTool2, ButtonTool3, ButtonTool28INT, ButtonTool29INT, ButtonTool30INT, ButtonTool31INT, ButtonTool15, ButtonTool24, ButtonTool40, ButtonTool1, ButtonTool14, ButtonToolCancelSelected, ButtonTool25})
        Appearance31.Image = My.Resources.Resources.Refresh_32__2_
        ButtonTool36.SharedPropsInternal.AppearancesLarge.Appearance = Appearance31
        Appearance26.Image = My.Resources.Resources.Refresh_16
        ButtonTool36.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        ButtonTool36.SharedPropsInternal.Caption = "Aktualizovat"
        Appearance22.Image = My.Resources.Resources.Resize_32
        ButtonTool31.SharedPropsInternal.AppearancesLarge.Appearance = Appearance22
        Appearance23.Image = My.Resources.Resources.Resize_16
        ButtonTool31.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool31.SharedPropsInternal.Caption = "Záměna dodavatele"
        ButtonTool31.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        StateButtonTool4.SharedPropsInternal.Caption = "Zobrazit všechny položky"
        StateButtonTool4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool4.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.OnlyText
        StateButtonTool5.SharedPropsInternal.Caption = "Seskupit podle zákazníka"
        StateButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool5.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.OnlyText
        Appearance28.Image = My.Resources.Resources.change_32
        ButtonTool32.SharedPropsInternal.AppearancesLarge.Appearance = Appearance28
        Appearance32.Image = My.Resources.Resources.change_32
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        ButtonTool32.SharedPropsInternal.Caption = "Najít náhradu"
        ButtonTool32.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance20.Image = My.Resources.Resources.Printer_32
        ButtonTool38.SharedPropsInternal.AppearancesLarge.Appearance = Appearance20
        Appearance29.Image = My.Resources.Resources.Printer_32
        ButtonTool38.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        ButtonTool38.SharedPropsInternal.Caption = "Tisk (zákazník)"
        CtlVzhled_Combo11.ControlName = "CtlVzhled1"
        CtlVzhled_Combo11.SharedPropsInternal.Width = 75
        Appearance43.Image = My.Resources.Resources.close_16_a
        ButtonTool39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance43
        ButtonTool39.SharedPropsInternal.Caption = "Odstranit"
        Appearance44.Image = My.Resources.Resources.expand_16
        ButtonTool37.SharedPropsInternal.AppearancesSmall.Appearance = Appearance44
        ButtonTool37.SharedPropsInternal.Caption = "Rozbalit vše"
        Appearance53.Image = My.Resources.Resources.collapse_16
        ButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance53
        ButtonTool41.SharedPropsInternal.Caption = "Sbalit vše"
        StateButtonTool8.SharedPropsInternal.Caption = "Ponechat položky rozbalené"
        StateButtonTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        StateButtonTool8.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.OnlyText
        ButtonTool3_0.SharedPropsInternal.Caption = "Automat"
        ButtonTool3_0.SharedPropsInternal.Visible = False
        Appearance33.Image = My.Resources.Resources.Gears
        ButtonTool7_0.SharedPropsInternal.AppearancesSmall.Appearance = Appearance33
        ButtonTool7_0.SharedPropsInternal.Caption = "Příprava"
        ButtonTool_ReleaseOrders.SharedPropsInternal.Caption = "Uvolnit k vychystání"
        ButtonTool_ReleaseOrders.SharedPropsInternal.Category = "Priprava"
        PopupMenuTool1.SharedPropsInternal.Caption = "Příprava zboží"
        PopupMenuTool1.SharedPropsInternal.Category = "Priprava"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool_ReleaseOrders1, ButtonTool_CommitReleases, ButtonTool_ClearReleaseStatus1})
        ButtonTool_ClearReleaseStatus.SharedPropsInternal.Caption = "Zrušit status uvolnění"
        ButtonTool_ClearReleaseStatus.SharedPropsInternal.Category = "Priprava"
        Appearance6.Image = My.Resources.Resources.Shortcut_32
        MnVazby_Menu2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        MnVazby_Menu2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool_SK, ButtonTool_SKS, ButtonTool_PK, ButtonTool_KPS})
        Appearance34.Image = My.Resources.Resources.Zastupce
        ButtonTool7_1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        ButtonTool7_1.SharedPropsInternal.Caption = "Skladová karta"
        Appearance35.Image = My.Resources.Resources.Zastupce
        ButtonTool7_2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
        ButtonTool7_2.SharedPropsInternal.Caption = "Skladová karta (skupina)"
        Appearance37.Image = My.Resources.Resources.Zastupce
        ButtonTool7_3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance37
        ButtonTool7_3.SharedPropsInternal.Caption = "Karta produktu"
        Appearance38.Image = My.Resources.Resources.Zastupce
        ButtonTool7_4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        ButtonTool7_4.SharedPropsInternal.Caption = "Karta produktu (skupina)"
        Appearance49.Image = My.Resources.Resources.gray_up_arrow_16
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49
        ButtonTool13.SharedPropsInternal.Caption = "Expedice (objednávka )"
        Appearance4_0.Image = My.Resources.Resources.close_16_a
        ButtonTool_CancelSelectedItems.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4_0
        ButtonTool_CancelSelectedItems.SharedPropsInternal.Caption = "Nastavit objednavku jako zrušenou"
        ButtonTool_CancelSelectedItems.SharedPropsInternal.DescriptionOnMenu = "Nastavit položky objednavky jako zrušené"
        ButtonTool4.SharedPropsInternal.Caption = "Potvrdit vychystání"
        ButtonTool4.SharedPropsInternal.Category = "Priprava"
        Appearance50.Image = My.Resources.Resources.close_16_a
        ButtonTool_CancelSelected.SharedPropsInternal.AppearancesSmall.Appearance = Appearance50
        ButtonTool_CancelSelected.SharedPropsInternal.Caption = "Zrušit označené položky"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, ButtonTool18, ButtonTool27, ButtonTool8, MnOptions, ButtonTool36, ButtonTool31, StateButtonTool4, StateButtonTool5, ButtonTool32, ButtonTool38, CtlVzhled_Combo11, ButtonTool39, ButtonTool37, ButtonTool41, StateButtonTool8, ButtonTool3_0, ButtonTool7_0, ButtonTool_ReleaseOrders, PopupMenuTool1, ButtonTool_ClearReleaseStatus, MnVazby_Menu2, ButtonTool7_1, ButtonTool7_2, ButtonTool7_3, ButtonTool7_4, ButtonTool13, ButtonTool_CancelSelectedItems, ButtonTool4, ButtonTool_CancelSelected})
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.Controls.Add(Me.Panel6_Fill_Panel_1)
        Me.Panel6.Controls.Add(Me._Panel6_Toolbars_Dock_Area_Left)
        Me.Panel6.Controls.Add(Me._Panel6_Toolbars_Dock_Area_Right)
        Me.Panel6.Controls.Add(Me._Panel6_Toolbars_Dock_Area_Bottom)
        Me.Panel6.Controls.Add(Me._Panel6_Toolbars_Dock_Area_Top)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1068, 422)
        Me.Panel6.TabIndex = 0
        '
        'Panel6_Fill_Panel_1
        '
        '
        'Panel6_Fill_Panel_1.ClientArea
        '
        Me.Panel6_Fill_Panel_1.ClientArea.Controls.Add(Me.CtlVzhled1)
        Me.Panel6_Fill_Panel_1.ClientArea.Controls.Add(Me.Grd)
        Me.Panel6_Fill_Panel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel6_Fill_Panel_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6_Fill_Panel_1.Location = New System.Drawing.Point(0, 76)
        Me.Panel6_Fill_Panel_1.Name = "Panel6_Fill_Panel_1"
        Me.Panel6_Fill_Panel_1.Size = New System.Drawing.Size(1068, 346)
        Me.Panel6_Fill_Panel_1.TabIndex = 0
        '
        'CtlVzhled1
        '
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Appearance51.BackColor2 = System.Drawing.Color.Transparent
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance51.BorderColor = System.Drawing.Color.Transparent
        Appearance51.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance51.FontData.SizeInPoints = 8.0!
        Appearance51.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance51.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance51.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance51.TextHAlignAsString = "Center"
        Appearance51.TextVAlignAsString = "Middle"
        Me.CtlVzhled1.Appearance = Appearance51
        Me.CtlVzhled1.BackColor = System.Drawing.Color.Transparent
        Me.CtlVzhled1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.CtlVzhled1.Grid = Nothing
        Me.CtlVzhled1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.CtlVzhled1.HiddenColumns = ""
        Me.CtlVzhled1.Location = New System.Drawing.Point(83, 109)
        Me.CtlVzhled1.Name = "CtlVzhled1"
        Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
        Me.CtlVzhled1.TabIndex = 274
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoClipboard = True
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mnOptions")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultClipboardColumn = "Cislo_Objednavky"
        Me.Grd.DefaultPageSize = 30000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryFind = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.dxProgress
        Me.Grd.RowIndicatorCondition_Black = -1
        Me.Grd.RowIndicatorCondition_Blue = -1
        Me.Grd.RowIndicatorCondition_BlueDark = -1
        Me.Grd.RowIndicatorCondition_BlueLight = -1
        Me.Grd.RowIndicatorCondition_Gray = -1
        Me.Grd.RowIndicatorCondition_GrayDark = -1
        Me.Grd.RowIndicatorCondition_GrayLight = -1
        Me.Grd.RowIndicatorCondition_Green = -1
        Me.Grd.RowIndicatorCondition_GreenLight = -1
        Me.Grd.RowIndicatorCondition_Red = -1
        Me.Grd.RowIndicatorCondition_RedCrimson = -1
        Me.Grd.RowIndicatorCondition_RedDark = -1
        Me.Grd.RowIndicatorCondition_RedLight = -1
        Me.Grd.RowIndicatorCondition_White = -1
        Me.Grd.RowIndicatorCondition_Yelow = -1
        Me.Grd.RowIndicatorCondition_YelowDark = -1
        Me.Grd.RowIndicatorCondition_YelowLight = -1
        Me.Grd.RowIndicatorEnabled = False
        Me.Grd.RowIndicatorFieldData = ""
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(1068, 346)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 246
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        '_Panel6_Toolbars_Dock_Area_Left
        '
        Me._Panel6_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel6_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.White
        Me._Panel6_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel6_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.Color.Black
        Me._Panel6_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 76)
        Me._Panel6_Toolbars_Dock_Area_Left.Name = "_Panel6_Toolbars_Dock_Area_Left"
        Me._Panel6_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 346)
        Me._Panel6_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel6_Toolbars_Dock_Area_Right
        '
        Me._Panel6_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel6_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.White
        Me._Panel6_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel6_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.Color.Black
        Me._Panel6_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1068, 76)
        Me._Panel6_Toolbars_Dock_Area_Right.Name = "_Panel6_Toolbars_Dock_Area_Right"
        Me._Panel6_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 346)
        Me._Panel6_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel6_Toolbars_Dock_Area_Bottom
        '
        Me._Panel6_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel6_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.White
        Me._Panel6_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel6_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.Color.Black
        Me._Panel6_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 422)
        Me._Panel6_Toolbars_Dock_Area_Bottom.Name = "_Panel6_Toolbars_Dock_Area_Bottom"
        Me._Panel6_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1068, 0)
        Me._Panel6_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel6_Toolbars_Dock_Area_Top
        '
        Me._Panel6_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel6_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.White
        Me._Panel6_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel6_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.Color.Black
        Me._Panel6_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel6_Toolbars_Dock_Area_Top.Name = "_Panel6_Toolbars_Dock_Area_Top"
        Me._Panel6_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1068, 76)
        Me._Panel6_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.UltraSplitter1)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1068, 607)
        Me.Panel2.TabIndex = 320
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.BackColor = System.Drawing.Color.White
        Me.UltraSplitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraSplitter1.Location = New System.Drawing.Point(0, 422)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 179
        Me.UltraSplitter1.Size = New System.Drawing.Size(1068, 6)
        Me.UltraSplitter1.TabIndex = 343
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Controls.Add(Me.UltraSplitter3)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.UltraSplitter2)
        Me.Panel4.Controls.Add(Me.Panel3)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 428)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1068, 179)
        Me.Panel4.TabIndex = 342
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.CtlSublistOrderItems1)
        Me.Panel7.Controls.Add(Me.UltraLabel2)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(684, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(384, 179)
        Me.Panel7.TabIndex = 424
        '
        'CtlSublistOrderItems1
        '
        Me.CtlSublistOrderItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSublistOrderItems1.IDOdberatel = -1
        Me.CtlSublistOrderItems1.Location = New System.Drawing.Point(0, 18)
        Me.CtlSublistOrderItems1.Name = "CtlSublistOrderItems1"
        Me.CtlSublistOrderItems1.Size = New System.Drawing.Size(384, 161)
        Me.CtlSublistOrderItems1.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance9
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(384, 18)
        Me.UltraLabel2.TabIndex = 2
        Me.UltraLabel2.Text = "Položky označených objednávek"
        '
        'UltraSplitter3
        '
        Me.UltraSplitter3.Location = New System.Drawing.Point(678, 0)
        Me.UltraSplitter3.Name = "UltraSplitter3"
        Me.UltraSplitter3.RestoreExtent = 0
        Me.UltraSplitter3.Size = New System.Drawing.Size(6, 179)
        Me.UltraSplitter3.TabIndex = 423
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Kontakty_Vystrahy1)
        Me.Panel5.Controls.Add(Me.UltraLabel1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(384, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(294, 179)
        Me.Panel5.TabIndex = 421
        '
        'Kontakty_Vystrahy1
        '
        Me.Kontakty_Vystrahy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Kontakty_Vystrahy1.Location = New System.Drawing.Point(0, 18)
        Me.Kontakty_Vystrahy1.Name = "Kontakty_Vystrahy1"
        Me.Kontakty_Vystrahy1.Size = New System.Drawing.Size(294, 161)
        Me.Kontakty_Vystrahy1.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(294, 18)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Výstrahy"
        '
        'UltraSplitter2
        '
        Me.UltraSplitter2.Location = New System.Drawing.Point(378, 0)
        Me.UltraSplitter2.Name = "UltraSplitter2"
        Me.UltraSplitter2.RestoreExtent = 0
        Me.UltraSplitter2.Size = New System.Drawing.Size(6, 179)
        Me.UltraSplitter2.TabIndex = 422
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UltraTabControl1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(378, 179)
        Me.Panel3.TabIndex = 420
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(5, 5)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(368, 169)
        Me.UltraTabControl1.TabIndex = 419
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Objednávka"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Zákazník"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Expedice"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab1, UltraTab3})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(364, 143)
        '
        'FrmVydejObjednavek
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1068, 607)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "FrmVydejObjednavek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = 0
        Me.Text = "Realizace objednávek odběratelů"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6_Fill_Panel_1.ClientArea.ResumeLayout(False)
        Me.Panel6_Fill_Panel_1.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
