<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDVyroba
    Inherits Ixleza.Controls.IForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDVyroba))
        Dim GridPagingInfo9 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim GridPagingInfo10 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim GridPagingInfo11 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.grdMaterial = New Core.IxleZaGrid()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.grdObjednavky = New Core.IxleZaGrid()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.grdSkladoveDoklady = New Core.IxleZaGrid()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnPrint = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnKorekce = New Ixleza.Controls.NButton(Me.components)
        Me.lblPotvrzenoDatum = New Ixleza.Controls.ILabel()
        Me.lblMJ2 = New Ixleza.Controls.ILabel()
        Me.lblPotvrzenoMJ = New Ixleza.Controls.ILabel()
        Me.ILabel5 = New Ixleza.Controls.ILabel()
        Me.btnObjednat = New Ixleza.Controls.NButton(Me.components)
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.lblMJ = New Ixleza.Controls.ILabel()
        Me.lblVyrobniCena = New Ixleza.Controls.ILabel()
        Me.ILabel6 = New Ixleza.Controls.ILabel()
        Me.lblVyrobeneMJ = New Ixleza.Controls.ILabel()
        Me.ILabel2559 = New Ixleza.Controls.ILabel()
        Me.lblSklad = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.lblStavPrevodu = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.LblCislo = New Ixleza.Controls.ILabel()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.LblDatum = New Ixleza.Controls.ILabel()
        Me.Label21 = New Ixleza.Controls.ILabel()
        Me.FrmPrevod_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        CType(Me.grdMaterial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.grdObjednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.grdSkladoveDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPrevod_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.Panel7)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 40)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(651, 227)
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.Controls.Add(Me.grdMaterial)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(651, 227)
        Me.Panel7.TabIndex = 0
        '
        'grdMaterial
        '
        Me.grdMaterial.AddButtonText = "Nová položka"
        Me.grdMaterial.ApprovingAutoCheck = False
        Me.grdMaterial.ApprovingFieldDocument = ""
        Me.grdMaterial.ApprovingFieldIndicator = ""
        Me.grdMaterial.ApprovingVisibleFields = CType(resources.GetObject("grdMaterial.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grdMaterial.AutoTranslate = True
        Me.grdMaterial.CommandTimeout = 600000
        Me.grdMaterial.DefaultPageSize = 10000
        Me.grdMaterial.DisplayLayout.Override.CellPadding = 1
        Me.grdMaterial.DisplayLayout.Override.CellSpacing = 0
        Me.grdMaterial.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grdMaterial.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdMaterial.HoldSelection = True
        Me.grdMaterial.iAdapter1 = Nothing
        Me.grdMaterial.iAdapter2 = Nothing
        Me.grdMaterial.iChildColumn = ""
        Me.grdMaterial.iDataSet = Nothing
        Me.grdMaterial.iParentColumn = ""
        Me.grdMaterial.iQryLevel1 = ""
        Me.grdMaterial.iQryLevel2 = ""
        Me.grdMaterial.IsSuspended = False
        Me.grdMaterial.Location = New System.Drawing.Point(0, 0)
        Me.grdMaterial.Name = "grdMaterial"
        Me.grdMaterial.NoItemsLabel = "Žádné položky ke zobrazení"
        GridPagingInfo9.ColumnForCount = "ID"
        GridPagingInfo9.ColumnSortOver = "Kod_Zbozi"
        GridPagingInfo9.CurrentPageIndex = 1
        GridPagingInfo9.PageSize = 10000
        GridPagingInfo9.Rows = 0
        Me.grdMaterial.Pager = GridPagingInfo9
        Me.grdMaterial.PagerEnabled = False
        Me.grdMaterial.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Circle
        Me.grdMaterial.RowIndicatorCondition_Black = -1
        Me.grdMaterial.RowIndicatorCondition_Blue = -1
        Me.grdMaterial.RowIndicatorCondition_BlueDark = -1
        Me.grdMaterial.RowIndicatorCondition_BlueLight = -1
        Me.grdMaterial.RowIndicatorCondition_Gray = -1
        Me.grdMaterial.RowIndicatorCondition_GrayDark = -1
        Me.grdMaterial.RowIndicatorCondition_GrayLight = -1
        Me.grdMaterial.RowIndicatorCondition_Green = -1
        Me.grdMaterial.RowIndicatorCondition_GreenLight = -1
        Me.grdMaterial.RowIndicatorCondition_Red = -1
        Me.grdMaterial.RowIndicatorCondition_RedCrimson = -1
        Me.grdMaterial.RowIndicatorCondition_RedDark = -1
        Me.grdMaterial.RowIndicatorCondition_RedLight = -1
        Me.grdMaterial.RowIndicatorCondition_White = -1
        Me.grdMaterial.RowIndicatorCondition_Yelow = -1
        Me.grdMaterial.RowIndicatorCondition_YelowDark = -1
        Me.grdMaterial.RowIndicatorCondition_YelowLight = -1
        Me.grdMaterial.RowIndicatorEnabled = False
        Me.grdMaterial.RowIndicatorFieldData = ""
        Me.grdMaterial.SetDataReadOnly = True
        Me.grdMaterial.Size = New System.Drawing.Size(651, 227)
        Me.grdMaterial.StyleSetName = "gridstyle1"
        Me.grdMaterial.TabIndex = 359
        Me.grdMaterial.Text = "IxleZaGrid1"
        Me.grdMaterial.ViewAddButton = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.grdObjednavky)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(651, 227)
        '
        'grdObjednavky
        '
        Me.grdObjednavky.AddButtonText = "Nová položka"
        Me.grdObjednavky.ApprovingAutoCheck = False
        Me.grdObjednavky.ApprovingFieldDocument = ""
        Me.grdObjednavky.ApprovingFieldIndicator = ""
        Me.grdObjednavky.ApprovingVisibleFields = CType(resources.GetObject("grdObjednavky.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grdObjednavky.AutoTranslate = True
        Me.grdObjednavky.CommandTimeout = 600000
        Me.grdObjednavky.DefaultPageSize = 10000
        Me.grdObjednavky.DisplayLayout.Override.CellPadding = 1
        Me.grdObjednavky.DisplayLayout.Override.CellSpacing = 0
        Me.grdObjednavky.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grdObjednavky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdObjednavky.HoldSelection = True
        Me.grdObjednavky.iAdapter1 = Nothing
        Me.grdObjednavky.iAdapter2 = Nothing
        Me.grdObjednavky.iChildColumn = ""
        Me.grdObjednavky.iDataSet = Nothing
        Me.grdObjednavky.iParentColumn = ""
        Me.grdObjednavky.iQryLevel1 = ""
        Me.grdObjednavky.iQryLevel2 = ""
        Me.grdObjednavky.IsSuspended = False
        Me.grdObjednavky.Location = New System.Drawing.Point(0, 0)
        Me.grdObjednavky.Name = "grdObjednavky"
        Me.grdObjednavky.NoItemsLabel = "Žádné položky ke zobrazení"
        GridPagingInfo10.ColumnForCount = "ID"
        GridPagingInfo10.ColumnSortOver = "Kod_Zbozi"
        GridPagingInfo10.CurrentPageIndex = 1
        GridPagingInfo10.PageSize = 10000
        GridPagingInfo10.Rows = 0
        Me.grdObjednavky.Pager = GridPagingInfo10
        Me.grdObjednavky.PagerEnabled = False
        Me.grdObjednavky.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Circle
        Me.grdObjednavky.RowIndicatorCondition_Black = -1
        Me.grdObjednavky.RowIndicatorCondition_Blue = -1
        Me.grdObjednavky.RowIndicatorCondition_BlueDark = -1
        Me.grdObjednavky.RowIndicatorCondition_BlueLight = -1
        Me.grdObjednavky.RowIndicatorCondition_Gray = -1
        Me.grdObjednavky.RowIndicatorCondition_GrayDark = -1
        Me.grdObjednavky.RowIndicatorCondition_GrayLight = -1
        Me.grdObjednavky.RowIndicatorCondition_Green = -1
        Me.grdObjednavky.RowIndicatorCondition_GreenLight = -1
        Me.grdObjednavky.RowIndicatorCondition_Red = -1
        Me.grdObjednavky.RowIndicatorCondition_RedCrimson = -1
        Me.grdObjednavky.RowIndicatorCondition_RedDark = -1
        Me.grdObjednavky.RowIndicatorCondition_RedLight = -1
        Me.grdObjednavky.RowIndicatorCondition_White = -1
        Me.grdObjednavky.RowIndicatorCondition_Yelow = -1
        Me.grdObjednavky.RowIndicatorCondition_YelowDark = -1
        Me.grdObjednavky.RowIndicatorCondition_YelowLight = -1
        Me.grdObjednavky.RowIndicatorEnabled = False
        Me.grdObjednavky.RowIndicatorFieldData = ""
        Me.grdObjednavky.SetDataReadOnly = True
        Me.grdObjednavky.Size = New System.Drawing.Size(651, 227)
        Me.grdObjednavky.StyleSetName = "gridstyle1"
        Me.grdObjednavky.TabIndex = 361
        Me.grdObjednavky.Text = "IxleZaGrid2"
        Me.grdObjednavky.ViewAddButton = False
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel6)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(651, 227)
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.grdSkladoveDoklady)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel6.Size = New System.Drawing.Size(651, 227)
        Me.Panel6.TabIndex = 453
        '
        'grdSkladoveDoklady
        '
        Me.grdSkladoveDoklady.AddButtonText = "Nová položka"
        Me.grdSkladoveDoklady.ApprovingAutoCheck = False
        Me.grdSkladoveDoklady.ApprovingFieldDocument = ""
        Me.grdSkladoveDoklady.ApprovingFieldIndicator = ""
        Me.grdSkladoveDoklady.ApprovingVisibleFields = CType(resources.GetObject("grdSkladoveDoklady.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grdSkladoveDoklady.AutoTranslate = True
        Me.grdSkladoveDoklady.CommandTimeout = 600000
        Me.grdSkladoveDoklady.DefaultPageSize = 10000
        Me.grdSkladoveDoklady.DisplayLayout.Override.CellPadding = 1
        Me.grdSkladoveDoklady.DisplayLayout.Override.CellSpacing = 0
        Me.grdSkladoveDoklady.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grdSkladoveDoklady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdSkladoveDoklady.HoldSelection = True
        Me.grdSkladoveDoklady.iAdapter1 = Nothing
        Me.grdSkladoveDoklady.iAdapter2 = Nothing
        Me.grdSkladoveDoklady.iChildColumn = ""
        Me.grdSkladoveDoklady.iDataSet = Nothing
        Me.grdSkladoveDoklady.iParentColumn = ""
        Me.grdSkladoveDoklady.iQryLevel1 = ""
        Me.grdSkladoveDoklady.iQryLevel2 = ""
        Me.grdSkladoveDoklady.IsSuspended = False
        Me.grdSkladoveDoklady.Location = New System.Drawing.Point(5, 5)
        Me.grdSkladoveDoklady.Name = "grdSkladoveDoklady"
        Me.grdSkladoveDoklady.NoItemsLabel = "Žádné položky ke zobrazení"
        GridPagingInfo11.ColumnForCount = "ID"
        GridPagingInfo11.ColumnSortOver = "Kod_Zbozi"
        GridPagingInfo11.CurrentPageIndex = 1
        GridPagingInfo11.PageSize = 10000
        GridPagingInfo11.Rows = 0
        Me.grdSkladoveDoklady.Pager = GridPagingInfo11
        Me.grdSkladoveDoklady.PagerEnabled = False
        Me.grdSkladoveDoklady.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Circle
        Me.grdSkladoveDoklady.RowIndicatorCondition_Black = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_Blue = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_BlueDark = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_BlueLight = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_Gray = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_GrayDark = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_GrayLight = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_Green = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_GreenLight = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_Red = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_RedCrimson = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_RedDark = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_RedLight = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_White = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_Yelow = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_YelowDark = -1
        Me.grdSkladoveDoklady.RowIndicatorCondition_YelowLight = -1
        Me.grdSkladoveDoklady.RowIndicatorEnabled = False
        Me.grdSkladoveDoklady.RowIndicatorFieldData = ""
        Me.grdSkladoveDoklady.SetDataReadOnly = True
        Me.grdSkladoveDoklady.Size = New System.Drawing.Size(641, 217)
        Me.grdSkladoveDoklady.StyleSetName = "gridstyle1"
        Me.grdSkladoveDoklady.TabIndex = 360
        Me.grdSkladoveDoklady.Text = "IxleZaGrid2"
        Me.grdSkladoveDoklady.ViewAddButton = False
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(651, 227)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.btnPrint)
        Me.Panel3.Controls.Add(Me.UltraLabel2)
        Me.Panel3.Controls.Add(Me.BtnStorno)
        Me.Panel3.Controls.Add(Me.BtnOK)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 543)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(663, 44)
        Me.Panel3.TabIndex = 430
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnPrint.Appearance = Appearance1
        Me.btnPrint.AutoTranslate = True
        Me.btnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnPrint.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnPrint.Location = New System.Drawing.Point(423, 10)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ShowOutline = False
        Me.btnPrint.Size = New System.Drawing.Size(72, 25)
        Me.btnPrint.TabIndex = 279
        Me.btnPrint.Text = "Tisk"
        '
        'UltraLabel2
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(663, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(579, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 277
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = My.Resources.Resources.Save
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance3
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(501, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 276
        Me.BtnOK.Text = "Uložit"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.btnKorekce)
        Me.Panel2.Controls.Add(Me.lblPotvrzenoDatum)
        Me.Panel2.Controls.Add(Me.lblMJ2)
        Me.Panel2.Controls.Add(Me.lblPotvrzenoMJ)
        Me.Panel2.Controls.Add(Me.ILabel5)
        Me.Panel2.Controls.Add(Me.btnObjednat)
        Me.Panel2.Controls.Add(Me.MenuSplitterH1)
        Me.Panel2.Controls.Add(Me.lblMena)
        Me.Panel2.Controls.Add(Me.lblMJ)
        Me.Panel2.Controls.Add(Me.lblVyrobniCena)
        Me.Panel2.Controls.Add(Me.ILabel6)
        Me.Panel2.Controls.Add(Me.lblVyrobeneMJ)
        Me.Panel2.Controls.Add(Me.ILabel2559)
        Me.Panel2.Controls.Add(Me.lblSklad)
        Me.Panel2.Controls.Add(Me.ILabel3)
        Me.Panel2.Controls.Add(Me.ILabel1)
        Me.Panel2.Controls.Add(Me.TxtPoznamka)
        Me.Panel2.Controls.Add(Me.lblStavPrevodu)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.LblCislo)
        Me.Panel2.Controls.Add(Me.LblUzivatel)
        Me.Panel2.Controls.Add(Me.UltraLabel9)
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Controls.Add(Me.LblDatum)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(663, 230)
        Me.Panel2.TabIndex = 417
        '
        'btnKorekce
        '
        Appearance4.BackColor = System.Drawing.Color.LightGray
        Appearance4.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop25
        Appearance4.BorderColor = System.Drawing.Color.DarkGray
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.btnKorekce.Appearance = Appearance4
        Me.btnKorekce.AutoTranslate = True
        Me.btnKorekce.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnKorekce.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnKorekce.Checked = False
        Me.btnKorekce.Enabled = False
        Appearance5.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance5.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.btnKorekce.HotTrackAppearance = Appearance5
        Me.btnKorekce.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnKorekce.Location = New System.Drawing.Point(535, 194)
        Me.btnKorekce.Name = "btnKorekce"
        Me.btnKorekce.Size = New System.Drawing.Size(113, 29)
        Me.btnKorekce.TabIndex = 386
        Me.btnKorekce.Text = "Korekce množství"
        Me.btnKorekce.UseAppStyling = False
        Me.btnKorekce.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnKorekce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblPotvrzenoDatum
        '
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.FontData.SizeInPoints = 8.25!
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblPotvrzenoDatum.Appearance = Appearance6
        Me.lblPotvrzenoDatum.AutoTranslate = False
        Me.lblPotvrzenoDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPotvrzenoDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPotvrzenoDatum.ForeColor = System.Drawing.Color.Crimson
        Me.lblPotvrzenoDatum.Location = New System.Drawing.Point(430, 190)
        Me.lblPotvrzenoDatum.Name = "lblPotvrzenoDatum"
        Me.lblPotvrzenoDatum.Size = New System.Drawing.Size(84, 19)
        Me.lblPotvrzenoDatum.TabIndex = 385
        Me.lblPotvrzenoDatum.Text = "2003001001"
        '
        'lblMJ2
        '
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.FontData.SizeInPoints = 8.25!
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblMJ2.Appearance = Appearance7
        Me.lblMJ2.AutoTranslate = False
        Me.lblMJ2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMJ2.ForeColor = System.Drawing.Color.Crimson
        Me.lblMJ2.Location = New System.Drawing.Point(520, 169)
        Me.lblMJ2.Name = "lblMJ2"
        Me.lblMJ2.Size = New System.Drawing.Size(128, 19)
        Me.lblMJ2.TabIndex = 384
        Me.lblMJ2.Text = "2003001001"
        '
        'lblPotvrzenoMJ
        '
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.FontData.SizeInPoints = 8.25!
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblPotvrzenoMJ.Appearance = Appearance8
        Me.lblPotvrzenoMJ.AutoTranslate = False
        Me.lblPotvrzenoMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPotvrzenoMJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblPotvrzenoMJ.ForeColor = System.Drawing.Color.Crimson
        Me.lblPotvrzenoMJ.Location = New System.Drawing.Point(430, 169)
        Me.lblPotvrzenoMJ.Name = "lblPotvrzenoMJ"
        Me.lblPotvrzenoMJ.Size = New System.Drawing.Size(84, 19)
        Me.lblPotvrzenoMJ.TabIndex = 383
        Me.lblPotvrzenoMJ.Text = "2003001001"
        '
        'ILabel5
        '
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.ILabel5.Appearance = Appearance9
        Me.ILabel5.AutoTranslate = True
        Me.ILabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel5.Location = New System.Drawing.Point(300, 168)
        Me.ILabel5.Name = "ILabel5"
        Me.ILabel5.Size = New System.Drawing.Size(124, 19)
        Me.ILabel5.TabIndex = 382
        Me.ILabel5.Tag = ""
        Me.ILabel5.Text = "Potvrzená výroba:"
        '
        'btnObjednat
        '
        Appearance10.BackColor = System.Drawing.Color.LightGray
        Appearance10.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance10.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop25
        Appearance10.BorderColor = System.Drawing.Color.DarkGray
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.Image = My.Resources.Resources.play_16
        Appearance10.TextHAlignAsString = "Center"
        Appearance10.TextVAlignAsString = "Middle"
        Me.btnObjednat.Appearance = Appearance10
        Me.btnObjednat.AutoTranslate = True
        Me.btnObjednat.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnObjednat.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnObjednat.Checked = False
        Me.btnObjednat.Enabled = False
        Appearance11.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance11.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance11.ForeColor = System.Drawing.Color.White
        Me.btnObjednat.HotTrackAppearance = Appearance11
        Me.btnObjednat.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnObjednat.Location = New System.Drawing.Point(535, 124)
        Me.btnObjednat.Name = "btnObjednat"
        Me.btnObjednat.Size = New System.Drawing.Size(113, 29)
        Me.btnObjednat.TabIndex = 381
        Me.btnObjednat.Text = "Dokončit výrobu"
        Me.btnObjednat.UseAppStyling = False
        Me.btnObjednat.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnObjednat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 228)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(663, 2)
        Me.MenuSplitterH1.TabIndex = 341
        '
        'lblMena
        '
        Appearance12.FontData.BoldAsString = "False"
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.FontData.SizeInPoints = 8.25!
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance12
        Me.lblMena.AutoTranslate = False
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMena.ForeColor = System.Drawing.Color.Crimson
        Me.lblMena.Location = New System.Drawing.Point(250, 145)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(128, 19)
        Me.lblMena.TabIndex = 340
        Me.lblMena.Text = "2003001001"
        '
        'lblMJ
        '
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.FontData.SizeInPoints = 8.25!
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblMJ.Appearance = Appearance13
        Me.lblMJ.AutoTranslate = False
        Me.lblMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblMJ.ForeColor = System.Drawing.Color.Crimson
        Me.lblMJ.Location = New System.Drawing.Point(250, 124)
        Me.lblMJ.Name = "lblMJ"
        Me.lblMJ.Size = New System.Drawing.Size(128, 19)
        Me.lblMJ.TabIndex = 339
        Me.lblMJ.Text = "2003001001"
        '
        'lblVyrobniCena
        '
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.FontData.SizeInPoints = 8.25!
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblVyrobniCena.Appearance = Appearance14
        Me.lblVyrobniCena.AutoTranslate = False
        Me.lblVyrobniCena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVyrobniCena.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVyrobniCena.ForeColor = System.Drawing.Color.Crimson
        Me.lblVyrobniCena.Location = New System.Drawing.Point(160, 145)
        Me.lblVyrobniCena.Name = "lblVyrobniCena"
        Me.lblVyrobniCena.Size = New System.Drawing.Size(84, 19)
        Me.lblVyrobniCena.TabIndex = 338
        Me.lblVyrobniCena.Text = "2003001001"
        '
        'ILabel6
        '
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.ILabel6.Appearance = Appearance15
        Me.ILabel6.AutoTranslate = True
        Me.ILabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel6.Location = New System.Drawing.Point(31, 145)
        Me.ILabel6.Name = "ILabel6"
        Me.ILabel6.Size = New System.Drawing.Size(124, 19)
        Me.ILabel6.TabIndex = 337
        Me.ILabel6.Tag = ""
        Me.ILabel6.Text = "Výrobní cena:"
        '
        'lblVyrobeneMJ
        '
        Appearance16.FontData.Name = "Tahoma"
        Appearance16.FontData.SizeInPoints = 8.25!
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblVyrobeneMJ.Appearance = Appearance16
        Me.lblVyrobeneMJ.AutoTranslate = False
        Me.lblVyrobeneMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVyrobeneMJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblVyrobeneMJ.ForeColor = System.Drawing.Color.Crimson
        Me.lblVyrobeneMJ.Location = New System.Drawing.Point(160, 124)
        Me.lblVyrobeneMJ.Name = "lblVyrobeneMJ"
        Me.lblVyrobeneMJ.Size = New System.Drawing.Size(84, 19)
        Me.lblVyrobeneMJ.TabIndex = 336
        Me.lblVyrobeneMJ.Text = "2003001001"
        '
        'ILabel2559
        '
        Appearance17.FontData.Name = "Tahoma"
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.ILabel2559.Appearance = Appearance17
        Me.ILabel2559.AutoTranslate = True
        Me.ILabel2559.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2559.Location = New System.Drawing.Point(30, 123)
        Me.ILabel2559.Name = "ILabel2559"
        Me.ILabel2559.Size = New System.Drawing.Size(124, 19)
        Me.ILabel2559.TabIndex = 335
        Me.ILabel2559.Tag = ""
        Me.ILabel2559.Text = "Vyrobit:"
        '
        'lblSklad
        '
        Appearance18.FontData.Name = "Tahoma"
        Appearance18.FontData.SizeInPoints = 8.25!
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblSklad.Appearance = Appearance18
        Me.lblSklad.AutoTranslate = False
        Me.lblSklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSklad.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSklad.ForeColor = System.Drawing.Color.Crimson
        Me.lblSklad.Location = New System.Drawing.Point(484, 55)
        Me.lblSklad.Name = "lblSklad"
        Me.lblSklad.Size = New System.Drawing.Size(165, 19)
        Me.lblSklad.TabIndex = 334
        Me.lblSklad.Text = "2003001001"
        '
        'ILabel3
        '
        Appearance19.FontData.Name = "Tahoma"
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance19
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Location = New System.Drawing.Point(355, 55)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(124, 19)
        Me.ILabel3.TabIndex = 333
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Vyrobeno na sklad:"
        '
        'ILabel1
        '
        Appearance20.FontData.Name = "Tahoma"
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance20
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Location = New System.Drawing.Point(30, 80)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(124, 19)
        Me.ILabel1.TabIndex = 332
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Poznámka:"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(161, 80)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(487, 38)
        Me.TxtPoznamka.TabIndex = 1
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblStavPrevodu
        '
        Appearance21.FontData.Name = "Tahoma"
        Appearance21.FontData.SizeInPoints = 8.25!
        Appearance21.ForeColor = System.Drawing.Color.Black
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblStavPrevodu.Appearance = Appearance21
        Me.lblStavPrevodu.AutoTranslate = False
        Me.lblStavPrevodu.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStavPrevodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStavPrevodu.ForeColor = System.Drawing.Color.Crimson
        Me.lblStavPrevodu.Location = New System.Drawing.Point(160, 55)
        Me.lblStavPrevodu.Name = "lblStavPrevodu"
        Me.lblStavPrevodu.Size = New System.Drawing.Size(202, 19)
        Me.lblStavPrevodu.TabIndex = 331
        Me.lblStavPrevodu.Text = "2003001001"
        '
        'UltraLabel4
        '
        Appearance22.FontData.Name = "Tahoma"
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance22
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(30, 53)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(124, 19)
        Me.UltraLabel4.TabIndex = 330
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Stav převodu:"
        '
        'LblCislo
        '
        Appearance23.FontData.Name = "Tahoma"
        Appearance23.FontData.SizeInPoints = 8.25!
        Appearance23.ForeColor = System.Drawing.Color.Black
        Appearance23.TextHAlignAsString = "Left"
        Appearance23.TextVAlignAsString = "Middle"
        Me.LblCislo.Appearance = Appearance23
        Me.LblCislo.AutoTranslate = False
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(160, 15)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(100, 19)
        Me.LblCislo.TabIndex = 12
        Me.LblCislo.Text = "2003001001"
        '
        'LblUzivatel
        '
        Appearance24.FontData.Name = "Tahoma"
        Appearance24.FontData.SizeInPoints = 8.25!
        Appearance24.ForeColor = System.Drawing.Color.Black
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.LblUzivatel.Appearance = Appearance24
        Me.LblUzivatel.AutoTranslate = False
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblUzivatel.ForeColor = System.Drawing.Color.Crimson
        Me.LblUzivatel.Location = New System.Drawing.Point(160, 34)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(202, 19)
        Me.LblUzivatel.TabIndex = 325
        Me.LblUzivatel.Text = "2003001001"
        '
        'UltraLabel9
        '
        Appearance25.FontData.Name = "Tahoma"
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance25
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(397, 15)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(82, 19)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = "<LS:50#>"
        Me.UltraLabel9.Text = "Datum :"
        '
        'UltraLabel8
        '
        Appearance26.FontData.Name = "Tahoma"
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance26
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(31, 34)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(124, 19)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Zavedl:"
        '
        'LblDatum
        '
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.FontData.Name = "Tahoma"
        Appearance27.TextVAlignAsString = "Middle"
        Me.LblDatum.Appearance = Appearance27
        Me.LblDatum.AutoTranslate = False
        Me.LblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum.Location = New System.Drawing.Point(484, 15)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(164, 19)
        Me.LblDatum.TabIndex = 7
        Me.LblDatum.Text = "00.00.0000 12:00"
        '
        'Label21
        '
        Appearance28.FontData.Name = "Tahoma"
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.Label21.Appearance = Appearance28
        Me.Label21.AutoTranslate = True
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(31, 15)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(124, 19)
        Me.Label21.TabIndex = 13
        Me.Label21.Tag = ""
        Me.Label21.Text = "Interní číslo převodu:"
        '
        'FrmPrevod_Fill_Panel
        '
        Me.FrmPrevod_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.FrmPrevod_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmPrevod_Fill_Panel.Controls.Add(Me.Panel2)
        Me.FrmPrevod_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPrevod_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPrevod_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.FrmPrevod_Fill_Panel.Name = "FrmPrevod_Fill_Panel"
        Me.FrmPrevod_Fill_Panel.Size = New System.Drawing.Size(663, 508)
        Me.FrmPrevod_Fill_Panel.TabIndex = 428
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.tbPhones_Customer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 230)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(663, 278)
        Me.Panel1.TabIndex = 418
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance29.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.BorderColor = System.Drawing.Color.Transparent
        Appearance29.FontData.BoldAsString = "False"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance30.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance30.FontData.SizeInPoints = 10.0!
        Appearance30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.Appearance = Appearance30
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance31.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance31
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Appearance32.ForeColor = System.Drawing.Color.White
        Me.tbPhones_Customer.SelectedTabAppearance = Appearance32
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(653, 268)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010Button
        Appearance33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance33
        Me.tbPhones_Customer.TabIndex = 454
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        Me.tbPhones_Customer.TabPageMargins.Bottom = 0
        Me.tbPhones_Customer.TabPageMargins.Left = 0
        Me.tbPhones_Customer.TabPageMargins.Right = 0
        Me.tbPhones_Customer.TabPageMargins.Top = 5
        UltraTab1.Key = "HomePage"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Práce & materiál"
        UltraTab2.Key = "Orders"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Objednávky"
        UltraTab3.Key = "Manager"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Text = "Skladové dokumenty"
        UltraTab4.TabPage = Me.UltraTabSharedControlsPage4
        UltraTab4.Visible = False
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseMnemonics = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2010
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(651, 227)
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2015, 7, 20, 9, 50, 31, 938)
        Me.IFormMainBar1.DateTo = New Date(2015, 7, 20, 9, 50, 31, 938)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Contains
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = My.Resources.Resources.wired
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(663, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Day
        Me.IFormMainBar1.TabIndex = 431
        Me.IFormMainBar1.Text = "Výrobní příkaz"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'FDVyroba
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(663, 587)
        Me.Controls.Add(Me.FrmPrevod_Fill_Panel)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(677, 582)
        Me.Name = "FDVyroba"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Výrobní příkaz"
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.grdMaterial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.grdObjednavky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.grdSkladoveDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPrevod_Fill_Panel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents lblStavPrevodu As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents Label21 As Ixleza.Controls.ILabel
    Friend WithEvents FrmPrevod_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents grdMaterial As Core.IxleZaGrid
    Friend WithEvents lblSklad As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents grdSkladoveDoklady As Core.IxleZaGrid
    Friend WithEvents lblVyrobeneMJ As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2559 As Ixleza.Controls.ILabel
    Friend WithEvents lblVyrobniCena As Ixleza.Controls.ILabel
    Friend WithEvents ILabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents lblMJ As Ixleza.Controls.ILabel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grdObjednavky As Core.IxleZaGrid
    Friend WithEvents btnObjednat As Ixleza.Controls.NButton
    Friend WithEvents lblMJ2 As Ixleza.Controls.ILabel
    Friend WithEvents lblPotvrzenoMJ As Ixleza.Controls.ILabel
    Friend WithEvents ILabel5 As Ixleza.Controls.ILabel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents lblPotvrzenoDatum As Ixleza.Controls.ILabel
    Friend WithEvents btnKorekce As Ixleza.Controls.NButton
End Class
