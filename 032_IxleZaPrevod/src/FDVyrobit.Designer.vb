Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinTabControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDVyrobit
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
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraDataColumn1 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("ID")
        Dim UltraDataColumn5 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Kod_Zbozi")
        Dim UltraDataColumn6 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Nazev")
        Dim UltraDataColumn7 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Vyrobce")
        Dim UltraDataColumn8 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Skladem")
        Dim UltraDataColumn9 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("MJ_Min")
        Dim UltraDataColumn10 As Infragistics.Win.UltraWinDataSource.UltraDataColumn = New Infragistics.Win.UltraWinDataSource.UltraDataColumn("Rezervace")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool7 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool8 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDVyrobit))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DIC", 986597186)
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance("DR", 986597187)
        Dim UltraGridBand8 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn90 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ID")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kod_Zbozi")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn92 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nazev")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn93 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vyrobce")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn94 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Skladem")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn95 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MJ_Min")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn96 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rezervace")
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnObjednat = New Ixleza.Controls.NButton(Me.components)
        Me.lblMJ3 = New Ixleza.Controls.ILabel()
        Me.lblRezervace = New Ixleza.Controls.ILabel()
        Me.ILabel7 = New Ixleza.Controls.ILabel()
        Me.btnRezervace = New Ixleza.Controls.NButton(Me.components)
        Me.btnKarta = New Ixleza.Controls.NButton(Me.components)
        Me.btnSkladKarta = New Ixleza.Controls.NButton(Me.components)
        Me.lblResult = New Ixleza.Controls.ILabel()
        Me.MenuSplitterH3 = New Ixleza.Controls.MenuSplitterH()
        Me.lblMJ2 = New Ixleza.Controls.ILabel()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.lblMJ = New Ixleza.Controls.ILabel()
        Me.lblNazev = New Ixleza.Controls.ILabel()
        Me.lblVyrobek = New Ixleza.Controls.ILabel()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.lblSkladem = New Ixleza.Controls.ILabel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.nmCena = New Ixleza.Controls.INumericEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.btnVyrobit = New Ixleza.Controls.NButton(Me.components)
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.btnRefresh = New Ixleza.Controls.NButton(Me.components)
        Me.nmMnozstvi = New Ixleza.Controls.INumericEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel4_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraDataSource1 = New Infragistics.Win.UltraWinDataSource.UltraDataSource(Me.components)
        Me._Panel4_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IToolbar1 = New Ixleza.Controls.IToolbar()
        Me._Panel4_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel4_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel4_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.chkPodMinimem = New Ixleza.Controls.ISwitch()
        Me.txtHledaniDodavatele = New Ixleza.Controls.ITextEditor()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.ITabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me.grdVrobky = New Core.IxleZaGrid()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.nmCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel4_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel4_Fill_Panel.SuspendLayout()
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkPodMinimem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHledaniDodavatele, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControl1.SuspendLayout()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdVrobky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.ILabel4)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(714, 513)
        '
        'ILabel4
        '
        Appearance117.FontData.SizeInPoints = 11.0!
        Appearance117.TextHAlignAsString = "Center"
        Appearance117.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance117
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ILabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel4.Location = New System.Drawing.Point(0, 0)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel4.Size = New System.Drawing.Size(714, 513)
        Me.ILabel4.TabIndex = 364
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "V seznamu označte položku kterou chcete vyrobit."
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(714, 513)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.btnObjednat)
        Me.Panel3.Controls.Add(Me.lblMJ3)
        Me.Panel3.Controls.Add(Me.lblRezervace)
        Me.Panel3.Controls.Add(Me.ILabel7)
        Me.Panel3.Controls.Add(Me.btnRezervace)
        Me.Panel3.Controls.Add(Me.btnKarta)
        Me.Panel3.Controls.Add(Me.btnSkladKarta)
        Me.Panel3.Controls.Add(Me.lblResult)
        Me.Panel3.Controls.Add(Me.MenuSplitterH3)
        Me.Panel3.Controls.Add(Me.lblMJ2)
        Me.Panel3.Controls.Add(Me.lblMena)
        Me.Panel3.Controls.Add(Me.lblMJ)
        Me.Panel3.Controls.Add(Me.lblNazev)
        Me.Panel3.Controls.Add(Me.lblVyrobek)
        Me.Panel3.Controls.Add(Me.ILabel3)
        Me.Panel3.Controls.Add(Me.lblSkladem)
        Me.Panel3.Controls.Add(Me.ILabel2)
        Me.Panel3.Controls.Add(Me.nmCena)
        Me.Panel3.Controls.Add(Me.ILabel1)
        Me.Panel3.Controls.Add(Me.btnVyrobit)
        Me.Panel3.Controls.Add(Me.MenuSplitterH1)
        Me.Panel3.Controls.Add(Me.IxleZaGrid1)
        Me.Panel3.Controls.Add(Me.btnRefresh)
        Me.Panel3.Controls.Add(Me.nmMnozstvi)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(714, 513)
        Me.Panel3.TabIndex = 0
        '
        'btnObjednat
        '
        Appearance130.BackColor = System.Drawing.Color.LightGray
        Appearance130.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance130.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance130.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance130.BorderColor = System.Drawing.Color.DarkGray
        Appearance130.FontData.BoldAsString = "False"
        Appearance130.Image = My.Resources.Resources.play_16
        Appearance130.TextHAlignAsString = "Center"
        Appearance130.TextVAlignAsString = "Middle"
        Me.btnObjednat.Appearance = Appearance130
        Me.btnObjednat.AutoTranslate = True
        Me.btnObjednat.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnObjednat.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnObjednat.Checked = False
        Me.btnObjednat.Enabled = False
        Appearance131.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance131.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance131.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance131.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance131.ForeColor = System.Drawing.Color.White
        Me.btnObjednat.HotTrackAppearance = Appearance131
        Me.btnObjednat.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnObjednat.Location = New System.Drawing.Point(569, 222)
        Me.btnObjednat.Name = "btnObjednat"
        Me.btnObjednat.Size = New System.Drawing.Size(113, 29)
        Me.btnObjednat.TabIndex = 380
        Me.btnObjednat.Text = "Objednat výrobu"
        Me.btnObjednat.UseAppStyling = False
        Me.btnObjednat.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnObjednat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMJ3
        '
        Appearance133.FontData.SizeInPoints = 12.0!
        Appearance133.TextHAlignAsString = "Left"
        Appearance133.TextVAlignAsString = "Middle"
        Me.lblMJ3.Appearance = Appearance133
        Me.lblMJ3.AutoTranslate = True
        Me.lblMJ3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMJ3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMJ3.Location = New System.Drawing.Point(599, 108)
        Me.lblMJ3.Name = "lblMJ3"
        Me.lblMJ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMJ3.Size = New System.Drawing.Size(48, 29)
        Me.lblMJ3.TabIndex = 379
        Me.lblMJ3.Tag = ""
        Me.lblMJ3.Text = "---"
        '
        'lblRezervace
        '
        Appearance132.FontData.BoldAsString = "False"
        Appearance132.FontData.SizeInPoints = 14.0!
        Appearance132.TextHAlignAsString = "Right"
        Appearance132.TextVAlignAsString = "Middle"
        Me.lblRezervace.Appearance = Appearance132
        Me.lblRezervace.AutoTranslate = False
        Me.lblRezervace.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblRezervace.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRezervace.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRezervace.Location = New System.Drawing.Point(480, 108)
        Me.lblRezervace.Name = "lblRezervace"
        Me.lblRezervace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRezervace.Size = New System.Drawing.Size(113, 29)
        Me.lblRezervace.TabIndex = 378
        Me.lblRezervace.Tag = ""
        Me.lblRezervace.Text = "Množství:"
        '
        'ILabel7
        '
        Appearance123.TextHAlignAsString = "Right"
        Appearance123.TextVAlignAsString = "Middle"
        Me.ILabel7.Appearance = Appearance123
        Me.ILabel7.AutoTranslate = True
        Me.ILabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel7.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel7.Location = New System.Drawing.Point(304, 108)
        Me.ILabel7.Name = "ILabel7"
        Me.ILabel7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel7.Size = New System.Drawing.Size(170, 29)
        Me.ILabel7.TabIndex = 377
        Me.ILabel7.Tag = ""
        Me.ILabel7.Text = "Rezervace:"
        '
        'btnRezervace
        '
        Appearance134.BackColor = System.Drawing.Color.LightGray
        Appearance134.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance134.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance134.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance134.BorderColor = System.Drawing.Color.DarkGray
        Appearance134.FontData.BoldAsString = "False"
        Appearance134.Image = My.Resources.Resources.navigate_right_16
        Appearance134.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance134.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance134.TextHAlignAsString = "Center"
        Appearance134.TextVAlignAsString = "Middle"
        Me.btnRezervace.Appearance = Appearance134
        Me.btnRezervace.AutoTranslate = False
        Me.btnRezervace.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnRezervace.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnRezervace.Checked = False
        Appearance135.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance135.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance135.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance135.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance135.ForeColor = System.Drawing.Color.White
        Me.btnRezervace.HotTrackAppearance = Appearance135
        Me.btnRezervace.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnRezervace.Location = New System.Drawing.Point(653, 108)
        Me.btnRezervace.Name = "btnRezervace"
        Me.btnRezervace.Size = New System.Drawing.Size(28, 29)
        Me.btnRezervace.TabIndex = 376
        Me.btnRezervace.Text = " "
        Me.btnRezervace.UseAppStyling = False
        Me.btnRezervace.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRezervace.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnKarta
        '
        Appearance136.BackColor = System.Drawing.Color.LightGray
        Appearance136.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance136.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance136.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance136.BorderColor = System.Drawing.Color.DarkGray
        Appearance136.FontData.BoldAsString = "False"
        Appearance136.Image = My.Resources.Resources.Shortcut_16
        Appearance136.TextHAlignAsString = "Center"
        Appearance136.TextVAlignAsString = "Middle"
        Me.btnKarta.Appearance = Appearance136
        Me.btnKarta.AutoTranslate = True
        Me.btnKarta.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnKarta.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnKarta.Checked = False
        Appearance118.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance118.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance118.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance118.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance118.ForeColor = System.Drawing.Color.White
        Me.btnKarta.HotTrackAppearance = Appearance118
        Me.btnKarta.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnKarta.Location = New System.Drawing.Point(556, 11)
        Me.btnKarta.Name = "btnKarta"
        Me.btnKarta.Size = New System.Drawing.Size(125, 29)
        Me.btnKarta.TabIndex = 374
        Me.btnKarta.Text = "Karta výrobku"
        Me.btnKarta.UseAppStyling = False
        Me.btnKarta.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnKarta.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnSkladKarta
        '
        Appearance128.BackColor = System.Drawing.Color.LightGray
        Appearance128.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance128.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance128.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance128.BorderColor = System.Drawing.Color.DarkGray
        Appearance128.FontData.BoldAsString = "False"
        Appearance128.Image = My.Resources.Resources.navigate_right_16
        Appearance128.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance128.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance128.TextHAlignAsString = "Center"
        Appearance128.TextVAlignAsString = "Middle"
        Me.btnSkladKarta.Appearance = Appearance128
        Me.btnSkladKarta.AutoTranslate = False
        Me.btnSkladKarta.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnSkladKarta.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnSkladKarta.Checked = False
        Appearance124.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance124.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance124.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance124.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance124.ForeColor = System.Drawing.Color.White
        Me.btnSkladKarta.HotTrackAppearance = Appearance124
        Me.btnSkladKarta.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnSkladKarta.Location = New System.Drawing.Point(653, 78)
        Me.btnSkladKarta.Name = "btnSkladKarta"
        Me.btnSkladKarta.Size = New System.Drawing.Size(28, 29)
        Me.btnSkladKarta.TabIndex = 375
        Me.btnSkladKarta.Text = " "
        Me.btnSkladKarta.UseAppStyling = False
        Me.btnSkladKarta.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSkladKarta.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblResult
        '
        Appearance126.FontData.SizeInPoints = 12.0!
        Appearance126.TextHAlignAsString = "Left"
        Appearance126.TextVAlignAsString = "Middle"
        Me.lblResult.Appearance = Appearance126
        Me.lblResult.AutoTranslate = True
        Me.lblResult.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblResult.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblResult.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblResult.Location = New System.Drawing.Point(183, 222)
        Me.lblResult.Name = "lblResult"
        Me.lblResult.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblResult.Size = New System.Drawing.Size(498, 25)
        Me.lblResult.TabIndex = 373
        Me.lblResult.Tag = ""
        Me.lblResult.Text = "---"
        '
        'MenuSplitterH3
        '
        Me.MenuSplitterH3.Location = New System.Drawing.Point(30, 143)
        Me.MenuSplitterH3.Name = "MenuSplitterH3"
        Me.MenuSplitterH3.PaddingLeft = 0
        Me.MenuSplitterH3.PaddingRight = 0
        Me.MenuSplitterH3.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH3.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH3.Size = New System.Drawing.Size(651, 2)
        Me.MenuSplitterH3.TabIndex = 372
        '
        'lblMJ2
        '
        Appearance125.FontData.SizeInPoints = 12.0!
        Appearance125.TextHAlignAsString = "Left"
        Appearance125.TextVAlignAsString = "Middle"
        Me.lblMJ2.Appearance = Appearance125
        Me.lblMJ2.AutoTranslate = True
        Me.lblMJ2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMJ2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMJ2.Location = New System.Drawing.Point(599, 78)
        Me.lblMJ2.Name = "lblMJ2"
        Me.lblMJ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMJ2.Size = New System.Drawing.Size(48, 29)
        Me.lblMJ2.TabIndex = 370
        Me.lblMJ2.Tag = ""
        Me.lblMJ2.Text = "---"
        '
        'lblMena
        '
        Appearance127.FontData.SizeInPoints = 12.0!
        Appearance127.TextHAlignAsString = "Left"
        Appearance127.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance127
        Me.lblMena.AutoTranslate = True
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMena.Location = New System.Drawing.Point(351, 189)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMena.Size = New System.Drawing.Size(60, 29)
        Me.lblMena.TabIndex = 369
        Me.lblMena.Tag = ""
        Me.lblMena.Text = "---"
        '
        'lblMJ
        '
        Appearance129.FontData.SizeInPoints = 12.0!
        Appearance129.TextHAlignAsString = "Left"
        Appearance129.TextVAlignAsString = "Middle"
        Me.lblMJ.Appearance = Appearance129
        Me.lblMJ.AutoTranslate = True
        Me.lblMJ.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMJ.Location = New System.Drawing.Point(351, 157)
        Me.lblMJ.Name = "lblMJ"
        Me.lblMJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMJ.Size = New System.Drawing.Size(60, 29)
        Me.lblMJ.TabIndex = 368
        Me.lblMJ.Tag = ""
        Me.lblMJ.Text = "---"
        '
        'lblNazev
        '
        Appearance191.FontData.BoldAsString = "True"
        Appearance191.FontData.SizeInPoints = 11.0!
        Appearance191.TextHAlignAsString = "Left"
        Appearance191.TextVAlignAsString = "Middle"
        Me.lblNazev.Appearance = Appearance191
        Me.lblNazev.AutoTranslate = False
        Me.lblNazev.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblNazev.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNazev.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNazev.Location = New System.Drawing.Point(206, 43)
        Me.lblNazev.Name = "lblNazev"
        Me.lblNazev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNazev.Size = New System.Drawing.Size(475, 29)
        Me.lblNazev.TabIndex = 367
        Me.lblNazev.Tag = ""
        Me.lblNazev.Text = "Název položky"
        '
        'lblVyrobek
        '
        Appearance192.FontData.BoldAsString = "True"
        Appearance192.FontData.SizeInPoints = 11.0!
        Appearance192.TextHAlignAsString = "Left"
        Appearance192.TextVAlignAsString = "Middle"
        Me.lblVyrobek.Appearance = Appearance192
        Me.lblVyrobek.AutoTranslate = False
        Me.lblVyrobek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVyrobek.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVyrobek.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVyrobek.Location = New System.Drawing.Point(206, 11)
        Me.lblVyrobek.Name = "lblVyrobek"
        Me.lblVyrobek.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVyrobek.Size = New System.Drawing.Size(344, 29)
        Me.lblVyrobek.TabIndex = 366
        Me.lblVyrobek.Tag = ""
        Me.lblVyrobek.Text = "0000 - VYROBCE"
        '
        'ILabel3
        '
        Appearance193.TextHAlignAsString = "Right"
        Appearance193.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance193
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel3.Location = New System.Drawing.Point(30, 11)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel3.Size = New System.Drawing.Size(170, 29)
        Me.ILabel3.TabIndex = 365
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Vyrobit položku:"
        '
        'lblSkladem
        '
        Appearance176.FontData.BoldAsString = "False"
        Appearance176.FontData.SizeInPoints = 14.0!
        Appearance176.TextHAlignAsString = "Right"
        Appearance176.TextVAlignAsString = "Middle"
        Me.lblSkladem.Appearance = Appearance176
        Me.lblSkladem.AutoTranslate = False
        Me.lblSkladem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkladem.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSkladem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSkladem.Location = New System.Drawing.Point(480, 78)
        Me.lblSkladem.Name = "lblSkladem"
        Me.lblSkladem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSkladem.Size = New System.Drawing.Size(113, 29)
        Me.lblSkladem.TabIndex = 364
        Me.lblSkladem.Tag = ""
        Me.lblSkladem.Text = "Množství:"
        '
        'ILabel2
        '
        Appearance179.TextHAlignAsString = "Right"
        Appearance179.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance179
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(304, 78)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(170, 29)
        Me.ILabel2.TabIndex = 363
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Aktuálně skladem:"
        '
        'nmCena
        '
        Me.nmCena.AcceptNegative = False
        Me.nmCena.AlwaysInEditMode = True
        Appearance174.BackColor = System.Drawing.Color.White
        Appearance174.BorderColor = System.Drawing.Color.Silver
        Appearance174.FontData.BoldAsString = "True"
        Appearance174.FontData.SizeInPoints = 14.0!
        Me.nmCena.Appearance = Appearance174
        Me.nmCena.AutoRound = False
        Me.nmCena.AutoSize = False
        Me.nmCena.BackColor = System.Drawing.Color.White
        Me.nmCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.nmCena.FormatString = "#0.00"
        Me.nmCena.IsCurrencyEditor = False
        Me.nmCena.Location = New System.Drawing.Point(183, 189)
        Me.nmCena.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmCena.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmCena.MaskInput = "nnnnnnn.nn"
        Me.nmCena.MinValue = 0.0R
        Me.nmCena.Name = "nmCena"
        Me.nmCena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCena.Size = New System.Drawing.Size(162, 29)
        Me.nmCena.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmCena.TabIndex = 1
        Me.nmCena.Value = 1.0R
        '
        'ILabel1
        '
        Appearance175.TextHAlignAsString = "Right"
        Appearance175.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance175
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(30, 189)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(147, 29)
        Me.ILabel1.TabIndex = 362
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Výrobní cena (MJ):"
        '
        'btnVyrobit
        '
        Appearance108.BackColor = System.Drawing.Color.LightGray
        Appearance108.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance108.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance108.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance108.BorderColor = System.Drawing.Color.DarkGray
        Appearance108.FontData.BoldAsString = "False"
        Appearance108.Image = My.Resources.Resources.play_16
        Appearance108.TextHAlignAsString = "Center"
        Appearance108.TextVAlignAsString = "Middle"
        Me.btnVyrobit.Appearance = Appearance108
        Me.btnVyrobit.AutoTranslate = True
        Me.btnVyrobit.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnVyrobit.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnVyrobit.Checked = False
        Me.btnVyrobit.Enabled = False
        Appearance109.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance109.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance109.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance109.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance109.ForeColor = System.Drawing.Color.White
        Me.btnVyrobit.HotTrackAppearance = Appearance109
        Me.btnVyrobit.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnVyrobit.Location = New System.Drawing.Point(569, 189)
        Me.btnVyrobit.Name = "btnVyrobit"
        Me.btnVyrobit.Size = New System.Drawing.Size(113, 29)
        Me.btnVyrobit.TabIndex = 360
        Me.btnVyrobit.Text = "Vyrobit ihned"
        Me.btnVyrobit.UseAppStyling = False
        Me.btnVyrobit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnVyrobit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 259)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(714, 2)
        Me.MenuSplitterH1.TabIndex = 359
        '
        'btnRefresh
        '
        Appearance111.BackColor = System.Drawing.Color.LightGray
        Appearance111.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance111.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance111.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance111.BorderColor = System.Drawing.Color.DarkGray
        Appearance111.FontData.BoldAsString = "False"
        Appearance111.Image = My.Resources.Resources.check_active_16
        Appearance111.TextHAlignAsString = "Center"
        Appearance111.TextVAlignAsString = "Middle"
        Me.btnRefresh.Appearance = Appearance111
        Me.btnRefresh.AutoTranslate = True
        Me.btnRefresh.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnRefresh.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnRefresh.Checked = False
        Appearance112.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance112.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance112.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance112.ForeColor = System.Drawing.Color.White
        Me.btnRefresh.HotTrackAppearance = Appearance112
        Me.btnRefresh.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnRefresh.Location = New System.Drawing.Point(450, 189)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(113, 29)
        Me.btnRefresh.TabIndex = 7
        Me.btnRefresh.Text = "Ověřit"
        Me.btnRefresh.UseAppStyling = False
        Me.btnRefresh.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nmMnozstvi
        '
        Me.nmMnozstvi.AcceptNegative = False
        Me.nmMnozstvi.AlwaysInEditMode = True
        Appearance113.BackColor = System.Drawing.Color.White
        Appearance113.BorderColor = System.Drawing.Color.Silver
        Appearance113.FontData.BoldAsString = "True"
        Appearance113.FontData.SizeInPoints = 14.0!
        Me.nmMnozstvi.Appearance = Appearance113
        Me.nmMnozstvi.AutoRound = False
        Me.nmMnozstvi.AutoSize = False
        Me.nmMnozstvi.BackColor = System.Drawing.Color.White
        Me.nmMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmMnozstvi.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.nmMnozstvi.FormatString = "#0.00"
        Me.nmMnozstvi.IsCurrencyEditor = False
        Me.nmMnozstvi.Location = New System.Drawing.Point(183, 157)
        Me.nmMnozstvi.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMnozstvi.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMnozstvi.MaskInput = "nnnnn.nn"
        Me.nmMnozstvi.MinValue = 0.0R
        Me.nmMnozstvi.Name = "nmMnozstvi"
        Me.nmMnozstvi.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMnozstvi.Size = New System.Drawing.Size(162, 29)
        Me.nmMnozstvi.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmMnozstvi.SpinIncrement = 1.0R
        Me.nmMnozstvi.TabIndex = 0
        Me.nmMnozstvi.Value = 1.0R
        '
        'Label3
        '
        Appearance114.TextHAlignAsString = "Right"
        Appearance114.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance114
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(30, 157)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(147, 29)
        Me.Label3.TabIndex = 357
        Me.Label3.Tag = ""
        Me.Label3.Text = "Vyrobit množství:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(381, 513)
        Me.Panel2.TabIndex = 360
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel4_Fill_Panel)
        Me.Panel4.Controls.Add(Me._Panel4_Toolbars_Dock_Area_Left)
        Me.Panel4.Controls.Add(Me._Panel4_Toolbars_Dock_Area_Right)
        Me.Panel4.Controls.Add(Me._Panel4_Toolbars_Dock_Area_Bottom)
        Me.Panel4.Controls.Add(Me._Panel4_Toolbars_Dock_Area_Top)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 78)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(381, 435)
        Me.Panel4.TabIndex = 7
        '
        'Panel4_Fill_Panel
        '
        '
        'Panel4_Fill_Panel.ClientArea
        '
        Me.Panel4_Fill_Panel.ClientArea.Controls.Add(Me.grdVrobky)
        Me.Panel4_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel4_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel4_Fill_Panel.Name = "Panel4_Fill_Panel"
        Me.Panel4_Fill_Panel.Size = New System.Drawing.Size(381, 408)
        Me.Panel4_Fill_Panel.TabIndex = 0
        '
        'UltraDataSource1
        '
        UltraDataColumn1.DataType = GetType(Integer)
        UltraDataColumn8.DataType = GetType(Decimal)
        UltraDataColumn8.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        UltraDataColumn9.DataType = GetType(Decimal)
        UltraDataColumn9.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        UltraDataColumn10.DataType = GetType(Decimal)
        UltraDataColumn10.DefaultValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.UltraDataSource1.Band.Columns.AddRange(New Object() {UltraDataColumn1, UltraDataColumn5, UltraDataColumn6, UltraDataColumn7, UltraDataColumn8, UltraDataColumn9, UltraDataColumn10})
        '
        '_Panel4_Toolbars_Dock_Area_Left
        '
        Me._Panel4_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel4_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel4_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel4_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel4_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Panel4_Toolbars_Dock_Area_Left.Name = "_Panel4_Toolbars_Dock_Area_Left"
        Me._Panel4_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 408)
        Me._Panel4_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar1
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me.Panel4
        Me.IToolbar1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, LabelTool7, ButtonTool2})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.IToolbar1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.IToolbar1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance40.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance40
        ButtonTool3.SharedPropsInternal.Caption = "Export"
        ButtonTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        LabelTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool8.SharedPropsInternal.Spring = True
        Appearance41.Image = My.Resources.Resources.Refresh_16
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance41
        ButtonTool4.SharedPropsInternal.Caption = "Aktualizovat"
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, LabelTool8, ButtonTool4})
        '
        '_Panel4_Toolbars_Dock_Area_Right
        '
        Me._Panel4_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel4_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel4_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel4_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel4_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(381, 27)
        Me._Panel4_Toolbars_Dock_Area_Right.Name = "_Panel4_Toolbars_Dock_Area_Right"
        Me._Panel4_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 408)
        Me._Panel4_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar1
        '
        '_Panel4_Toolbars_Dock_Area_Bottom
        '
        Me._Panel4_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel4_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel4_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel4_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel4_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 435)
        Me._Panel4_Toolbars_Dock_Area_Bottom.Name = "_Panel4_Toolbars_Dock_Area_Bottom"
        Me._Panel4_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(381, 0)
        Me._Panel4_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.IToolbar1
        '
        '_Panel4_Toolbars_Dock_Area_Top
        '
        Me._Panel4_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel4_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel4_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel4_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel4_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel4_Toolbars_Dock_Area_Top.Name = "_Panel4_Toolbars_Dock_Area_Top"
        Me._Panel4_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(381, 27)
        Me._Panel4_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.chkPodMinimem)
        Me.Panel1.Controls.Add(Me.txtHledaniDodavatele)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(381, 78)
        Me.Panel1.TabIndex = 6
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DarkGray
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel5.Location = New System.Drawing.Point(0, 77)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(381, 1)
        Me.Panel5.TabIndex = 7
        '
        'chkPodMinimem
        '
        Me.chkPodMinimem.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Appearance43.BorderColor = System.Drawing.Color.Transparent
        Appearance43.Image = resources.GetObject("Appearance43.Image")
        Appearance43.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkPodMinimem.Appearance = Appearance43
        Me.chkPodMinimem.BackColor = System.Drawing.Color.Transparent
        Me.chkPodMinimem.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPodMinimem.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.BorderColor = System.Drawing.Color.Transparent
        Appearance44.Image = resources.GetObject("Appearance44.Image")
        Appearance44.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkPodMinimem.CheckedAppearance = Appearance44
        Me.chkPodMinimem.Location = New System.Drawing.Point(17, 42)
        Me.chkPodMinimem.Name = "chkPodMinimem"
        Me.chkPodMinimem.Size = New System.Drawing.Size(350, 27)
        Me.chkPodMinimem.Style = Infragistics.Win.EditCheckStyle.Button
        Me.chkPodMinimem.TabIndex = 6
        Me.chkPodMinimem.Text = "Zobrazit jen položky pod minimální zásobou"
        Me.chkPodMinimem.UseAppStyling = False
        Me.chkPodMinimem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtHledaniDodavatele
        '
        Me.txtHledaniDodavatele.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHledaniDodavatele.AutoSize = False
        Me.txtHledaniDodavatele.AutoTranslate = True
        Me.txtHledaniDodavatele.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.txtHledaniDodavatele.Location = New System.Drawing.Point(17, 11)
        Me.txtHledaniDodavatele.Name = "txtHledaniDodavatele"
        Me.txtHledaniDodavatele.NullText = "Hledání dodavatele..."
        Appearance45.ForeColor = System.Drawing.Color.Gray
        Me.txtHledaniDodavatele.NullTextAppearance = Appearance45
        Me.txtHledaniDodavatele.Size = New System.Drawing.Size(350, 25)
        Me.txtHledaniDodavatele.TabIndex = 5
        Me.txtHledaniDodavatele.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.Location = New System.Drawing.Point(381, 42)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 0
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 513)
        Me.UltraSplitter1.TabIndex = 362
        '
        'ITabControl1
        '
        Me.ITabControl1.AutoTranslate = True
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControl1.Location = New System.Drawing.Point(387, 42)
        Me.ITabControl1.Name = "ITabControl1"
        Me.ITabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITabControl1.Size = New System.Drawing.Size(714, 513)
        Me.ITabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OneNote
        Me.ITabControl1.TabIndex = 363
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "tab1"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "tab2"
        Me.ITabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(714, 513)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Výrobní příkaz - vytvoření"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.wired
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1101, 42)
        Me.ICaptionEditForm1.TabIndex = 334
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 1
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 261)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Warning
        Me.IxleZaGrid1.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Gray = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_White = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Yelow = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid1.RowIndicatorEnabled = False
        Me.IxleZaGrid1.RowIndicatorFieldData = ""
        Me.IxleZaGrid1.SetDataReadOnly = True
        Me.IxleZaGrid1.Size = New System.Drawing.Size(714, 252)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 358
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'grdVrobky
        '
        Me.grdVrobky.AddButtonText = "Nová položka"
        Me.grdVrobky.ApprovingAutoCheck = False
        Me.grdVrobky.ApprovingFieldDocument = ""
        Me.grdVrobky.ApprovingFieldIndicator = ""
        Me.grdVrobky.ApprovingVisibleFields = CType(resources.GetObject("grdVrobky.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grdVrobky.AutoTranslate = True
        Me.grdVrobky.CommandTimeout = 600000
        Me.grdVrobky.DataSource = Me.UltraDataSource1
        Me.grdVrobky.DefaultPageSize = 10000
        Appearance30.Image = resources.GetObject("Appearance30.Image")
        Appearance31.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.grdVrobky.DisplayLayout.Appearances.Add(Appearance30)
        Me.grdVrobky.DisplayLayout.Appearances.Add(Appearance31)
        UltraGridBand8.ColHeaderLines = 2
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance33.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance33.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn90.Header.Appearance = Appearance33
        UltraGridColumn90.Header.VisiblePosition = 0
        UltraGridColumn90.Hidden = True
        Appearance54.FontData.BoldAsString = "True"
        UltraGridColumn91.CellAppearance = Appearance54
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance34.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance34.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn91.Header.Appearance = Appearance34
        UltraGridColumn91.Header.VisiblePosition = 1
        UltraGridColumn91.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn91.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn91.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(100, 0)
        UltraGridColumn91.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(100, 0)
        UltraGridColumn91.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn91.RowLayoutColumnInfo.SpanY = 2
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance35.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance35.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn92.Header.Appearance = Appearance35
        UltraGridColumn92.Header.VisiblePosition = 2
        UltraGridColumn92.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn92.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn92.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(380, 0)
        UltraGridColumn92.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(380, 0)
        UltraGridColumn92.RowLayoutColumnInfo.SpanX = 10
        UltraGridColumn92.RowLayoutColumnInfo.SpanY = 2
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance36.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance36.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn93.Header.Appearance = Appearance36
        UltraGridColumn93.Header.VisiblePosition = 3
        UltraGridColumn93.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn93.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn93.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(100, 0)
        UltraGridColumn93.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(100, 0)
        UltraGridColumn93.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn93.RowLayoutColumnInfo.SpanY = 2
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance37.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn94.Header.Appearance = Appearance37
        UltraGridColumn94.Header.VisiblePosition = 4
        UltraGridColumn94.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn94.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn94.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(60, 0)
        UltraGridColumn94.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(60, 0)
        UltraGridColumn94.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn94.RowLayoutColumnInfo.SpanY = 2
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance38.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance38.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn95.Header.Appearance = Appearance38
        UltraGridColumn95.Header.VisiblePosition = 5
        UltraGridColumn95.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn95.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn95.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(60, 0)
        UltraGridColumn95.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(60, 0)
        UltraGridColumn95.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn95.RowLayoutColumnInfo.SpanY = 2
        Appearance39.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Appearance39.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Appearance39.BorderColor = System.Drawing.Color.FromArgb(CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer), CType(CType(195, Byte), Integer))
        UltraGridColumn96.Header.Appearance = Appearance39
        UltraGridColumn96.Header.VisiblePosition = 6
        UltraGridColumn96.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn96.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn96.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(60, 0)
        UltraGridColumn96.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(60, 0)
        UltraGridColumn96.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn96.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand8.Columns.AddRange(New Object() {UltraGridColumn90, UltraGridColumn91, UltraGridColumn92, UltraGridColumn93, UltraGridColumn94, UltraGridColumn95, UltraGridColumn96})
        UltraGridBand8.IndentationGroupByRow = 25
        UltraGridBand8.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.GroupLayout
        Me.grdVrobky.DisplayLayout.BandsSerializer.Add(UltraGridBand8)
        Me.grdVrobky.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdVrobky.DisplayLayout.MaxColScrollRegions = 1
        Me.grdVrobky.DisplayLayout.MaxRowScrollRegions = 1
        Me.grdVrobky.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdVrobky.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdVrobky.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.grdVrobky.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.AllowAll
        Me.grdVrobky.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.Horizontal
        Me.grdVrobky.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.grdVrobky.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.grdVrobky.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.grdVrobky.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdVrobky.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdVrobky.DisplayLayout.Override.CellPadding = 3
        Me.grdVrobky.DisplayLayout.Override.CellSpacing = 0
        Me.grdVrobky.DisplayLayout.Override.FilterComparisonStyle = Infragistics.Win.UltraWinGrid.FilterComparisonStyle.AllowMultipleOperators
        Me.grdVrobky.DisplayLayout.Override.FilterComparisonType = Infragistics.Win.UltraWinGrid.FilterComparisonType.CaseInsensitive
        Me.grdVrobky.DisplayLayout.Override.FilterEvaluationTrigger = Infragistics.Win.UltraWinGrid.FilterEvaluationTrigger.OnCellValueChange
        Me.grdVrobky.DisplayLayout.Override.FilterOperatorDefaultValue = Infragistics.Win.UltraWinGrid.FilterOperatorDefaultValue.Contains
        Me.grdVrobky.DisplayLayout.Override.FixedHeaderIndicator = Infragistics.Win.UltraWinGrid.FixedHeaderIndicator.Button
        Me.grdVrobky.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance79.ForeColor = System.Drawing.Color.White
        Appearance79.TextHAlignAsString = "Right"
        Me.grdVrobky.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance79
        Me.grdVrobky.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.grdVrobky.DisplayLayout.Override.NullText = ""
        Me.grdVrobky.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.AppearancesOnly
        Me.grdVrobky.DisplayLayout.Override.RowFilterMode = Infragistics.Win.UltraWinGrid.RowFilterMode.AllRowsInBand
        Me.grdVrobky.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdVrobky.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.grdVrobky.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.grdVrobky.DisplayLayout.Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdVrobky.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdVrobky.DisplayLayout.UseFixedHeaders = True
        Me.grdVrobky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grdVrobky.HoldSelection = True
        Me.grdVrobky.iAdapter1 = Nothing
        Me.grdVrobky.iAdapter2 = Nothing
        Me.grdVrobky.iChildColumn = ""
        Me.grdVrobky.iDataSet = Nothing
        Me.grdVrobky.iParentColumn = ""
        Me.grdVrobky.iQryLevel1 = ""
        Me.grdVrobky.iQryLevel2 = ""
        Me.grdVrobky.IsSuspended = False
        Me.grdVrobky.Location = New System.Drawing.Point(0, 0)
        Me.grdVrobky.Name = "grdVrobky"
        Me.grdVrobky.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 10000
        PagingInfo2.Rows = 0
        Me.grdVrobky.Pager = PagingInfo2
        Me.grdVrobky.PagerEnabled = False
        Me.grdVrobky.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Warning
        Me.grdVrobky.RowIndicatorCondition_Black = -1
        Me.grdVrobky.RowIndicatorCondition_Blue = -1
        Me.grdVrobky.RowIndicatorCondition_BlueDark = -1
        Me.grdVrobky.RowIndicatorCondition_BlueLight = -1
        Me.grdVrobky.RowIndicatorCondition_Gray = -1
        Me.grdVrobky.RowIndicatorCondition_GrayDark = -1
        Me.grdVrobky.RowIndicatorCondition_GrayLight = -1
        Me.grdVrobky.RowIndicatorCondition_Green = -1
        Me.grdVrobky.RowIndicatorCondition_GreenLight = -1
        Me.grdVrobky.RowIndicatorCondition_Red = -1
        Me.grdVrobky.RowIndicatorCondition_RedCrimson = -1
        Me.grdVrobky.RowIndicatorCondition_RedDark = -1
        Me.grdVrobky.RowIndicatorCondition_RedLight = -1
        Me.grdVrobky.RowIndicatorCondition_White = -1
        Me.grdVrobky.RowIndicatorCondition_Yelow = -1
        Me.grdVrobky.RowIndicatorCondition_YelowDark = -1
        Me.grdVrobky.RowIndicatorCondition_YelowLight = -1
        Me.grdVrobky.RowIndicatorEnabled = False
        Me.grdVrobky.RowIndicatorFieldData = ""
        Me.grdVrobky.SetDataReadOnly = True
        Me.grdVrobky.Size = New System.Drawing.Size(381, 408)
        Me.grdVrobky.StyleSetName = "gridstyle1"
        Me.grdVrobky.TabIndex = 0
        Me.grdVrobky.Text = "IxleZaGrid2"
        Me.grdVrobky.ViewAddButton = False
        '
        'FDVyrobit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1101, 555)
        Me.Controls.Add(Me.ITabControl1)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "FDVyrobit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Výrobní příkaz - vytvoření"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.nmCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel4_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraDataSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkPodMinimem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHledaniDodavatele, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControl1.ResumeLayout(False)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdVrobky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents nmMnozstvi As Ixleza.Controls.INumericEditor
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents btnRefresh As Ixleza.Controls.NButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnVyrobit As Ixleza.Controls.NButton
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents nmCena As Ixleza.Controls.INumericEditor
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Public WithEvents lblSkladem As Ixleza.Controls.ILabel
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents grdVrobky As Core.IxleZaGrid
    Public WithEvents lblNazev As Ixleza.Controls.ILabel
    Public WithEvents lblVyrobek As Ixleza.Controls.ILabel
    Public WithEvents ILabel3 As Ixleza.Controls.ILabel
    Public WithEvents lblMena As Ixleza.Controls.ILabel
    Public WithEvents lblMJ As Ixleza.Controls.ILabel
    Public WithEvents lblMJ2 As Ixleza.Controls.ILabel
    Friend WithEvents MenuSplitterH3 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents ITabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents lblResult As Ixleza.Controls.ILabel
    Friend WithEvents btnKarta As Ixleza.Controls.NButton
    Friend WithEvents btnSkladKarta As Ixleza.Controls.NButton
    Friend WithEvents btnRezervace As Ixleza.Controls.NButton
    Public WithEvents lblMJ3 As Ixleza.Controls.ILabel
    Public WithEvents lblRezervace As Ixleza.Controls.ILabel
    Public WithEvents ILabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraDataSource1 As Infragistics.Win.UltraWinDataSource.UltraDataSource
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents txtHledaniDodavatele As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel4_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel4_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel4_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel4_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel4_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkPodMinimem As Ixleza.Controls.ISwitch
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnObjednat As Ixleza.Controls.NButton
End Class
