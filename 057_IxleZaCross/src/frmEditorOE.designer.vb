Partial Class frmEditorOE
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditorOE))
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
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddOE")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenOE")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteOE")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddOE")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenOE")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteOE")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("back")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("fwd")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PagingInfo2 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("tools")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddOE")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenOE")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteOE")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddOE")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenOE")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteOE")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("back")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("fwd")
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btnClose = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UltraCheckEditor1 = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.chkEqual = New Ixleza.Controls.IStandardCheckBox()
        Me.chkCopyLeft = New Ixleza.Controls.IStandardCheckBox()
        Me.chkCopyRight = New Ixleza.Controls.IStandardCheckBox()
        Me.btnCopyVseRight = New Ixleza.Controls.IStandardButton()
        Me.btnCopyVseLeft = New Ixleza.Controls.IStandardButton()
        Me.btnReset = New Ixleza.Controls.IStandardButton()
        Me.btnCopyRight = New Ixleza.Controls.IStandardButton()
        Me.btnCompare = New Ixleza.Controls.IStandardButton()
        Me.btnCopyLeft = New Ixleza.Controls.IStandardButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.GrdLeft = New Core.IxleZaGrid()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.btnEditSkupinaLeft = New Ixleza.Controls.IStandardButton()
        Me.lblSortimentL = New Ixleza.Controls.ILabel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.lbVyrobceL = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.lblNazevL = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.lbCisloSkupinyL = New Ixleza.Controls.ILabel()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me._Panel9_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Panel9_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel9_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel9_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.txtLevyBox = New Ixleza.Controls.ITextEditor()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.cboLevyJakHledat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboLevyKdeHledat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.GrdRight = New Core.IxleZaGrid()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.btnEditSkupinaRight = New Ixleza.Controls.IStandardButton()
        Me.lblSortimentP = New Ixleza.Controls.ILabel()
        Me.UltraLabel11 = New Ixleza.Controls.ILabel()
        Me.lbVyrobceP = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.lblNazevP = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.lbCisloSkupinyP = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.AxGridInfo2 = New Core.AXGridInfo()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel11_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._Panel11_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager2 = New Ixleza.Controls.IToolbar()
        Me._Panel11_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel11_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel11_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.txtPravyBox = New Ixleza.Controls.ITextEditor()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.cboPravyJakHledat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboPravyKdeHledat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Panel6.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel19.SuspendLayout()
        Me.Panel20.SuspendLayout()
        CType(Me.chkEqual, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCopyLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCopyRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel18.SuspendLayout()
        CType(Me.GrdLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel17.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel13.SuspendLayout()
        CType(Me.txtLevyBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.cboLevyJakHledat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboLevyKdeHledat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel16.SuspendLayout()
        CType(Me.GrdRight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel15.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel11_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel14.SuspendLayout()
        CType(Me.txtPravyBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.cboPravyJakHledat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPravyKdeHledat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(1202, 10)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ShowOutline = False
        Me.btnClose.Size = New System.Drawing.Size(72, 25)
        Me.btnClose.TabIndex = 273
        Me.btnClose.Text = "Zavřít"
        '
        'UltraLabel7
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance1
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1284, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.btnClose)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 736)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1284, 49)
        Me.Panel6.TabIndex = 431
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TableLayoutPanel1.ColumnCount = 3
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel2, 2, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 48)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 688.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1284, 688)
        Me.TableLayoutPanel1.TabIndex = 432
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.LightGray
        Me.Panel5.Controls.Add(Me.UltraLabel2)
        Me.Panel5.Controls.Add(Me.UltraCheckEditor1)
        Me.Panel5.Controls.Add(Me.UltraButton1)
        Me.Panel5.Controls.Add(Me.Panel19)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(595, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(94, 682)
        Me.Panel5.TabIndex = 2
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(40, 91)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(15, 20)
        Me.UltraCheckEditor1.TabIndex = 281
        '
        'UltraButton1
        '
        Me.UltraButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Top"
        Me.UltraButton1.Appearance = Appearance3
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.UltraButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.UltraButton1.ImageSize = New System.Drawing.Size(30, 30)
        Me.UltraButton1.Location = New System.Drawing.Point(3, 4)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.ShowOutline = False
        Me.UltraButton1.Size = New System.Drawing.Size(88, 52)
        Me.UltraButton1.TabIndex = 280
        Me.UltraButton1.Text = "Pomoc"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.Panel20)
        Me.Panel19.Controls.Add(Me.btnCopyVseRight)
        Me.Panel19.Controls.Add(Me.btnCopyVseLeft)
        Me.Panel19.Controls.Add(Me.btnReset)
        Me.Panel19.Controls.Add(Me.btnCopyRight)
        Me.Panel19.Controls.Add(Me.btnCompare)
        Me.Panel19.Controls.Add(Me.btnCopyLeft)
        Me.Panel19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel19.Location = New System.Drawing.Point(0, 155)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(94, 527)
        Me.Panel19.TabIndex = 277
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.chkEqual)
        Me.Panel20.Controls.Add(Me.chkCopyLeft)
        Me.Panel20.Controls.Add(Me.chkCopyRight)
        Me.Panel20.Location = New System.Drawing.Point(23, 92)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(50, 146)
        Me.Panel20.TabIndex = 285
        '
        'chkEqual
        '
        Appearance4.Image = My.Resources.Resources.OKBlue_16
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkEqual.Appearance = Appearance4
        Me.chkEqual.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance5.BackColor = System.Drawing.Color.Red
        Me.chkEqual.CheckedAppearance = Appearance5
        Me.chkEqual.Location = New System.Drawing.Point(3, 95)
        Me.chkEqual.Name = "chkEqual"
        Me.chkEqual.Size = New System.Drawing.Size(45, 45)
        Me.chkEqual.Style = Infragistics.Win.EditCheckStyle.Button
        Me.chkEqual.TabIndex = 281
        Me.chkEqual.TabStop = False
        '
        'chkCopyLeft
        '
        Appearance6.Image = My.Resources.Resources.ArrowLeft
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkCopyLeft.Appearance = Appearance6
        Me.chkCopyLeft.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance7.BackColor = System.Drawing.Color.Red
        Me.chkCopyLeft.CheckedAppearance = Appearance7
        Me.chkCopyLeft.Location = New System.Drawing.Point(3, 50)
        Me.chkCopyLeft.Name = "chkCopyLeft"
        Me.chkCopyLeft.Size = New System.Drawing.Size(45, 45)
        Me.chkCopyLeft.Style = Infragistics.Win.EditCheckStyle.Button
        Me.chkCopyLeft.TabIndex = 279
        Me.chkCopyLeft.TabStop = False
        '
        'chkCopyRight
        '
        Appearance8.ForeColor = System.Drawing.Color.Transparent
        Appearance8.Image = My.Resources.Resources.arrowRight1
        Appearance8.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.chkCopyRight.Appearance = Appearance8
        Me.chkCopyRight.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Appearance9.BackColor = System.Drawing.Color.Red
        Me.chkCopyRight.CheckedAppearance = Appearance9
        Me.chkCopyRight.Location = New System.Drawing.Point(3, 5)
        Me.chkCopyRight.Name = "chkCopyRight"
        Me.chkCopyRight.Size = New System.Drawing.Size(45, 45)
        Me.chkCopyRight.Style = Infragistics.Win.EditCheckStyle.Button
        Me.chkCopyRight.TabIndex = 278
        Me.chkCopyRight.TabStop = False
        '
        'btnCopyVseRight
        '
        Me.btnCopyVseRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.FontData.SizeInPoints = 7.0!
        Appearance10.Image = My.Resources.Resources.arrowRight
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.btnCopyVseRight.Appearance = Appearance10
        Me.btnCopyVseRight.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnCopyVseRight.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCopyVseRight.Location = New System.Drawing.Point(3, 381)
        Me.btnCopyVseRight.Name = "btnCopyVseRight"
        Me.btnCopyVseRight.ShowOutline = False
        Me.btnCopyVseRight.Size = New System.Drawing.Size(88, 38)
        Me.btnCopyVseRight.TabIndex = 284
        Me.btnCopyVseRight.Text = "Kopírovat vše"
        '
        'btnCopyVseLeft
        '
        Me.btnCopyVseLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.FontData.SizeInPoints = 7.0!
        Appearance11.Image = My.Resources.Resources.ArrowLeft
        Appearance11.TextHAlignAsString = "Center"
        Me.btnCopyVseLeft.Appearance = Appearance11
        Me.btnCopyVseLeft.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnCopyVseLeft.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCopyVseLeft.Location = New System.Drawing.Point(3, 340)
        Me.btnCopyVseLeft.Name = "btnCopyVseLeft"
        Me.btnCopyVseLeft.ShowOutline = False
        Me.btnCopyVseLeft.Size = New System.Drawing.Size(88, 38)
        Me.btnCopyVseLeft.TabIndex = 283
        Me.btnCopyVseLeft.Text = "Kopírovat vše"
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Appearance12.TextHAlignAsString = "Center"
        Appearance12.TextVAlignAsString = "Top"
        Me.btnReset.Appearance = Appearance12
        Me.btnReset.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnReset.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnReset.ImageSize = New System.Drawing.Size(25, 25)
        Me.btnReset.Location = New System.Drawing.Point(3, 463)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.ShowOutline = False
        Me.btnReset.Size = New System.Drawing.Size(88, 50)
        Me.btnReset.TabIndex = 282
        Me.btnReset.Text = "Aktualizovat"
        '
        'btnCopyRight
        '
        Me.btnCopyRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.Image = My.Resources.Resources.arrowRight
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.btnCopyRight.Appearance = Appearance13
        Me.btnCopyRight.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnCopyRight.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCopyRight.Location = New System.Drawing.Point(3, 422)
        Me.btnCopyRight.Name = "btnCopyRight"
        Me.btnCopyRight.ShowOutline = False
        Me.btnCopyRight.Size = New System.Drawing.Size(88, 38)
        Me.btnCopyRight.TabIndex = 278
        Me.btnCopyRight.Text = "Kopírovat výběr"
        '
        'btnCompare
        '
        Me.btnCompare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Appearance14.TextHAlignAsString = "Center"
        Appearance14.TextVAlignAsString = "Top"
        Me.btnCompare.Appearance = Appearance14
        Me.btnCompare.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnCompare.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCompare.ImageSize = New System.Drawing.Size(30, 30)
        Me.btnCompare.Location = New System.Drawing.Point(3, 244)
        Me.btnCompare.Name = "btnCompare"
        Me.btnCompare.ShowOutline = False
        Me.btnCompare.Size = New System.Drawing.Size(88, 52)
        Me.btnCompare.TabIndex = 279
        Me.btnCompare.Text = "Porovnat"
        '
        'btnCopyLeft
        '
        Me.btnCopyLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.Image = My.Resources.Resources.ArrowLeft
        Me.btnCopyLeft.Appearance = Appearance15
        Me.btnCopyLeft.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnCopyLeft.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCopyLeft.Location = New System.Drawing.Point(3, 299)
        Me.btnCopyLeft.Name = "btnCopyLeft"
        Me.btnCopyLeft.ShowOutline = False
        Me.btnCopyLeft.Size = New System.Drawing.Size(88, 38)
        Me.btnCopyLeft.TabIndex = 277
        Me.btnCopyLeft.Text = "Kopírovat výběr"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel8)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(586, 682)
        Me.Panel1.TabIndex = 3
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Panel18)
        Me.Panel8.Controls.Add(Me.Panel17)
        Me.Panel8.Controls.Add(Me.AxGridInfo1)
        Me.Panel8.Controls.Add(Me.Panel9)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(0, 42)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(586, 640)
        Me.Panel8.TabIndex = 1
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.GrdLeft)
        Me.Panel18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel18.Location = New System.Drawing.Point(0, 26)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(586, 564)
        Me.Panel18.TabIndex = 13
        '
        'GrdLeft
        '
        Me.GrdLeft.AddButtonText = "Nová položka"
        Me.GrdLeft.ApprovingAutoCheck = False
        Me.GrdLeft.ApprovingFieldDocument = ""
        Me.GrdLeft.ApprovingFieldIndicator = ""
        Me.GrdLeft.ApprovingVisibleFields = CType(resources.GetObject("GrdLeft.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdLeft.CommandTimeout = 600000
        Me.GrdLeft.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdLeft.HoldSelection = True
        Me.GrdLeft.iAdapter1 = Nothing
        Me.GrdLeft.iAdapter2 = Nothing
        Me.GrdLeft.iChildColumn = ""
        Me.GrdLeft.iDataSet = Nothing
        Me.GrdLeft.iParentColumn = ""
        Me.GrdLeft.iQryLevel1 = ""
        Me.GrdLeft.iQryLevel2 = ""
        Me.GrdLeft.IsSuspended = False
        Me.GrdLeft.Location = New System.Drawing.Point(0, 0)
        Me.GrdLeft.Name = "GrdLeft"
        Me.GrdLeft.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.GrdLeft.Pager = PagingInfo1
        Me.GrdLeft.PagerEnabled = False
        Me.GrdLeft.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Animated
        Me.GrdLeft.RowIndicatorCondition_Black = -1
        Me.GrdLeft.RowIndicatorCondition_Blue = -1
        Me.GrdLeft.RowIndicatorCondition_BlueDark = -1
        Me.GrdLeft.RowIndicatorCondition_BlueLight = -1
        Me.GrdLeft.RowIndicatorCondition_Gray = -1
        Me.GrdLeft.RowIndicatorCondition_GrayDark = -1
        Me.GrdLeft.RowIndicatorCondition_GrayLight = -1
        Me.GrdLeft.RowIndicatorCondition_Green = -1
        Me.GrdLeft.RowIndicatorCondition_GreenLight = -1
        Me.GrdLeft.RowIndicatorCondition_Red = -1
        Me.GrdLeft.RowIndicatorCondition_RedCrimson = -1
        Me.GrdLeft.RowIndicatorCondition_RedDark = -1
        Me.GrdLeft.RowIndicatorCondition_RedLight = -1
        Me.GrdLeft.RowIndicatorCondition_White = -1
        Me.GrdLeft.RowIndicatorCondition_Yelow = -1
        Me.GrdLeft.RowIndicatorCondition_YelowDark = -1
        Me.GrdLeft.RowIndicatorCondition_YelowLight = -1
        Me.GrdLeft.RowIndicatorEnabled = False
        Me.GrdLeft.RowIndicatorFieldData = ""
        Me.GrdLeft.SetDataReadOnly = False
        Me.GrdLeft.Size = New System.Drawing.Size(586, 564)
        Me.GrdLeft.StyleSetName = "gridstyle1"
        Me.GrdLeft.TabIndex = 11
        Me.GrdLeft.Text = "IxleZaGrid1"
        Me.GrdLeft.ViewAddButton = False
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.btnEditSkupinaLeft)
        Me.Panel17.Controls.Add(Me.lblSortimentL)
        Me.Panel17.Controls.Add(Me.UltraLabel6)
        Me.Panel17.Controls.Add(Me.lbVyrobceL)
        Me.Panel17.Controls.Add(Me.UltraLabel5)
        Me.Panel17.Controls.Add(Me.lblNazevL)
        Me.Panel17.Controls.Add(Me.UltraLabel8)
        Me.Panel17.Controls.Add(Me.lbCisloSkupinyL)
        Me.Panel17.Controls.Add(Me.UltraLabel10)
        Me.Panel17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel17.Location = New System.Drawing.Point(0, 0)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(586, 26)
        Me.Panel17.TabIndex = 12
        '
        'btnEditSkupinaLeft
        '
        Me.btnEditSkupinaLeft.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Me.btnEditSkupinaLeft.Appearance = Appearance16
        Me.btnEditSkupinaLeft.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnEditSkupinaLeft.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEditSkupinaLeft.Location = New System.Drawing.Point(557, 0)
        Me.btnEditSkupinaLeft.Name = "btnEditSkupinaLeft"
        Me.btnEditSkupinaLeft.ShowOutline = False
        Me.btnEditSkupinaLeft.Size = New System.Drawing.Size(26, 26)
        Me.btnEditSkupinaLeft.TabIndex = 285
        '
        'lblSortimentL
        '
        Appearance17.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblSortimentL.Appearance = Appearance17
        Me.lblSortimentL.Location = New System.Drawing.Point(591, 0)
        Me.lblSortimentL.Name = "lblSortimentL"
        Me.lblSortimentL.Size = New System.Drawing.Size(176, 26)
        Me.lblSortimentL.TabIndex = 30
        '
        'UltraLabel6
        '
        Appearance18.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance18.FontData.BoldAsString = "False"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance18
        Me.UltraLabel6.Location = New System.Drawing.Point(532, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(70, 26)
        Me.UltraLabel6.TabIndex = 29
        Me.UltraLabel6.Text = "Sortiment :"
        '
        'lbVyrobceL
        '
        Appearance19.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.TextVAlignAsString = "Middle"
        Me.lbVyrobceL.Appearance = Appearance19
        Me.lbVyrobceL.Location = New System.Drawing.Point(194, 0)
        Me.lbVyrobceL.Name = "lbVyrobceL"
        Me.lbVyrobceL.Size = New System.Drawing.Size(119, 26)
        Me.lbVyrobceL.TabIndex = 28
        '
        'UltraLabel5
        '
        Appearance20.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance20.FontData.BoldAsString = "False"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance20
        Me.UltraLabel5.Location = New System.Drawing.Point(143, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(85, 26)
        Me.UltraLabel5.TabIndex = 27
        Me.UltraLabel5.Text = "Výrobce :"
        '
        'lblNazevL
        '
        Appearance21.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblNazevL.Appearance = Appearance21
        Me.lblNazevL.Location = New System.Drawing.Point(354, 0)
        Me.lblNazevL.Name = "lblNazevL"
        Me.lblNazevL.Size = New System.Drawing.Size(176, 26)
        Me.lblNazevL.TabIndex = 26
        '
        'UltraLabel8
        '
        Appearance22.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance22.FontData.BoldAsString = "False"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance22
        Me.UltraLabel8.Location = New System.Drawing.Point(312, 0)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(70, 26)
        Me.UltraLabel8.TabIndex = 25
        Me.UltraLabel8.Text = "Název :"
        '
        'lbCisloSkupinyL
        '
        Appearance23.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.TextVAlignAsString = "Middle"
        Me.lbCisloSkupinyL.Appearance = Appearance23
        Me.lbCisloSkupinyL.Location = New System.Drawing.Point(51, 0)
        Me.lbCisloSkupinyL.Name = "lbCisloSkupinyL"
        Me.lbCisloSkupinyL.Size = New System.Drawing.Size(98, 26)
        Me.lbCisloSkupinyL.TabIndex = 24
        '
        'UltraLabel10
        '
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance24.FontData.BoldAsString = "False"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance24
        Me.UltraLabel10.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(85, 26)
        Me.UltraLabel10.TabIndex = 23
        Me.UltraLabel10.Text = "Skupina :"
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.GrdLeft
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 590)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo1.Size = New System.Drawing.Size(586, 18)
        Me.AxGridInfo1.TabIndex = 11
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me._Panel9_Toolbars_Dock_Area_Left)
        Me.Panel9.Controls.Add(Me._Panel9_Toolbars_Dock_Area_Right)
        Me.Panel9.Controls.Add(Me._Panel9_Toolbars_Dock_Area_Bottom)
        Me.Panel9.Controls.Add(Me._Panel9_Toolbars_Dock_Area_Top)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel9.Location = New System.Drawing.Point(0, 608)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(586, 32)
        Me.Panel9.TabIndex = 0
        '
        '_Panel9_Toolbars_Dock_Area_Left
        '
        Me._Panel9_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel9_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel9_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel9_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel9_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 30)
        Me._Panel9_Toolbars_Dock_Area_Left.Name = "_Panel9_Toolbars_Dock_Area_Left"
        Me._Panel9_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 2)
        Me._Panel9_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraToolbarsManager1.Appearance = Appearance25
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel9
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance26
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.VisualStudio2005
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        UltraToolbar1.Text = "tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Hidden]
        Appearance27.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.ToolAppearance = Appearance27
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance28.Image = My.Resources.Resources._New
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        ButtonTool5.SharedPropsInternal.Caption = "Přidat vazbu OE"
        Appearance29.Image = My.Resources.Resources.Edit
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        ButtonTool6.SharedPropsInternal.Caption = "Editovat OE číslo"
        Appearance30.Image = My.Resources.Resources.Refresh_16
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool7.SharedPropsInternal.Caption = "Aktualizovat"
        Appearance31.Image = My.Resources.Resources.Delete
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance31
        Appearance32.Image = My.Resources.Resources.Delete
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        ButtonTool8.SharedPropsInternal.Caption = "Odstranit vazbu OE"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        '
        '_Panel9_Toolbars_Dock_Area_Right
        '
        Me._Panel9_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel9_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel9_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel9_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel9_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(586, 30)
        Me._Panel9_Toolbars_Dock_Area_Right.Name = "_Panel9_Toolbars_Dock_Area_Right"
        Me._Panel9_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 2)
        Me._Panel9_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel9_Toolbars_Dock_Area_Bottom
        '
        Me._Panel9_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel9_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel9_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel9_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel9_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 32)
        Me._Panel9_Toolbars_Dock_Area_Bottom.Name = "_Panel9_Toolbars_Dock_Area_Bottom"
        Me._Panel9_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(586, 0)
        Me._Panel9_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel9_Toolbars_Dock_Area_Top
        '
        Me._Panel9_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel9_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel9_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel9_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel9_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel9_Toolbars_Dock_Area_Top.Name = "_Panel9_Toolbars_Dock_Area_Top"
        Me._Panel9_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(586, 30)
        Me._Panel9_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Panel13)
        Me.Panel3.Controls.Add(Me.Panel7)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(586, 42)
        Me.Panel3.TabIndex = 0
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.txtLevyBox)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.Location = New System.Drawing.Point(140, 0)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(446, 42)
        Me.Panel13.TabIndex = 9
        '
        'txtLevyBox
        '
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.FontData.SizeInPoints = 16.0!
        Appearance33.Image = My.Resources.Resources.Search
        Me.txtLevyBox.Appearance = Appearance33
        Me.txtLevyBox.AutoSize = False
        Appearance34.BorderColor = System.Drawing.Color.Silver
        Appearance34.BorderColor2 = System.Drawing.Color.Transparent
        Appearance34.Image = My.Resources.Resources.GoLeft_16
        EditorButton1.Appearance = Appearance34
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton1.Key = "back"
        EditorButton1.Width = 20
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.BorderColor2 = System.Drawing.Color.Transparent
        Appearance35.Image = My.Resources.Resources.GoRight_16
        EditorButton2.Appearance = Appearance35
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton2.Key = "fwd"
        EditorButton2.Width = 20
        Me.txtLevyBox.ButtonsLeft.Add(EditorButton1)
        Me.txtLevyBox.ButtonsLeft.Add(EditorButton2)
        Appearance36.BorderColor = System.Drawing.Color.Gainsboro
        Appearance36.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance36.FontData.BoldAsString = "True"
        Appearance36.FontData.SizeInPoints = 10.0!
        Appearance36.TextHAlignAsString = "Center"
        EditorButton3.Appearance = Appearance36
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton3.Key = "Find"
        EditorButton3.Text = "hledat"
        EditorButton3.Width = 100
        Me.txtLevyBox.ButtonsRight.Add(EditorButton3)
        Me.txtLevyBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtLevyBox.Location = New System.Drawing.Point(0, 0)
        Me.txtLevyBox.Name = "txtLevyBox"
        Me.txtLevyBox.Size = New System.Drawing.Size(446, 42)
        Me.txtLevyBox.TabIndex = 10
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.cboLevyJakHledat)
        Me.Panel7.Controls.Add(Me.cboLevyKdeHledat)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.Panel7.Size = New System.Drawing.Size(140, 42)
        Me.Panel7.TabIndex = 8
        '
        'cboLevyJakHledat
        '
        Me.cboLevyJakHledat.AutoSize = False
        Me.cboLevyJakHledat.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cboLevyJakHledat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboLevyJakHledat.Location = New System.Drawing.Point(0, 22)
        Me.cboLevyJakHledat.Name = "cboLevyJakHledat"
        Me.cboLevyJakHledat.Size = New System.Drawing.Size(130, 20)
        Me.cboLevyJakHledat.TabIndex = 2
        '
        'cboLevyKdeHledat
        '
        Me.cboLevyKdeHledat.AutoSize = False
        Me.cboLevyKdeHledat.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboLevyKdeHledat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboLevyKdeHledat.Location = New System.Drawing.Point(0, 0)
        Me.cboLevyKdeHledat.Name = "cboLevyKdeHledat"
        Me.cboLevyKdeHledat.Size = New System.Drawing.Size(130, 20)
        Me.cboLevyKdeHledat.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel12)
        Me.Panel2.Controls.Add(Me.Panel11)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(695, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(586, 682)
        Me.Panel2.TabIndex = 4
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.Panel16)
        Me.Panel12.Controls.Add(Me.Panel15)
        Me.Panel12.Controls.Add(Me.AxGridInfo2)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.Location = New System.Drawing.Point(0, 42)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(586, 608)
        Me.Panel12.TabIndex = 3
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.GrdRight)
        Me.Panel16.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel16.Location = New System.Drawing.Point(0, 26)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(586, 564)
        Me.Panel16.TabIndex = 16
        '
        'GrdRight
        '
        Me.GrdRight.AddButtonText = "Nová položka"
        Me.GrdRight.ApprovingAutoCheck = False
        Me.GrdRight.ApprovingFieldDocument = ""
        Me.GrdRight.ApprovingFieldIndicator = ""
        Me.GrdRight.ApprovingVisibleFields = CType(resources.GetObject("GrdRight.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdRight.CommandTimeout = 600000
        Me.GrdRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdRight.HoldSelection = True
        Me.GrdRight.iAdapter1 = Nothing
        Me.GrdRight.iAdapter2 = Nothing
        Me.GrdRight.iChildColumn = ""
        Me.GrdRight.iDataSet = Nothing
        Me.GrdRight.iParentColumn = ""
        Me.GrdRight.iQryLevel1 = ""
        Me.GrdRight.iQryLevel2 = ""
        Me.GrdRight.IsSuspended = False
        Me.GrdRight.Location = New System.Drawing.Point(0, 0)
        Me.GrdRight.Name = "GrdRight"
        Me.GrdRight.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 30000
        PagingInfo2.Rows = 0
        Me.GrdRight.Pager = PagingInfo2
        Me.GrdRight.PagerEnabled = False
        Me.GrdRight.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Animated
        Me.GrdRight.RowIndicatorCondition_Black = -1
        Me.GrdRight.RowIndicatorCondition_Blue = -1
        Me.GrdRight.RowIndicatorCondition_BlueDark = -1
        Me.GrdRight.RowIndicatorCondition_BlueLight = -1
        Me.GrdRight.RowIndicatorCondition_Gray = -1
        Me.GrdRight.RowIndicatorCondition_GrayDark = -1
        Me.GrdRight.RowIndicatorCondition_GrayLight = -1
        Me.GrdRight.RowIndicatorCondition_Green = -1
        Me.GrdRight.RowIndicatorCondition_GreenLight = -1
        Me.GrdRight.RowIndicatorCondition_Red = -1
        Me.GrdRight.RowIndicatorCondition_RedCrimson = -1
        Me.GrdRight.RowIndicatorCondition_RedDark = -1
        Me.GrdRight.RowIndicatorCondition_RedLight = -1
        Me.GrdRight.RowIndicatorCondition_White = -1
        Me.GrdRight.RowIndicatorCondition_Yelow = -1
        Me.GrdRight.RowIndicatorCondition_YelowDark = -1
        Me.GrdRight.RowIndicatorCondition_YelowLight = -1
        Me.GrdRight.RowIndicatorEnabled = False
        Me.GrdRight.RowIndicatorFieldData = ""
        Me.GrdRight.SetDataReadOnly = False
        Me.GrdRight.Size = New System.Drawing.Size(586, 564)
        Me.GrdRight.StyleSetName = "gridstyle1"
        Me.GrdRight.TabIndex = 15
        Me.GrdRight.Text = "IxleZaGrid1"
        Me.GrdRight.ViewAddButton = False
        '
        'Panel15
        '
        Me.Panel15.Controls.Add(Me.btnEditSkupinaRight)
        Me.Panel15.Controls.Add(Me.lblSortimentP)
        Me.Panel15.Controls.Add(Me.UltraLabel11)
        Me.Panel15.Controls.Add(Me.lbVyrobceP)
        Me.Panel15.Controls.Add(Me.UltraLabel4)
        Me.Panel15.Controls.Add(Me.lblNazevP)
        Me.Panel15.Controls.Add(Me.UltraLabel3)
        Me.Panel15.Controls.Add(Me.lbCisloSkupinyP)
        Me.Panel15.Controls.Add(Me.UltraLabel1)
        Me.Panel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel15.Location = New System.Drawing.Point(0, 0)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(586, 26)
        Me.Panel15.TabIndex = 15
        '
        'btnEditSkupinaRight
        '
        Me.btnEditSkupinaRight.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Appearance37.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        Me.btnEditSkupinaRight.Appearance = Appearance37
        Me.btnEditSkupinaRight.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnEditSkupinaRight.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnEditSkupinaRight.Location = New System.Drawing.Point(559, 0)
        Me.btnEditSkupinaRight.Name = "btnEditSkupinaRight"
        Me.btnEditSkupinaRight.ShowOutline = False
        Me.btnEditSkupinaRight.Size = New System.Drawing.Size(26, 26)
        Me.btnEditSkupinaRight.TabIndex = 286
        '
        'lblSortimentP
        '
        Appearance38.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblSortimentP.Appearance = Appearance38
        Me.lblSortimentP.Location = New System.Drawing.Point(593, 0)
        Me.lblSortimentP.Name = "lblSortimentP"
        Me.lblSortimentP.Size = New System.Drawing.Size(176, 26)
        Me.lblSortimentP.TabIndex = 32
        '
        'UltraLabel11
        '
        Appearance39.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance39.FontData.BoldAsString = "False"
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance39
        Me.UltraLabel11.Location = New System.Drawing.Point(530, 0)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(70, 26)
        Me.UltraLabel11.TabIndex = 31
        Me.UltraLabel11.Text = "Sortiment :"
        '
        'lbVyrobceP
        '
        Appearance40.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance40.FontData.BoldAsString = "True"
        Appearance40.TextVAlignAsString = "Middle"
        Me.lbVyrobceP.Appearance = Appearance40
        Me.lbVyrobceP.Location = New System.Drawing.Point(192, 0)
        Me.lbVyrobceP.Name = "lbVyrobceP"
        Me.lbVyrobceP.Size = New System.Drawing.Size(119, 26)
        Me.lbVyrobceP.TabIndex = 22
        '
        'UltraLabel4
        '
        Appearance41.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance41.FontData.BoldAsString = "False"
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance41
        Me.UltraLabel4.Location = New System.Drawing.Point(141, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(85, 26)
        Me.UltraLabel4.TabIndex = 21
        Me.UltraLabel4.Text = "Výrobce :"
        '
        'lblNazevP
        '
        Appearance42.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblNazevP.Appearance = Appearance42
        Me.lblNazevP.Location = New System.Drawing.Point(352, 0)
        Me.lblNazevP.Name = "lblNazevP"
        Me.lblNazevP.Size = New System.Drawing.Size(176, 26)
        Me.lblNazevP.TabIndex = 20
        '
        'UltraLabel3
        '
        Appearance43.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance43.FontData.BoldAsString = "False"
        Appearance43.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance43
        Me.UltraLabel3.Location = New System.Drawing.Point(310, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(70, 26)
        Me.UltraLabel3.TabIndex = 19
        Me.UltraLabel3.Text = "Název :"
        '
        'lbCisloSkupinyP
        '
        Appearance44.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.TextVAlignAsString = "Middle"
        Me.lbCisloSkupinyP.Appearance = Appearance44
        Me.lbCisloSkupinyP.Location = New System.Drawing.Point(51, 0)
        Me.lbCisloSkupinyP.Name = "lbCisloSkupinyP"
        Me.lbCisloSkupinyP.Size = New System.Drawing.Size(98, 26)
        Me.lbCisloSkupinyP.TabIndex = 18
        '
        'UltraLabel1
        '
        Appearance45.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance45.FontData.BoldAsString = "False"
        Appearance45.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance45
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(85, 26)
        Me.UltraLabel1.TabIndex = 17
        Me.UltraLabel1.Text = "Skupina :"
        '
        'AxGridInfo2
        '
        Me.AxGridInfo2.BackColor = System.Drawing.Color.White
        Me.AxGridInfo2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo2.Grid = Me.GrdRight
        Me.AxGridInfo2.Location = New System.Drawing.Point(0, 590)
        Me.AxGridInfo2.Name = "AxGridInfo2"
        Me.AxGridInfo2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo2.Size = New System.Drawing.Size(586, 18)
        Me.AxGridInfo2.TabIndex = 13
        Me.AxGridInfo2.ViewHidden = True
        Me.AxGridInfo2.ViewSelected = False
        Me.AxGridInfo2.ViewTimer = False
        Me.AxGridInfo2.ViewTotal = True
        Me.AxGridInfo2.ViewVisible = True
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Panel11_Fill_Panel)
        Me.Panel11.Controls.Add(Me._Panel11_Toolbars_Dock_Area_Left)
        Me.Panel11.Controls.Add(Me._Panel11_Toolbars_Dock_Area_Right)
        Me.Panel11.Controls.Add(Me._Panel11_Toolbars_Dock_Area_Bottom)
        Me.Panel11.Controls.Add(Me._Panel11_Toolbars_Dock_Area_Top)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel11.Location = New System.Drawing.Point(0, 650)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(586, 32)
        Me.Panel11.TabIndex = 2
        '
        'Panel11_Fill_Panel
        '
        Me.Panel11_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel11_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel11_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.Panel11_Fill_Panel.Name = "Panel11_Fill_Panel"
        Me.Panel11_Fill_Panel.Size = New System.Drawing.Size(586, 2)
        Me.Panel11_Fill_Panel.TabIndex = 0
        '
        '_Panel11_Toolbars_Dock_Area_Left
        '
        Me._Panel11_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel11_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel11_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel11_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel11_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 30)
        Me._Panel11_Toolbars_Dock_Area_Left.Name = "_Panel11_Toolbars_Dock_Area_Left"
        Me._Panel11_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 2)
        Me._Panel11_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraToolbarsManager2
        '
        Appearance46.BackColor = System.Drawing.Color.White
        Appearance46.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraToolbarsManager2.Appearance = Appearance46
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me.Panel11
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraToolbarsManager2.MenuSettings.Appearance = Appearance47
        Me.UltraToolbarsManager2.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager2.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.VisualStudio2005
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12})
        UltraToolbar2.Text = "tools"
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.UltraToolbarsManager2.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager2.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager2.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Hidden]
        Appearance48.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager2.ToolbarSettings.ToolAppearance = Appearance48
        Me.UltraToolbarsManager2.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance49.Image = My.Resources.Resources._New
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance49
        ButtonTool13.SharedPropsInternal.Caption = "Přidat vazbu OE"
        Appearance50.Image = My.Resources.Resources.Edit
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance50
        ButtonTool14.SharedPropsInternal.Caption = "Editovat OE číslo"
        Appearance51.Image = My.Resources.Resources.Refresh_16
        ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance51
        ButtonTool15.SharedPropsInternal.Caption = "Aktualizovat"
        Appearance52.Image = My.Resources.Resources.Delete
        ButtonTool16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance52
        ButtonTool16.SharedPropsInternal.Caption = "Odstranit vazbu OE"
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16})
        '
        '_Panel11_Toolbars_Dock_Area_Right
        '
        Me._Panel11_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel11_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel11_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel11_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel11_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(586, 30)
        Me._Panel11_Toolbars_Dock_Area_Right.Name = "_Panel11_Toolbars_Dock_Area_Right"
        Me._Panel11_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 2)
        Me._Panel11_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_Panel11_Toolbars_Dock_Area_Bottom
        '
        Me._Panel11_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel11_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel11_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel11_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel11_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 32)
        Me._Panel11_Toolbars_Dock_Area_Bottom.Name = "_Panel11_Toolbars_Dock_Area_Bottom"
        Me._Panel11_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(586, 0)
        Me._Panel11_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_Panel11_Toolbars_Dock_Area_Top
        '
        Me._Panel11_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel11_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel11_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel11_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel11_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel11_Toolbars_Dock_Area_Top.Name = "_Panel11_Toolbars_Dock_Area_Top"
        Me._Panel11_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(586, 30)
        Me._Panel11_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel14)
        Me.Panel4.Controls.Add(Me.Panel10)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(586, 42)
        Me.Panel4.TabIndex = 1
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.txtPravyBox)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel14.Location = New System.Drawing.Point(140, 0)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(446, 42)
        Me.Panel14.TabIndex = 9
        '
        'txtPravyBox
        '
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.FontData.SizeInPoints = 16.0!
        Appearance53.Image = My.Resources.Resources.Search
        Me.txtPravyBox.Appearance = Appearance53
        Me.txtPravyBox.AutoSize = False
        Appearance54.BorderColor = System.Drawing.Color.Silver
        Appearance54.BorderColor2 = System.Drawing.Color.Transparent
        Appearance54.Image = My.Resources.Resources.GoLeft_16
        EditorButton4.Appearance = Appearance54
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton4.Key = "back"
        EditorButton4.Width = 20
        Appearance55.BorderColor = System.Drawing.Color.Silver
        Appearance55.BorderColor2 = System.Drawing.Color.Transparent
        Appearance55.Image = My.Resources.Resources.GoRight_16
        EditorButton5.Appearance = Appearance55
        EditorButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton5.Key = "fwd"
        EditorButton5.Width = 20
        Me.txtPravyBox.ButtonsLeft.Add(EditorButton4)
        Me.txtPravyBox.ButtonsLeft.Add(EditorButton5)
        Appearance56.BorderColor = System.Drawing.Color.Gainsboro
        Appearance56.BorderColor2 = System.Drawing.Color.DarkGray
        Appearance56.FontData.BoldAsString = "True"
        Appearance56.FontData.SizeInPoints = 10.0!
        Appearance56.TextHAlignAsString = "Center"
        EditorButton6.Appearance = Appearance56
        EditorButton6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton6.Key = "Find"
        EditorButton6.Text = "hledat"
        EditorButton6.Width = 100
        Me.txtPravyBox.ButtonsRight.Add(EditorButton6)
        Me.txtPravyBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPravyBox.Location = New System.Drawing.Point(0, 0)
        Me.txtPravyBox.Name = "txtPravyBox"
        Me.txtPravyBox.Size = New System.Drawing.Size(446, 42)
        Me.txtPravyBox.TabIndex = 10
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.cboPravyJakHledat)
        Me.Panel10.Controls.Add(Me.cboPravyKdeHledat)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel10.Location = New System.Drawing.Point(0, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Padding = New System.Windows.Forms.Padding(0, 0, 10, 0)
        Me.Panel10.Size = New System.Drawing.Size(140, 42)
        Me.Panel10.TabIndex = 8
        '
        'cboPravyJakHledat
        '
        Me.cboPravyJakHledat.AutoSize = False
        Me.cboPravyJakHledat.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.cboPravyJakHledat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPravyJakHledat.Location = New System.Drawing.Point(0, 22)
        Me.cboPravyJakHledat.Name = "cboPravyJakHledat"
        Me.cboPravyJakHledat.Size = New System.Drawing.Size(130, 20)
        Me.cboPravyJakHledat.TabIndex = 1
        '
        'cboPravyKdeHledat
        '
        Me.cboPravyKdeHledat.AutoSize = False
        Me.cboPravyKdeHledat.Dock = System.Windows.Forms.DockStyle.Top
        Me.cboPravyKdeHledat.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPravyKdeHledat.Location = New System.Drawing.Point(0, 0)
        Me.cboPravyKdeHledat.Name = "cboPravyKdeHledat"
        Me.cboPravyKdeHledat.Size = New System.Drawing.Size(130, 20)
        Me.cboPravyKdeHledat.TabIndex = 0
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Ixleza.CROSS - Editor OE čísel"
        Me.IxlezaCaption1.DateFrom = New Date(2013, 1, 8, 14, 46, 10, 248)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2013, 1, 8, 14, 46, 10, 248)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Fulltext
        Me.IxlezaCaption1.Description = "Nástroj pro správu OE čísel a jejich přenos mezi produktovými skupinami"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Search_Document_Folder
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(1284, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Mesic
        Me.IxlezaCaption1.TabIndex = 430
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.ALL
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = True
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'UltraLabel2
        '
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.Location = New System.Drawing.Point(3, 62)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(88, 32)
        Me.UltraLabel2.TabIndex = 282
        Me.UltraLabel2.Text = "Synchronizace posuvníků"
        '
        'frmEditorOE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1284, 785)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Name = "frmEditorOE"
        Me.Text = "Editor OE čísel"
        Me.Panel6.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel19.ResumeLayout(False)
        Me.Panel20.ResumeLayout(False)
        CType(Me.chkEqual, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCopyLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCopyRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        CType(Me.GrdLeft, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel17.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        CType(Me.txtLevyBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        CType(Me.cboLevyJakHledat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboLevyKdeHledat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel16.ResumeLayout(False)
        CType(Me.GrdRight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel15.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel11_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        CType(Me.txtPravyBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        CType(Me.cboPravyJakHledat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPravyKdeHledat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
