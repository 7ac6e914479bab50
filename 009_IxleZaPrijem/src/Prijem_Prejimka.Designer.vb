Partial Class Prijem_Prejimka
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents mn_Add_Zbozi As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add_Sluzba As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add_Majetek As System.Windows.Forms.MenuItem
    Friend WithEvents mn_Add_Reklamace As System.Windows.Forms.MenuItem
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents pnTools As System.Windows.Forms.Panel
    Friend WithEvents btnKosik As Ixleza.Controls.IStandardButton
    Friend WithEvents btnSrovObjednavky As Ixleza.Controls.IStandardButton
    Friend WithEvents btnAktProdukty As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnKartaSkladova As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents btnKartaSkupiny As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnKartaProduktu As Ixleza.Controls.IStandardButton
    Friend WithEvents IxlezaCaptionSublist1 As Core.IxlezaCaptionSublist
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel7_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents _Panel7_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel7_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel7_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel7_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents btnSkladovaSkupina As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Prijem_Prejimka))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nastavit")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Vazby")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tisk")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BarCodeCheckIn")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolVazby")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CompareOrders")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AktualizovatNakCeny")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaProduktu")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaSkupiny")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SkladovaKarta")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BarCodeCheckIn")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Doklad")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_PopUp")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CompareOrders")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Doklad")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AktualizovatNakCeny")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ToBasket")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Vazby")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetOk")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reset")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BarCodeCheckIn")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prn_Stitek")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prn_stitek_kusydledokladu")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prn_stitek_individual")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prn_stitek_kusydlefakturovanych")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetReportID")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BarCodeCheckIn")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reset")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetOk")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prn_Stitek")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prn_stitek_kusydledokladu")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prn_stitek_individual")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetReportID")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CompareOrders")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Vazby")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaProduktu")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaSkupiny")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SkladovaKarta")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SkladovaSkupina")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaProduktu")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KartaSkupiny")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SkladovaKarta")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AktualizovatNakCeny")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ToBasket")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tisk")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool2_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintDL")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prn_Stitek")
        Dim ButtonTool3_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prn_stitek_kusydledokladu")
        Dim ButtonTool4_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prn_stitek_individual")
        Dim ButtonTool5_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prn_stitek_kusydlefakturovanych")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetReportID")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nastavit")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Reset")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetOk")
        Dim ButtonTool6_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool7_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SkladovaSkupina")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool8_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("prn_stitek_kusydlefakturovanych")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintDL")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.mn_Add_Zbozi = New System.Windows.Forms.MenuItem
        Me.mn_Add = New System.Windows.Forms.MenuItem
        Me.mn_Add_Sluzba = New System.Windows.Forms.MenuItem
        Me.mn_Add_Majetek = New System.Windows.Forms.MenuItem
        Me.mn_Add_Reklamace = New System.Windows.Forms.MenuItem
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel7_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.Grd = New Core.IxleZaGrid
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.pnTools = New System.Windows.Forms.Panel
        Me.btnSkladovaSkupina = New Ixleza.Controls.IStandardButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnKartaSkladova = New Ixleza.Controls.IStandardButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnKartaSkupiny = New Ixleza.Controls.IStandardButton
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnKartaProduktu = New Ixleza.Controls.IStandardButton
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnKosik = New Ixleza.Controls.IStandardButton
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnAktProdukty = New Ixleza.Controls.IStandardButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnSrovObjednavky = New Ixleza.Controls.IStandardButton
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me._Panel7_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Panel7_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel7_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel7_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.IxlezaCaptionSublist1 = New Core.IxlezaCaptionSublist
        Me.Panel7.SuspendLayout()
        Me.Panel7_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel7_Fill_Panel.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnTools.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'mn_Add_Zbozi
        '
        Me.mn_Add_Zbozi.Index = 0
        Me.mn_Add_Zbozi.Text = "Zboží"
        '
        'mn_Add
        '
        Me.mn_Add.Index = -1
        Me.mn_Add.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mn_Add_Zbozi, Me.mn_Add_Sluzba, Me.mn_Add_Majetek, Me.mn_Add_Reklamace})
        Me.mn_Add.Text = "Nová"
        '
        'mn_Add_Sluzba
        '
        Me.mn_Add_Sluzba.Index = 1
        Me.mn_Add_Sluzba.Text = "Služba"
        '
        'mn_Add_Majetek
        '
        Me.mn_Add_Majetek.Index = 2
        Me.mn_Add_Majetek.Text = "Majetek"
        '
        'mn_Add_Reklamace
        '
        Me.mn_Add_Reklamace.Index = 3
        Me.mn_Add_Reklamace.Text = "Reklamace"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel7_Fill_Panel)
        Me.Panel7.Controls.Add(Me._Panel7_Toolbars_Dock_Area_Left)
        Me.Panel7.Controls.Add(Me._Panel7_Toolbars_Dock_Area_Right)
        Me.Panel7.Controls.Add(Me._Panel7_Toolbars_Dock_Area_Bottom)
        Me.Panel7.Controls.Add(Me._Panel7_Toolbars_Dock_Area_Top)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 30)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(810, 506)
        Me.Panel7.TabIndex = 267
        '
        'Panel7_Fill_Panel
        '
        '
        'Panel7_Fill_Panel.ClientArea
        '
        Me.Panel7_Fill_Panel.ClientArea.Controls.Add(Me.Grd)
        Me.Panel7_Fill_Panel.ClientArea.Controls.Add(Me.Panel8)
        Me.Panel7_Fill_Panel.ClientArea.Controls.Add(Me.pnTools)
        Me.Panel7_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.Panel7_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel7_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel7_Fill_Panel.Name = "Panel7_Fill_Panel"
        Me.Panel7_Fill_Panel.Size = New System.Drawing.Size(810, 479)
        Me.Panel7_Fill_Panel.TabIndex = 0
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
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_PopUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultClipboardColumn = ""
        Me.Grd.DefaultPageSize = 10000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.StatusLabel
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
        Me.Grd.Size = New System.Drawing.Size(704, 457)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 245
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(704, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1, 457)
        Me.Panel8.TabIndex = 258
        '
        'pnTools
        '
        Me.pnTools.Controls.Add(Me.btnSkladovaSkupina)
        Me.pnTools.Controls.Add(Me.Panel1)
        Me.pnTools.Controls.Add(Me.btnKartaSkladova)
        Me.pnTools.Controls.Add(Me.Panel6)
        Me.pnTools.Controls.Add(Me.btnKartaSkupiny)
        Me.pnTools.Controls.Add(Me.Panel5)
        Me.pnTools.Controls.Add(Me.btnKartaProduktu)
        Me.pnTools.Controls.Add(Me.Panel4)
        Me.pnTools.Controls.Add(Me.btnKosik)
        Me.pnTools.Controls.Add(Me.Panel3)
        Me.pnTools.Controls.Add(Me.btnAktProdukty)
        Me.pnTools.Controls.Add(Me.Panel2)
        Me.pnTools.Controls.Add(Me.btnSrovObjednavky)
        Me.pnTools.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnTools.Location = New System.Drawing.Point(705, 0)
        Me.pnTools.Name = "pnTools"
        Me.pnTools.Padding = New System.Windows.Forms.Padding(5)
        Me.pnTools.Size = New System.Drawing.Size(105, 457)
        Me.pnTools.TabIndex = 257
        '
        'btnSkladovaSkupina
        '
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance23.TextHAlignAsString = "Center"
        Appearance23.TextVAlignAsString = "Middle"
        Me.btnSkladovaSkupina.Appearance = Appearance23
        Me.btnSkladovaSkupina.AutoTranslate = True
        Me.btnSkladovaSkupina.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSkladovaSkupina.Location = New System.Drawing.Point(5, 305)
        Me.btnSkladovaSkupina.Name = "btnSkladovaSkupina"
        Me.btnSkladovaSkupina.Size = New System.Drawing.Size(95, 35)
        Me.btnSkladovaSkupina.TabIndex = 12
        Me.btnSkladovaSkupina.Tag = "<LS:1504#>"
        Me.btnSkladovaSkupina.Text = "Skladová skupina"
        '
        'Panel1
        '
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 300)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(95, 5)
        Me.Panel1.TabIndex = 11
        '
        'btnKartaSkladova
        '
        Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance24.TextHAlignAsString = "Center"
        Appearance24.TextVAlignAsString = "Middle"
        Me.btnKartaSkladova.Appearance = Appearance24
        Me.btnKartaSkladova.AutoTranslate = True
        Me.btnKartaSkladova.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnKartaSkladova.Location = New System.Drawing.Point(5, 265)
        Me.btnKartaSkladova.Name = "btnKartaSkladova"
        Me.btnKartaSkladova.Size = New System.Drawing.Size(95, 35)
        Me.btnKartaSkladova.TabIndex = 8
        Me.btnKartaSkladova.Tag = "<LS:1504#>"
        Me.btnKartaSkladova.Text = "Skladová karta"
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(5, 260)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(95, 5)
        Me.Panel6.TabIndex = 10
        '
        'btnKartaSkupiny
        '
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Middle"
        Me.btnKartaSkupiny.Appearance = Appearance25
        Me.btnKartaSkupiny.AutoTranslate = True
        Me.btnKartaSkupiny.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnKartaSkupiny.Location = New System.Drawing.Point(5, 225)
        Me.btnKartaSkupiny.Name = "btnKartaSkupiny"
        Me.btnKartaSkupiny.Size = New System.Drawing.Size(95, 35)
        Me.btnKartaSkupiny.TabIndex = 7
        Me.btnKartaSkupiny.Tag = "<LS:1503#>"
        Me.btnKartaSkupiny.Text = "Karta skupiny"
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(5, 220)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(95, 5)
        Me.Panel5.TabIndex = 9
        '
        'btnKartaProduktu
        '
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance26.TextHAlignAsString = "Center"
        Appearance26.TextVAlignAsString = "Middle"
        Me.btnKartaProduktu.Appearance = Appearance26
        Me.btnKartaProduktu.AutoTranslate = True
        Me.btnKartaProduktu.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnKartaProduktu.Location = New System.Drawing.Point(5, 185)
        Me.btnKartaProduktu.Name = "btnKartaProduktu"
        Me.btnKartaProduktu.Size = New System.Drawing.Size(95, 35)
        Me.btnKartaProduktu.TabIndex = 6
        Me.btnKartaProduktu.Tag = "<LS:1502#>"
        Me.btnKartaProduktu.Text = "Karta produktu"
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(5, 180)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(95, 5)
        Me.Panel4.TabIndex = 5
        '
        'btnKosik
        '
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance27.TextHAlignAsString = "Center"
        Appearance27.TextVAlignAsString = "Middle"
        Me.btnKosik.Appearance = Appearance27
        Me.btnKosik.AutoTranslate = True
        Me.btnKosik.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnKosik.Location = New System.Drawing.Point(5, 125)
        Me.btnKosik.Name = "btnKosik"
        Me.btnKosik.Size = New System.Drawing.Size(95, 55)
        Me.btnKosik.TabIndex = 2
        Me.btnKosik.Tag = "<LS:1501#>"
        Me.btnKosik.Text = "Do košíku (Ctrl+M)"
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(5, 120)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(95, 5)
        Me.Panel3.TabIndex = 4
        '
        'btnAktProdukty
        '
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance28.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance28.TextHAlignAsString = "Center"
        Appearance28.TextVAlignAsString = "Middle"
        Me.btnAktProdukty.Appearance = Appearance28
        Me.btnAktProdukty.AutoTranslate = True
        Me.btnAktProdukty.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnAktProdukty.Location = New System.Drawing.Point(5, 65)
        Me.btnAktProdukty.Name = "btnAktProdukty"
        Me.btnAktProdukty.Size = New System.Drawing.Size(95, 55)
        Me.btnAktProdukty.TabIndex = 0
        Me.btnAktProdukty.Tag = "<LS:1500#>"
        Me.btnAktProdukty.Text = "Aktualizace produktů (Ctrl+A)"
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 60)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(95, 5)
        Me.Panel2.TabIndex = 3
        '
        'btnSrovObjednavky
        '
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance29.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance29.TextHAlignAsString = "Center"
        Appearance29.TextVAlignAsString = "Middle"
        Me.btnSrovObjednavky.Appearance = Appearance29
        Me.btnSrovObjednavky.AutoTranslate = True
        Me.btnSrovObjednavky.Dock = System.Windows.Forms.DockStyle.Top
        Me.btnSrovObjednavky.Location = New System.Drawing.Point(5, 5)
        Me.btnSrovObjednavky.Name = "btnSrovObjednavky"
        Me.btnSrovObjednavky.Size = New System.Drawing.Size(95, 55)
        Me.btnSrovObjednavky.TabIndex = 1
        Me.btnSrovObjednavky.Tag = "<LS:1499#>"
        Me.btnSrovObjednavky.Text = "Srovnat objednávky"
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 457)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(810, 22)
        Me.AxGridInfo1.TabIndex = 251
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_Panel7_Toolbars_Dock_Area_Left
        '
        Me._Panel7_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel7_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel7_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel7_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel7_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Panel7_Toolbars_Dock_Area_Left.Name = "_Panel7_Toolbars_Dock_Area_Left"
        Me._Panel7_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 479)
        Me._Panel7_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel7
        Me.UltraToolbarsManager1.LockToolbars = True
        Me.UltraToolbarsManager1.MdiMergeable = False
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool22.InstanceProps.IsFirstInGroup = True
        ButtonTool29.InstanceProps.IsFirstInGroup = True
        ButtonTool39.InstanceProps.IsFirstInGroup = True
        ButtonTool44.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, ButtonTool22, ButtonTool29, ButtonTool30, ButtonTool39, ButtonTool44, LabelTool4, ButtonTool36})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        UltraToolbar1.Text = "Tools"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar2.DockedRow = 1
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7})
        UltraToolbar2.Text = "ToolVazby"
        UltraToolbar2.Visible = False
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance30.Image = My.Resources.Document_Settings_Add
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool8.SharedPropsInternal.Caption = "Aktualizovat přejímací protokol z dokladu"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:296#>"
        Appearance31.Image = My.Resources._New
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        ButtonTool9.SharedPropsInternal.Caption = "Nová"
        ButtonTool9.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool9.SharedPropsInternal.Tag = "<LS:297#>"
        Appearance32.Image = My.Resources.Edit
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        ButtonTool10.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool10.SharedPropsInternal.Tag = "<LS:298#>"
        Appearance33.Image = My.Resources.close_16_a
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance33
        ButtonTool11.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool11.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool11.SharedPropsInternal.Tag = "<LS:299#>"
        Appearance34.Image = My.Resources.Printer_16
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        ButtonTool12.SharedPropsInternal.Caption = "Tisk přejímacího protokolu"
        ButtonTool12.SharedPropsInternal.Tag = "<LS:300#>"
        Appearance35.Image = My.Resources.Save_Move_Up
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
        ButtonTool13.SharedPropsInternal.Caption = "Export"
        ButtonTool13.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool13.SharedPropsInternal.Tag = "<LS:301#>"
        PopupMenuTool5.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        ButtonTool16.InstanceProps.IsFirstInGroup = True
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.InstanceProps.IsFirstInGroup = True
        ButtonTool21.InstanceProps.IsFirstInGroup = True
        ButtonTool24.InstanceProps.IsFirstInGroup = True
        ButtonTool25.InstanceProps.IsFirstInGroup = True
        ButtonTool26.InstanceProps.IsFirstInGroup = True
        ButtonTool32.InstanceProps.IsFirstInGroup = True
        ButtonTool33.InstanceProps.IsFirstInGroup = True
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, PopupMenuTool6, ButtonTool21, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28, ButtonTool31, ButtonTool32, ButtonTool33})
        ButtonTool34.SharedPropsInternal.Caption = "Přejímka čárovým kódem"
        ButtonTool34.SharedPropsInternal.Tag = "<LS:302#>"
        Appearance36.Image = My.Resources.Tool_16
        ButtonTool35.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
        ButtonTool35.SharedPropsInternal.Caption = "Nastavit : Dodáno = 0 (všechny položky)"
        ButtonTool35.SharedPropsInternal.Tag = "<LS:303#>"
        Appearance37.Image = My.Resources.Tool_16
        ButtonTool37.SharedPropsInternal.AppearancesSmall.Appearance = Appearance37
        ButtonTool37.SharedPropsInternal.Caption = "Nastavit : V pořádku (vybrané položky)"
        ButtonTool37.SharedPropsInternal.Tag = "<LS:304#>"
        Appearance38.Image = My.Resources.Printer_16
        ButtonTool38.SharedPropsInternal.AppearancesSmall.Appearance = Appearance38
        ButtonTool38.SharedPropsInternal.Caption = "Tisk skladového štítku (Počet kopií = 1Ks)"
        ButtonTool38.SharedPropsInternal.Tag = "<LS:305#>"
        Appearance1.Image = My.Resources.Printer_16
        ButtonTool40.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool40.SharedPropsInternal.Caption = "Tisk skladového štítku (Počet kopií dle dodaných kusů)"
        ButtonTool40.SharedPropsInternal.Tag = "<LS:306#>"
        Appearance2.Image = My.Resources.Printer_16
        ButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool41.SharedPropsInternal.Caption = "Tisk skladového štítku (Počet kopií = ruční zadání) "
        ButtonTool41.SharedPropsInternal.Tag = "<LS:307#>"
        Appearance3.Image = My.Resources.Options_16
        ButtonTool42.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool42.SharedPropsInternal.Caption = "Nastavit vybraným podproduktům výchozí tískopis "
        ButtonTool42.SharedPropsInternal.Tag = "<LS:308#>"
        Appearance4.Image = My.Resources.Document_Settings_Configuration
        ButtonTool43.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool43.SharedPropsInternal.Caption = "Srovnat objednávky"
        ButtonTool43.SharedPropsInternal.Tag = "<LS:309#>"
        Appearance5.Image = My.Resources.Zastupce
        PopupMenuTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        PopupMenuTool7.SharedPropsInternal.Caption = "Vazby"
        PopupMenuTool7.SharedPropsInternal.Category = "Vazby"
        PopupMenuTool7.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        PopupMenuTool7.SharedPropsInternal.Tag = "<LS:310#>"
        ButtonTool47.InstanceProps.IsFirstInGroup = True
        PopupMenuTool7.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48})
        Appearance6.Image = My.Resources.Zastupce
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool1.SharedPropsInternal.Caption = "Karta produktu"
        ButtonTool1.SharedPropsInternal.Category = "Vazby"
        ButtonTool1.SharedPropsInternal.Tag = "<LS:311#>"
        Appearance7.Image = My.Resources.Zastupce
        ButtonTool49.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool49.SharedPropsInternal.Caption = "Karta produktu (skupina)"
        ButtonTool49.SharedPropsInternal.Category = "Vazby"
        ButtonTool49.SharedPropsInternal.Tag = "<LS:312#>"
        Appearance8.Image = My.Resources.Zastupce
        ButtonTool50.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool50.SharedPropsInternal.Caption = "Skladová karta"
        ButtonTool50.SharedPropsInternal.Category = "Vazby"
        ButtonTool50.SharedPropsInternal.Tag = "<LS:313#>"
        Appearance9.Image = My.Resources.Tools
        ButtonTool51.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool51.SharedPropsInternal.Caption = "Aktualizace cen produktů"
        ButtonTool51.SharedPropsInternal.Category = "Nastroje"
        ButtonTool51.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlA
        ButtonTool51.SharedPropsInternal.Tag = "<LS:314#>"
        ButtonTool1_1.SharedPropsInternal.Caption = "Do košíku zákazníka"
        ButtonTool1_1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlM
        ButtonTool1_1.SharedPropsInternal.Tag = "<LS:1505#>"
        PopupMenuTool8.SharedPropsInternal.Caption = "Tisk"
        PopupMenuTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool53.InstanceProps.IsFirstInGroup = True
        ButtonTool54.InstanceProps.IsFirstInGroup = True
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool52, ButtonTool2_1, ButtonTool53, ButtonTool3_1, ButtonTool4_1, ButtonTool5_1, ButtonTool54})
        PopupMenuTool9.SharedPropsInternal.Caption = "Nastavit"
        PopupMenuTool9.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool55, ButtonTool56})
        Appearance222.Image = My.Resources.Refresh_16
        ButtonTool6_1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance222
        ButtonTool6_1.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool6_1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        LabelTool1.SharedPropsInternal.Spring = True
        Appearance11.Image = My.Resources.Zastupce
        ButtonTool7_1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool7_1.SharedPropsInternal.Caption = "Skladová karta (skupina)"
        ButtonTool7_1.SharedPropsInternal.Category = "Vazby"
        ButtonTool7_1.SharedPropsInternal.Tag = "<LS:313#>"
        Appearance12.Image = My.Resources.Printer_16
        ButtonTool8_1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        ButtonTool8_1.SharedPropsInternal.Caption = "Tisk skladového štítku (Počet kopií dle fakturovaných kusů)"
        ButtonTool8_1.SharedPropsInternal.Tag = "<LS:306#>"
        Appearance13.Image = My.Resources.Printer_16
        ButtonTool9_1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool9_1.SharedPropsInternal.Caption = "Tisk přejímacího protokolu připojených dodacích listů"
        ButtonTool9_1.SharedPropsInternal.Tag = "<LS:300#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, PopupMenuTool5, ButtonTool34, ButtonTool35, ButtonTool37, ButtonTool38, ButtonTool40, ButtonTool41, ButtonTool42, ButtonTool43, PopupMenuTool7, ButtonTool1, ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool1_1, PopupMenuTool8, PopupMenuTool9, ButtonTool6_1, LabelTool1, ButtonTool7_1, ButtonTool8_1, ButtonTool9_1})
        '
        '_Panel7_Toolbars_Dock_Area_Right
        '
        Me._Panel7_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel7_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel7_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel7_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel7_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(810, 27)
        Me._Panel7_Toolbars_Dock_Area_Right.Name = "_Panel7_Toolbars_Dock_Area_Right"
        Me._Panel7_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 479)
        Me._Panel7_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel7_Toolbars_Dock_Area_Bottom
        '
        Me._Panel7_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel7_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel7_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel7_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel7_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 506)
        Me._Panel7_Toolbars_Dock_Area_Bottom.Name = "_Panel7_Toolbars_Dock_Area_Bottom"
        Me._Panel7_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(810, 0)
        Me._Panel7_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel7_Toolbars_Dock_Area_Top
        '
        Me._Panel7_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel7_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel7_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel7_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel7_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel7_Toolbars_Dock_Area_Top.Name = "_Panel7_Toolbars_Dock_Area_Top"
        Me._Panel7_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(810, 27)
        Me._Panel7_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IxlezaCaptionSublist1
        '
        Me.IxlezaCaptionSublist1.AutoSearch = False
        Me.IxlezaCaptionSublist1.DefaultSearchMode = Core.Enums.MetodaHledani.Zacinajici
        Me.IxlezaCaptionSublist1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionSublist1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionSublist1.Name = "IxlezaCaptionSublist1"
        Me.IxlezaCaptionSublist1.NavigatedGrid = Nothing
        Me.IxlezaCaptionSublist1.SearchText = ""
        Me.IxlezaCaptionSublist1.Size = New System.Drawing.Size(810, 30)
        Me.IxlezaCaptionSublist1.TabIndex = 262
        Me.IxlezaCaptionSublist1.ViewGridLayout = True
        Me.IxlezaCaptionSublist1.ViewSearch = True
        Me.IxlezaCaptionSublist1.ViewSearchOptions = True
        '
        'Prijem_Prejimka
        '
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.IxlezaCaptionSublist1)
        Me.Name = "Prijem_Prejimka"
        Me.Size = New System.Drawing.Size(810, 536)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel7_Fill_Panel.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnTools.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
