<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddPolozkaFactoring
    Inherits Ixleza.Controls.IForm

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

    Friend WithEvents CboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnDetail As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents nm_CastkaCizi As Ixleza.Controls.ITextEditor
    'Poznámka: následující postup vyžaduje Windows Form Designer
    'Musí být upraven v okně Windows Form Designer.  
    'Nejsnadněji s ním lze pracovat v okně kódu Windows Form Designeru.
    Friend WithEvents LblMena As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Friend WithEvents Label14 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabControl2 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents AddPolozkaFactoring_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _AddPolozkaFactoring_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddPolozkaFactoring_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddPolozkaFactoring_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _AddPolozkaFactoring_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
      Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AddPolozkaFactoring))
      Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
      Me.Label14 = New Ixleza.Controls.ILabel
      Me.AX_Doklad1 = New Core.AX_Doklad
      Me.Label10 = New Ixleza.Controls.ILabel
      Me.nm_CastkaCizi = New Ixleza.Controls.ITextEditor
      Me.BtnDetail = New Ixleza.Controls.IStandardButton
      Me.Label4 = New Ixleza.Controls.ILabel
      Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
      Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
      Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
      Me.UltraLabel1 = New Ixleza.Controls.ILabel
      Me.LblMena = New Ixleza.Controls.ILabel
      Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
      Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
      Me.BtnStorno = New Ixleza.Controls.IStandardButton
      Me.BtnOK = New Ixleza.Controls.IStandardButton
      Me.UltraTabControl2 = New Ixleza.Controls.ITabControl
      Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
      Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
      Me.AddPolozkaFactoring_Fill_Panel = New System.Windows.Forms.Panel
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
      Me.UltraTabPageControl3.SuspendLayout()
      CType(Me.nm_CastkaCizi, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.UltraTabPageControl1.SuspendLayout()
      CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.UltraTabControl1.SuspendLayout()
      CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.UltraTabControl2.SuspendLayout()
      CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.AddPolozkaFactoring_Fill_Panel.SuspendLayout()
      Me.SuspendLayout()
      '
      'UltraTabPageControl3
      '
      Me.UltraTabPageControl3.Controls.Add(Me.Label14)
      Me.UltraTabPageControl3.Controls.Add(Me.AX_Doklad1)
      Me.UltraTabPageControl3.Controls.Add(Me.Label10)
      Me.UltraTabPageControl3.Controls.Add(Me.nm_CastkaCizi)
      Me.UltraTabPageControl3.Controls.Add(Me.BtnDetail)
      Me.UltraTabPageControl3.Controls.Add(Me.Label4)
      Me.UltraTabPageControl3.Controls.Add(Me.CboMena)
      Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 20)
      Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
      Me.UltraTabPageControl3.Size = New System.Drawing.Size(524, 59)
      '
      'Label14
      '
      Appearance37.TextHAlignAsString = "Right"
      Me.Label14.Appearance = Appearance37
      Me.Label14.BackColorInternal = System.Drawing.Color.Transparent
      Me.Label14.ForeColor = System.Drawing.Color.Black
      Me.Label14.Location = New System.Drawing.Point(6, 6)
      Me.Label14.Name = "Label14"
      Me.Label14.Size = New System.Drawing.Size(106, 22)
      Me.Label14.TabIndex = 360
      Me.Label14.Tag = "<LS:37#>"
      Me.Label14.Text = "Doklad :"
      '
      'AX_Doklad1
      '
      Me.AX_Doklad1.BackColor_Label = System.Drawing.Color.White
      Me.AX_Doklad1.ForeColor_Label = System.Drawing.SystemColors.ControlText
      Me.AX_Doklad1.Format = Core.AX_Doklad.AXFormat.VPF_CisloDokladu
      Me.AX_Doklad1.IDDoklad = -1
      Me.AX_Doklad1.IDKontakt = -1
      Me.AX_Doklad1.IsReadOnly = False
      Me.AX_Doklad1.Location = New System.Drawing.Point(114, 6)
      Me.AX_Doklad1.Name = "AX_Doklad1"
      Me.AX_Doklad1.Size = New System.Drawing.Size(406, 22)
      Me.AX_Doklad1.TabIndex = 359
      Me.AX_Doklad1.VeiwPrijateDoklady = True
      Me.AX_Doklad1.View_ClearButton = True
      Me.AX_Doklad1.View_EditButton = True
      Me.AX_Doklad1.View_GetButton = True
      Me.AX_Doklad1.ViewFactoring = True
      Me.AX_Doklad1.ViewInterniDoklady = True
      Me.AX_Doklad1.ViewStavUhrady = CType(-1, Core.NETCore.Doklady.Vydane.Enums.StavUhrady)
      Me.AX_Doklad1.ViewVydaneDoklady = True
      Me.AX_Doklad1.ViewZapocty = True
      '
      'Label10
      '
      Appearance14.TextHAlignAsString = "Left"
      Me.Label10.Appearance = Appearance14
      Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
      Me.Label10.ForeColor = System.Drawing.Color.Black
      Me.Label10.Location = New System.Drawing.Point(218, 30)
      Me.Label10.Name = "Label10"
      Me.Label10.Size = New System.Drawing.Size(56, 20)
      Me.Label10.TabIndex = 353
      Me.Label10.Tag = "<LS:39#>"
      Me.Label10.Text = "V měně :"
      '
      'nm_CastkaCizi
      '
      Me.nm_CastkaCizi.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
      Me.nm_CastkaCizi.Location = New System.Drawing.Point(114, 30)
      Me.nm_CastkaCizi.Name = "nm_CastkaCizi"
      Me.nm_CastkaCizi.Size = New System.Drawing.Size(100, 19)
      Me.nm_CastkaCizi.TabIndex = 2
      '
      'BtnDetail
      '
      Me.BtnDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.BtnDetail.Location = New System.Drawing.Point(560, 136)
      Me.BtnDetail.Name = "BtnDetail"
      Me.BtnDetail.Size = New System.Drawing.Size(66, 24)
      Me.BtnDetail.TabIndex = 310
      Me.BtnDetail.Text = "Detail"
      '
      'Label4
      '
      Appearance32.TextHAlignAsString = "Right"
      Me.Label4.Appearance = Appearance32
      Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
      Me.Label4.ForeColor = System.Drawing.Color.Black
      Me.Label4.Location = New System.Drawing.Point(6, 30)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.Size(106, 20)
      Me.Label4.TabIndex = 290
      Me.Label4.Tag = "<LS:38#>"
      Me.Label4.Text = "Částka :"
      '
      'CboMena
      '
      Me.CboMena.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
      Me.CboMena.ButtonStyle = CType(3, Infragistics.Win.UIElementButtonStyle)
      Me.CboMena.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
      Me.CboMena.Location = New System.Drawing.Point(276, 30)
      Me.CboMena.Name = "CboMena"
      Me.CboMena.Size = New System.Drawing.Size(244, 19)
      Me.CboMena.TabIndex = 3
      '
      'UltraTabPageControl1
      '
      Me.UltraTabPageControl1.Controls.Add(Me.TxtPoznamka)
      Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
      Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
      Me.UltraTabPageControl1.Size = New System.Drawing.Size(524, 67)
      '
      'TxtPoznamka
      '
      Me.TxtPoznamka.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
      Me.TxtPoznamka.Dock = System.Windows.Forms.DockStyle.Fill
      Me.TxtPoznamka.Location = New System.Drawing.Point(0, 0)
      Me.TxtPoznamka.Multiline = True
      Me.TxtPoznamka.Name = "TxtPoznamka"
      Me.TxtPoznamka.Size = New System.Drawing.Size(524, 67)
      Me.TxtPoznamka.TabIndex = 262
      Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      'UltraLabel1
      '
      Me.UltraLabel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Crimson
      Me.UltraLabel1.BorderStyleInner = CType(8, Infragistics.Win.UIElementBorderStyle)
      Me.UltraLabel1.Location = New System.Drawing.Point(56, 366)
      Me.UltraLabel1.Name = "UltraLabel1"
      Me.UltraLabel1.Size = New System.Drawing.Size(80, 4)
      Me.UltraLabel1.TabIndex = 350
      '
      'LblMena
      '
      Appearance31.TextHAlignAsString = "Left"
      Me.LblMena.Appearance = Appearance31
      Me.LblMena.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblMena.ForeColor = System.Drawing.Color.Black
      Me.LblMena.Location = New System.Drawing.Point(96, 332)
      Me.LblMena.Name = "LblMena"
      Me.LblMena.Size = New System.Drawing.Size(42, 16)
      Me.LblMena.TabIndex = 355
      Me.LblMena.Text = "---"
      Me.LblMena.Visible = False
      '
      'UltraTabControl1
      '
      Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage3)
      Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
      Me.UltraTabControl1.Location = New System.Drawing.Point(10, 10)
      Me.UltraTabControl1.Name = "UltraTabControl1"
      Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage3
      Me.UltraTabControl1.Size = New System.Drawing.Size(526, 80)
      Me.UltraTabControl1.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
      Me.UltraTabControl1.TabIndex = 314
      UltraTab1.TabPage = Me.UltraTabPageControl3
      UltraTab1.Text = "Informace o položce factoringu"
      Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
      Me.UltraTabControl1.Tag = "<LS:36#>"
      Me.UltraTabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      Me.UltraTabControl1.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
      '
      'UltraTabSharedControlsPage3
      '
      Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
      Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
      Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(524, 59)
      '
      'BtnStorno
      '
      Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
      Me.BtnStorno.Location = New System.Drawing.Point(454, 195)
      Me.BtnStorno.Name = "BtnStorno"
      Me.BtnStorno.ShowOutline = False
      Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
      Me.BtnStorno.TabIndex = 7
      Me.BtnStorno.Tag = "<LS:42#>"
      Me.BtnStorno.Text = "Zavřít"
      '
      'BtnOK
      '
      Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
      Me.BtnOK.Location = New System.Drawing.Point(372, 195)
      Me.BtnOK.Name = "BtnOK"
      Me.BtnOK.ShowOutline = False
      Me.BtnOK.Size = New System.Drawing.Size(80, 28)
      Me.BtnOK.TabIndex = 7
      Me.BtnOK.Tag = "<LS:41#>"
      Me.BtnOK.Text = "Uložit"
      '
      'UltraTabControl2
      '
      Me.UltraTabControl2.Controls.Add(Me.UltraTabSharedControlsPage1)
      Me.UltraTabControl2.Controls.Add(Me.UltraTabPageControl1)
      Me.UltraTabControl2.Location = New System.Drawing.Point(10, 96)
      Me.UltraTabControl2.Name = "UltraTabControl2"
      Me.UltraTabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage1
      Me.UltraTabControl2.Size = New System.Drawing.Size(526, 88)
      Me.UltraTabControl2.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
      Me.UltraTabControl2.TabIndex = 356
      UltraTab2.TabPage = Me.UltraTabPageControl1
      UltraTab2.Text = "Poznámka"
      Me.UltraTabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2})
      Me.UltraTabControl2.Tag = "<LS:40#>"
      Me.UltraTabControl2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      Me.UltraTabControl2.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
      '
      'UltraTabSharedControlsPage1
      '
      Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
      Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
      Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(524, 67)
      '
      'UltraToolbarsManager1
      '
      Me.UltraToolbarsManager1.DesignerFlags = 1
      Me.UltraToolbarsManager1.DockWithinContainer = Me
      Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
      Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
      Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
      '
      'AddPolozkaFactoring_Fill_Panel
      '
      Me.AddPolozkaFactoring_Fill_Panel.Controls.Add(Me.UltraTabControl2)
      Me.AddPolozkaFactoring_Fill_Panel.Controls.Add(Me.BtnStorno)
      Me.AddPolozkaFactoring_Fill_Panel.Controls.Add(Me.BtnOK)
      Me.AddPolozkaFactoring_Fill_Panel.Controls.Add(Me.UltraTabControl1)
      Me.AddPolozkaFactoring_Fill_Panel.Controls.Add(Me.UltraLabel1)
      Me.AddPolozkaFactoring_Fill_Panel.Controls.Add(Me.LblMena)
      Me.AddPolozkaFactoring_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
      Me.AddPolozkaFactoring_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
      Me.AddPolozkaFactoring_Fill_Panel.Location = New System.Drawing.Point(4, 24)
      Me.AddPolozkaFactoring_Fill_Panel.Name = "AddPolozkaFactoring_Fill_Panel"
      Me.AddPolozkaFactoring_Fill_Panel.Size = New System.Drawing.Size(542, 229)
      Me.AddPolozkaFactoring_Fill_Panel.TabIndex = 0
      '
      '_AddPolozkaFactoring_Toolbars_Dock_Area_Left
      '
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Left.Name = "_AddPolozkaFactoring_Toolbars_Dock_Area_Left"
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 229)
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
      '
      '_AddPolozkaFactoring_Toolbars_Dock_Area_Right
      '
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(546, 24)
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Right.Name = "_AddPolozkaFactoring_Toolbars_Dock_Area_Right"
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 229)
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
      '
      '_AddPolozkaFactoring_Toolbars_Dock_Area_Top
      '
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Top.Name = "_AddPolozkaFactoring_Toolbars_Dock_Area_Top"
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(550, 24)
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
      '
      '_AddPolozkaFactoring_Toolbars_Dock_Area_Bottom
      '
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 253)
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Bottom.Name = "_AddPolozkaFactoring_Toolbars_Dock_Area_Bottom"
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(550, 4)
      Me._AddPolozkaFactoring_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
      '
      'AddPolozkaFactoring
      '
      Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
      Me.BackColor = System.Drawing.Color.WhiteSmoke
      Me.ClientSize = New System.Drawing.Size(550, 257)
      Me.Controls.Add(Me.AddPolozkaFactoring_Fill_Panel)
      Me.Controls.Add(Me._AddPolozkaFactoring_Toolbars_Dock_Area_Left)
      Me.Controls.Add(Me._AddPolozkaFactoring_Toolbars_Dock_Area_Right)
      Me.Controls.Add(Me._AddPolozkaFactoring_Toolbars_Dock_Area_Top)
      Me.Controls.Add(Me._AddPolozkaFactoring_Toolbars_Dock_Area_Bottom)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "AddPolozkaFactoring"
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Tag = "<LS:35#>"
      Me.Text = "Položka factoringu"
      Me.UltraTabPageControl3.ResumeLayout(False)
      Me.UltraTabPageControl3.PerformLayout()
      CType(Me.nm_CastkaCizi, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
      Me.UltraTabPageControl1.ResumeLayout(False)
      Me.UltraTabPageControl1.PerformLayout()
      CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.UltraTabControl1.ResumeLayout(False)
      CType(Me.UltraTabControl2, System.ComponentModel.ISupportInitialize).EndInit()
      Me.UltraTabControl2.ResumeLayout(False)
      CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
      Me.AddPolozkaFactoring_Fill_Panel.ResumeLayout(False)
      Me.ResumeLayout(False)

    End Sub
End Class
