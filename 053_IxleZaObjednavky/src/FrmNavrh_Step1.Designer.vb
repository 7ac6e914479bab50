<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmNavrh_Step1
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
		Core.NETCore.SystemResources.ResourceManager.RegisterForm(CType(Me, Ixleza.Controls.IForm))
	End Sub
	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents LstVyrobci As System.Windows.Forms.ListView
	Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
	Friend WithEvents DTDo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
	Friend WithEvents DTOd As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
	Friend WithEvents LI1 As Ixleza.Controls.ILabel
	Friend WithEvents PG1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
	Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
	Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
	Friend WithEvents Label1 As Ixleza.Controls.ILabel
	Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
	Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
	Friend WithEvents Label2 As Ixleza.Controls.ILabel
	Friend WithEvents UltraTabControl3 As Ixleza.Controls.ITabControl
	Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
	Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents Label4 As Ixleza.Controls.ILabel
	Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
	Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents FrmNavrh_Step1_Fill_Panel As System.Windows.Forms.Panel
	Friend WithEvents _FrmNavrh_Step1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _FrmNavrh_Step1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _FrmNavrh_Step1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _FrmNavrh_Step1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TxtPopis As Ixleza.Controls.ITextEditor
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim DateButton2 As New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmNavrh_Step1))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.DTDo = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.DTOd = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LstVyrobci = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPopis = New Ixleza.Controls.ITextEditor
        Me.TxtNazev = New Ixleza.Controls.ITextEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.LI1 = New Ixleza.Controls.ILabel
        Me.PG1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabControl2 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.UltraTabControl3 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.FrmNavrh_Step1_Fill_Panel = New System.Windows.Forms.Panel
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.DTDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DTOd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl2.SuspendLayout()
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl3.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmNavrh_Step1_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Label2)
        Me.UltraTabPageControl1.Controls.Add(Me.Label1)
        Me.UltraTabPageControl1.Controls.Add(Me.DTDo)
        Me.UltraTabPageControl1.Controls.Add(Me.DTOd)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(530, 25)
        '
        'Label2
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance1
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(400, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 18)
        Me.Label2.TabIndex = 50
        Me.Label2.Tag = "<LS:13#>"
        Me.Label2.Text = "do :"
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(2, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(298, 20)
        Me.Label1.TabIndex = 49
        Me.Label1.Tag = "<LS:12#>"
        Me.Label1.Text = "Zboží muselo být prodáno nebo poptáváno v období od :"
        '
        'DTDo
        '
        Me.DTDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DTDo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.DTDo.DateButtons.Add(DateButton1)
        Me.DTDo.Format = "dd.MM.yyyy"
        Me.DTDo.Location = New System.Drawing.Point(430, 2)
        Me.DTDo.Name = "DTDo"
        Me.DTDo.NonAutoSizeHeight = 23
        Me.DTDo.Size = New System.Drawing.Size(96, 21)
        Me.DTDo.TabIndex = 48
        Me.DTDo.Value = New Date(2005, 7, 21, 0, 0, 0, 0)
        '
        'DTOd
        '
        Me.DTOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.DTOd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.DTOd.DateButtons.Add(DateButton2)
        Me.DTOd.Format = "dd.MM.yyyy"
        Me.DTOd.Location = New System.Drawing.Point(302, 2)
        Me.DTOd.Name = "DTOd"
        Me.DTOd.NonAutoSizeHeight = 23
        Me.DTOd.Size = New System.Drawing.Size(96, 21)
        Me.DTOd.TabIndex = 47
        Me.DTOd.Value = New Date(2005, 7, 21, 0, 0, 0, 0)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.LstVyrobci)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(530, 255)
        '
        'LstVyrobci
        '
        Me.LstVyrobci.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstVyrobci.CheckBoxes = True
        Me.LstVyrobci.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3})
        Me.LstVyrobci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstVyrobci.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LstVyrobci.Location = New System.Drawing.Point(0, 0)
        Me.LstVyrobci.Name = "LstVyrobci"
        Me.LstVyrobci.Size = New System.Drawing.Size(530, 255)
        Me.LstVyrobci.TabIndex = 43
        Me.LstVyrobci.UseCompatibleStateImageBehavior = False
        Me.LstVyrobci.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Vlastnost"
        Me.ColumnHeader3.Width = 491
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.TxtPopis)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtNazev)
        Me.UltraTabPageControl3.Controls.Add(Me.Label3)
        Me.UltraTabPageControl3.Controls.Add(Me.Label4)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(532, 45)
        '
        'TxtPopis
        '
        Me.TxtPopis.Location = New System.Drawing.Point(158, 24)
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(372, 21)
        Me.TxtPopis.TabIndex = 52
        '
        'TxtNazev
        '
        Me.TxtNazev.Location = New System.Drawing.Point(158, 2)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(372, 21)
        Me.TxtNazev.TabIndex = 51
        '
        'Label3
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance4
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(2, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(154, 20)
        Me.Label3.TabIndex = 50
        Me.Label3.Tag = "<LS:10#>"
        Me.Label3.Text = "Popis návrhu :"
        '
        'Label4
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance2
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(2, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(154, 20)
        Me.Label4.TabIndex = 49
        Me.Label4.Tag = "<LS:9#>"
        Me.Label4.Text = "Název návrhu :"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = resources.GetObject("Appearance1.Image")
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance6
        Me.BtnOK.Location = New System.Drawing.Point(332, 397)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(102, 34)
        Me.BtnOK.TabIndex = 49
        Me.BtnOK.Tag = "<LS:15#>"
        Me.BtnOK.Text = "Pokračovat"
        '
        'LI1
        '
        Me.LI1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LI1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LI1.Location = New System.Drawing.Point(6, 397)
        Me.LI1.Name = "LI1"
        Me.LI1.Size = New System.Drawing.Size(322, 16)
        Me.LI1.TabIndex = 46
        Me.LI1.Text = "---"
        '
        'PG1
        '
        Me.PG1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PG1.Location = New System.Drawing.Point(4, 413)
        Me.PG1.Name = "PG1"
        Me.PG1.Size = New System.Drawing.Size(324, 18)
        Me.PG1.TabIndex = 45
        Me.PG1.Text = "[Formatted]"
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(6, 74)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(532, 46)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl1.TabIndex = 52
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Nastavení výběru položek"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.Tag = "<LS:11#>"
        Me.UltraTabControl1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(530, 25)
        '
        'UltraTabControl2
        '
        Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl2.Location = New System.Drawing.Point(6, 124)
        Me.UltraTabControl2.Name = "UltraTabControl2"
        Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.UltraTabControl2.Size = New System.Drawing.Size(532, 276)
        Me.UltraTabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl2.TabIndex = 53
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Výběr dodavatelů zboží"
        Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
        Me.UltraTabControl2.Tag = "<LS:14#>"
        Me.UltraTabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(530, 255)
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(438, 397)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(92, 34)
        Me.BtnCancel.TabIndex = 54
        Me.BtnCancel.Tag = "<LS:16#>"
        Me.BtnCancel.Text = "Storno"
        '
        'UltraTabControl3
        '
        Me.UltraTabControl3.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.UltraTabControl3.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl3.Location = New System.Drawing.Point(6, 4)
        Me.UltraTabControl3.Name = "UltraTabControl3"
        Me.UltraTabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.UltraTabControl3.Size = New System.Drawing.Size(534, 66)
        Me.UltraTabControl3.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl3.TabIndex = 55
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Informace o návrhu"
        Me.UltraTabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
        Me.UltraTabControl3.Tag = "<LS:8#>"
        Me.UltraTabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(532, 45)
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedFixed
        '
        'FrmNavrh_Step1_Fill_Panel
        '
        Me.FrmNavrh_Step1_Fill_Panel.Controls.Add(Me.UltraTabControl3)
        Me.FrmNavrh_Step1_Fill_Panel.Controls.Add(Me.BtnCancel)
        Me.FrmNavrh_Step1_Fill_Panel.Controls.Add(Me.UltraTabControl2)
        Me.FrmNavrh_Step1_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.FrmNavrh_Step1_Fill_Panel.Controls.Add(Me.LI1)
        Me.FrmNavrh_Step1_Fill_Panel.Controls.Add(Me.PG1)
        Me.FrmNavrh_Step1_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.FrmNavrh_Step1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmNavrh_Step1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmNavrh_Step1_Fill_Panel.Location = New System.Drawing.Point(8, 31)
        Me.FrmNavrh_Step1_Fill_Panel.Name = "FrmNavrh_Step1_Fill_Panel"
        Me.FrmNavrh_Step1_Fill_Panel.Size = New System.Drawing.Size(534, 435)
        Me.FrmNavrh_Step1_Fill_Panel.TabIndex = 0
        '
        '_FrmNavrh_Step1_Toolbars_Dock_Area_Left
        '
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 31)
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Left.Name = "_FrmNavrh_Step1_Toolbars_Dock_Area_Left"
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 435)
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmNavrh_Step1_Toolbars_Dock_Area_Right
        '
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(542, 31)
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Right.Name = "_FrmNavrh_Step1_Toolbars_Dock_Area_Right"
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 435)
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmNavrh_Step1_Toolbars_Dock_Area_Top
        '
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Top.Name = "_FrmNavrh_Step1_Toolbars_Dock_Area_Top"
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(550, 31)
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_FrmNavrh_Step1_Toolbars_Dock_Area_Bottom
        '
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 466)
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Bottom.Name = "_FrmNavrh_Step1_Toolbars_Dock_Area_Bottom"
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(550, 8)
        Me._FrmNavrh_Step1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'FrmNavrh_Step1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(550, 474)
        Me.Controls.Add(Me.FrmNavrh_Step1_Fill_Panel)
        Me.Controls.Add(Me._FrmNavrh_Step1_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._FrmNavrh_Step1_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._FrmNavrh_Step1_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._FrmNavrh_Step1_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmNavrh_Step1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:7#>"
        Me.Text = "Návrh objednávky"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.DTDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DTOd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl2.ResumeLayout(False)
        CType(Me.UltraTabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl3.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmNavrh_Step1_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
