<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmLikvidace
    Inherits Ixleza.Controls.IForm

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmLikvidace_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _FrmLikvidace_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmLikvidace_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmLikvidace_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _FrmLikvidace_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLikvidace))
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Majetek_Likvidace_Polozky1 = New Majetek_Likvidace_Polozky
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Majetek_Likvidace_Komise1 = New Majetek_Likvidace_Komise
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.Tb_1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnPrint = New Ixleza.Controls.IStandardButton
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.AX_Zamek1 = New Core.AX_Zamek
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.FrmLikvidace_Fill_Panel = New System.Windows.Forms.Panel
        Me._FrmLikvidace_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmLikvidace_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmLikvidace_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmLikvidace_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tb_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tb_1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmLikvidace_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Majetek_Likvidace_Polozky1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(616, 197)
        '
        'Majetek_Likvidace_Polozky1
        '
        Me.Majetek_Likvidace_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Majetek_Likvidace_Polozky1.Location = New System.Drawing.Point(0, 0)
        Me.Majetek_Likvidace_Polozky1.Name = "Majetek_Likvidace_Polozky1"
        Me.Majetek_Likvidace_Polozky1.ReadOnlyList = False
        Me.Majetek_Likvidace_Polozky1.Size = New System.Drawing.Size(616, 197)
        Me.Majetek_Likvidace_Polozky1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Majetek_Likvidace_Komise1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(304, 121)
        '
        'Majetek_Likvidace_Komise1
        '
        Me.Majetek_Likvidace_Komise1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Majetek_Likvidace_Komise1.Location = New System.Drawing.Point(0, 0)
        Me.Majetek_Likvidace_Komise1.Name = "Majetek_Likvidace_Komise1"
        Me.Majetek_Likvidace_Komise1.ReadOnlyList = False
        Me.Majetek_Likvidace_Komise1.Size = New System.Drawing.Size(304, 121)
        Me.Majetek_Likvidace_Komise1.TabIndex = 0
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.TxtPoznamka)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(304, 121)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(304, 121)
        Me.TxtPoznamka.TabIndex = 276
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Tb_1
        '
        Me.Tb_1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.Tb_1.Controls.Add(Me.UltraTabPageControl3)
        Me.Tb_1.Location = New System.Drawing.Point(10, 62)
        Me.Tb_1.Name = "Tb_1"
        Me.Tb_1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.Tb_1.Size = New System.Drawing.Size(618, 218)
        Me.Tb_1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2003
        Me.Tb_1.TabIndex = 119
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Tag = "<LS:151#>"
        UltraTab4.Text = "Likvidovaný majetek"
        Me.Tb_1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4})
        Me.Tb_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Tb_1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(616, 197)
        '
        'Label1
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance10
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 120
        Me.Label1.Tag = "<LS:145#>"
        Me.Label1.Text = "Datum likvidace :"
        '
        'LblDatum
        '
        Appearance11.TextHAlignAsString = "Left"
        Me.LblDatum.Appearance = Appearance11
        Me.LblDatum.Location = New System.Drawing.Point(132, 10)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(122, 20)
        Me.LblDatum.TabIndex = 121
        Me.LblDatum.Text = "00.00.0000"
        '
        'LblCislo
        '
        Appearance12.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance12
        Me.LblCislo.Location = New System.Drawing.Point(132, 32)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(122, 20)
        Me.LblCislo.TabIndex = 123
        Me.LblCislo.Text = "00.00.0000"
        '
        'Label4
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance13
        Me.Label4.Location = New System.Drawing.Point(10, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 122
        Me.Label4.Tag = "<LS:147#>"
        Me.Label4.Text = "Číslo protokolu :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.Location = New System.Drawing.Point(546, 444)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 274
        Me.BtnStorno.Tag = "<LS:150#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.Location = New System.Drawing.Point(464, 444)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(80, 28)
        Me.BtnOK.TabIndex = 273
        Me.BtnOK.Tag = "<LS:149#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnPrint
        '
        Me.BtnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnPrint.Location = New System.Drawing.Point(382, 444)
        Me.BtnPrint.Name = "BtnPrint"
        Me.BtnPrint.ShowOutline = False
        Me.BtnPrint.Size = New System.Drawing.Size(80, 28)
        Me.BtnPrint.TabIndex = 275
        Me.BtnPrint.Tag = "<LS:148#>"
        Me.BtnPrint.Text = "Tisk"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Location = New System.Drawing.Point(10, 286)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl1.Size = New System.Drawing.Size(306, 142)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2003
        Me.UltraTabControl1.TabIndex = 276
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Tag = "<LS:152#>"
        UltraTab2.Text = "Likvidační komise"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
        Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(304, 121)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl2.Location = New System.Drawing.Point(322, 286)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl2.Size = New System.Drawing.Size(306, 142)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2003
        Me.UltraTabControl2.TabIndex = 277
        UltraTab5.TabPage = Me.UltraTabPageControl4
        UltraTab5.Tag = "<LS:153#>"
        UltraTab5.Text = "Poznámka"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5})
        Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(304, 121)
        '
        'LblUzivatel
        '
        Appearance14.TextHAlignAsString = "Left"
        Me.LblUzivatel.Appearance = Appearance14
        Me.LblUzivatel.Location = New System.Drawing.Point(386, 10)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(122, 20)
        Me.LblUzivatel.TabIndex = 279
        Me.LblUzivatel.Text = "00.00.0000"
        '
        'Label3
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance16
        Me.Label3.Location = New System.Drawing.Point(264, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.TabIndex = 278
        Me.Label3.Tag = "<LS:146#>"
        Me.Label3.Text = "Protokol vypracoval :"
        '
        'AX_Zamek1
        '
        Me.AX_Zamek1.AccessibleRole = System.Windows.Forms.AccessibleRole.ScrollBar
        Me.AX_Zamek1.BackColor = System.Drawing.Color.White
        Me.AX_Zamek1.Location = New System.Drawing.Point(12, 438)
        Me.AX_Zamek1.LockedControls1 = Nothing
        Me.AX_Zamek1.MaximumSize = New System.Drawing.Size(0, 26)
        Me.AX_Zamek1.MinimumSize = New System.Drawing.Size(150, 26)
        Me.AX_Zamek1.Name = "AX_Zamek1"
        Me.AX_Zamek1.Padding = New System.Windows.Forms.Padding(2)
        Me.AX_Zamek1.Size = New System.Drawing.Size(188, 26)
        Me.AX_Zamek1.TabIndex = 280
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFormToolWindow
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        'FrmLikvidace_Fill_Panel
        '
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.AX_Zamek1)
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.LblUzivatel)
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.Label3)
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.BtnPrint)
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.LblCislo)
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.Label4)
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.LblDatum)
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.Label1)
        Me.FrmLikvidace_Fill_Panel.Controls.Add(Me.Tb_1)
        Me.FrmLikvidace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmLikvidace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmLikvidace_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.FrmLikvidace_Fill_Panel.Name = "FrmLikvidace_Fill_Panel"
        Me.FrmLikvidace_Fill_Panel.Size = New System.Drawing.Size(636, 480)
        Me.FrmLikvidace_Fill_Panel.TabIndex = 0
        '
        '_FrmLikvidace_Toolbars_Dock_Area_Left
        '
        Me._FrmLikvidace_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmLikvidace_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmLikvidace_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmLikvidace_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmLikvidace_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._FrmLikvidace_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._FrmLikvidace_Toolbars_Dock_Area_Left.Name = "_FrmLikvidace_Toolbars_Dock_Area_Left"
        Me._FrmLikvidace_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 480)
        Me._FrmLikvidace_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmLikvidace_Toolbars_Dock_Area_Right
        '
        Me._FrmLikvidace_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmLikvidace_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmLikvidace_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmLikvidace_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmLikvidace_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._FrmLikvidace_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(640, 24)
        Me._FrmLikvidace_Toolbars_Dock_Area_Right.Name = "_FrmLikvidace_Toolbars_Dock_Area_Right"
        Me._FrmLikvidace_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 480)
        Me._FrmLikvidace_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmLikvidace_Toolbars_Dock_Area_Top
        '
        Me._FrmLikvidace_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmLikvidace_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmLikvidace_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmLikvidace_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmLikvidace_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmLikvidace_Toolbars_Dock_Area_Top.Name = "_FrmLikvidace_Toolbars_Dock_Area_Top"
        Me._FrmLikvidace_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(644, 24)
        Me._FrmLikvidace_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmLikvidace_Toolbars_Dock_Area_Bottom
        '
        Me._FrmLikvidace_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmLikvidace_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmLikvidace_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmLikvidace_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmLikvidace_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._FrmLikvidace_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 504)
        Me._FrmLikvidace_Toolbars_Dock_Area_Bottom.Name = "_FrmLikvidace_Toolbars_Dock_Area_Bottom"
        Me._FrmLikvidace_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(644, 4)
        Me._FrmLikvidace_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmLikvidace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(644, 508)
        Me.Controls.Add(Me.FrmLikvidace_Fill_Panel)
        Me.Controls.Add(Me._FrmLikvidace_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmLikvidace_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmLikvidace_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmLikvidace_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmLikvidace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:144#>"
        Me.Text = "Likvidační protokol"
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tb_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tb_1.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmLikvidace_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Tb_1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Majetek_Likvidace_Komise1 As Majetek_Likvidace_Komise
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Majetek_Likvidace_Polozky1 As Majetek_Likvidace_Polozky
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents AX_Zamek1 As Core.AX_Zamek
End Class
