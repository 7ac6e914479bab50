<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddSmernice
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
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar6 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("TextEdit")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Bold")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Italic")
        Dim ControlContainerTool10 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Font")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Bold")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Italic")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Underline")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Font")
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlRTFEditor1 = New Core.ctlRTFEditor
        Me.cboFont = New Infragistics.Win.UltraWinEditors.UltraFontNameEditor
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager2 = New Ixleza.Controls.IToolbar
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LstUzivatele = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.OptVybranaSkupina = New Ixleza.Controls.IStandardOption
        Me.OptProVsechny = New Ixleza.Controls.IStandardOption
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.LblUpravil = New Ixleza.Controls.ILabel
        Me.LblVytvoril = New Ixleza.Controls.ILabel
        Me.CboSlozka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.TxtNazev = New Ixleza.Controls.ITextEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UTB1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.AddSmernice_Fill_Panel = New System.Windows.Forms.Panel
        Me.ChkRozeslat = New Ixleza.Controls.IStandardCheckBox
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.FilesDokumenty = New Core.FilesView
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.cboFont, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.CboSlozka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UTB1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UTB1.SuspendLayout()
        Me.AddSmernice_Fill_Panel.SuspendLayout()
        CType(Me.ChkRozeslat, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.CtlRTFEditor1)
        Me.UltraTabPageControl6.Controls.Add(Me.cboFont)
        Me.UltraTabPageControl6.Controls.Add(Me._UltraTabPageControl7_Toolbars_Dock_Area_Left)
        Me.UltraTabPageControl6.Controls.Add(Me._UltraTabPageControl7_Toolbars_Dock_Area_Right)
        Me.UltraTabPageControl6.Controls.Add(Me._UltraTabPageControl6_Toolbars_Dock_Area_Left)
        Me.UltraTabPageControl6.Controls.Add(Me._UltraTabPageControl6_Toolbars_Dock_Area_Right)
        Me.UltraTabPageControl6.Controls.Add(Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom)
        Me.UltraTabPageControl6.Controls.Add(Me._UltraTabPageControl6_Toolbars_Dock_Area_Bottom)
        Me.UltraTabPageControl6.Controls.Add(Me._UltraTabPageControl7_Toolbars_Dock_Area_Top)
        Me.UltraTabPageControl6.Controls.Add(Me._UltraTabPageControl6_Toolbars_Dock_Area_Top)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(697, 382)
        '
        'CtlRTFEditor1
        '
        Me.CtlRTFEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlRTFEditor1.Location = New System.Drawing.Point(0, 0)
        Me.CtlRTFEditor1.Name = "CtlRTFEditor1"
        Me.CtlRTFEditor1.RTF = "{\rtf1\ansi\ansicpg1250\deff0\deflang1029{\fonttbl{\f0\fnil\fcharset238 Microsoft S" & _
            "ans Serif;}}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "\viewkind4\uc1\pard\f0\fs17\par" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.CtlRTFEditor1.Size = New System.Drawing.Size(697, 382)
        Me.CtlRTFEditor1.TabIndex = 17
        '
        'cboFont
        '
        Me.cboFont.Location = New System.Drawing.Point(-10000, -10000)
        Me.cboFont.Name = "cboFont"
        Me.cboFont.Size = New System.Drawing.Size(147, 21)
        Me.cboFont.TabIndex = 8
        Me.cboFont.Text = "UltraFontNameEditor1"
        '
        '_UltraTabPageControl7_Toolbars_Dock_Area_Left
        '
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.Name = "_UltraTabPageControl7_Toolbars_Dock_Area_Left"
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 382)
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraToolbarsManager2
        '
        Me.UltraToolbarsManager2.AutoTranslate = True
        Me.UltraToolbarsManager2.DesignerFlags = 1
        Me.UltraToolbarsManager2.DockWithinContainer = Me.UltraTabPageControl6
        Me.UltraToolbarsManager2.ShowFullMenusDelay = 500
        UltraToolbar6.DockedColumn = 0
        UltraToolbar6.DockedRow = 0
        UltraToolbar6.FloatingLocation = New System.Drawing.Point(281, 288)
        UltraToolbar6.FloatingSize = New System.Drawing.Size(313, 22)
        ControlContainerTool10.ControlName = "cboFont"
        UltraToolbar6.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool17, ButtonTool18, ControlContainerTool10})
        UltraToolbar6.Text = "TextEdit"
        UltraToolbar6.Visible = False
        Me.UltraToolbarsManager2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar6})
        Appearance29.Image = My.Resources.Resources.boldhs
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        ButtonTool3.SharedPropsInternal.Caption = "Tučně"
        Appearance30.Image = My.Resources.Resources.ItalicHS
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool4.SharedPropsInternal.Caption = "Kurzíva"
        ButtonTool5.SharedPropsInternal.Caption = "Podtržené"
        ControlContainerTool1.ControlName = "cboFont"
        ControlContainerTool1.SharedPropsInternal.Caption = "Font"
        Me.UltraToolbarsManager2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, ButtonTool5, ControlContainerTool1})
        '
        '_UltraTabPageControl7_Toolbars_Dock_Area_Right
        '
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(697, 0)
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.Name = "_UltraTabPageControl7_Toolbars_Dock_Area_Right"
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 382)
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_UltraTabPageControl6_Toolbars_Dock_Area_Left
        '
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Left.Name = "_UltraTabPageControl6_Toolbars_Dock_Area_Left"
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 382)
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_UltraTabPageControl6_Toolbars_Dock_Area_Right
        '
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(697, 0)
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Right.Name = "_UltraTabPageControl6_Toolbars_Dock_Area_Right"
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 382)
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_UltraTabPageControl7_Toolbars_Dock_Area_Top
        '
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.Name = "_UltraTabPageControl7_Toolbars_Dock_Area_Top"
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(697, 0)
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_UltraTabPageControl7_Toolbars_Dock_Area_Bottom
        '
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 382)
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.Name = "_UltraTabPageControl7_Toolbars_Dock_Area_Bottom"
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(697, 0)
        Me._UltraTabPageControl7_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_UltraTabPageControl6_Toolbars_Dock_Area_Top
        '
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Top.Name = "_UltraTabPageControl6_Toolbars_Dock_Area_Top"
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(697, 0)
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager2
        '
        '_UltraTabPageControl6_Toolbars_Dock_Area_Bottom
        '
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 382)
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Bottom.Name = "_UltraTabPageControl6_Toolbars_Dock_Area_Bottom"
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(697, 0)
        Me._UltraTabPageControl6_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager2
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.LstUzivatele)
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 421)
        '
        'LstUzivatele
        '
        Me.LstUzivatele.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstUzivatele.CheckBoxes = True
        Me.LstUzivatele.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LstUzivatele.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstUzivatele.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.LstUzivatele.Location = New System.Drawing.Point(0, 32)
        Me.LstUzivatele.Name = "LstUzivatele"
        Me.LstUzivatele.Size = New System.Drawing.Size(713, 389)
        Me.LstUzivatele.TabIndex = 0
        Me.LstUzivatele.UseCompatibleStateImageBehavior = False
        Me.LstUzivatele.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 425
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.Controls.Add(Me.OptVybranaSkupina)
        Me.Panel2.Controls.Add(Me.OptProVsechny)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(713, 32)
        Me.Panel2.TabIndex = 347
        '
        'OptVybranaSkupina
        '
        Me.OptVybranaSkupina.AutoTranslate = True
        Me.OptVybranaSkupina.Location = New System.Drawing.Point(373, 7)
        Me.OptVybranaSkupina.Name = "OptVybranaSkupina"
        Me.OptVybranaSkupina.Size = New System.Drawing.Size(325, 19)
        Me.OptVybranaSkupina.TabIndex = 1
        Me.OptVybranaSkupina.Tag = "<LS:7#>"
        Me.OptVybranaSkupina.Text = "Směrnice pro vybrané osoby"
        Me.OptVybranaSkupina.UseVisualStyleBackColor = True
        '
        'OptProVsechny
        '
        Me.OptProVsechny.AutoTranslate = True
        Me.OptProVsechny.Checked = True
        Me.OptProVsechny.Location = New System.Drawing.Point(20, 7)
        Me.OptProVsechny.Name = "OptProVsechny"
        Me.OptProVsechny.Size = New System.Drawing.Size(325, 19)
        Me.OptProVsechny.TabIndex = 0
        Me.OptProVsechny.TabStop = True
        Me.OptProVsechny.Tag = "<LS:6#>"
        Me.OptProVsechny.Text = "Směrnice pro všechny uživatele a zaměstnance"
        Me.OptProVsechny.UseVisualStyleBackColor = True
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = My.Resources.Resources.Save_16
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.Location = New System.Drawing.Point(557, 521)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(82, 28)
        Me.BtnOK.TabIndex = 278
        Me.BtnOK.Tag = "<LS:9#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(645, 521)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(82, 28)
        Me.BtnStorno.TabIndex = 277
        Me.BtnStorno.Tag = "<LS:10#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Controls.Add(Me.LblUpravil)
        Me.Panel1.Controls.Add(Me.LblVytvoril)
        Me.Panel1.Controls.Add(Me.CboSlozka)
        Me.Panel1.Controls.Add(Me.TxtNazev)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.UltraLabel4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(739, 69)
        Me.Panel1.TabIndex = 346
        '
        'UltraLabel5
        '
        Me.UltraLabel5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(459, 6)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(55, 19)
        Me.UltraLabel5.TabIndex = 353
        Me.UltraLabel5.Tag = "<LS:5#>"
        Me.UltraLabel5.Text = "Složka :"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(80, 6)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(64, 19)
        Me.UltraLabel3.TabIndex = 352
        Me.UltraLabel3.Tag = "<LS:2#>"
        Me.UltraLabel3.Text = "Název :"
        '
        'LblUpravil
        '
        Me.LblUpravil.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblUpravil.AutoTranslate = True
        Me.LblUpravil.Location = New System.Drawing.Point(150, 47)
        Me.LblUpravil.Name = "LblUpravil"
        Me.LblUpravil.Size = New System.Drawing.Size(576, 18)
        Me.LblUpravil.TabIndex = 351
        '
        'LblVytvoril
        '
        Me.LblVytvoril.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblVytvoril.AutoTranslate = True
        Me.LblVytvoril.Location = New System.Drawing.Point(150, 28)
        Me.LblVytvoril.Name = "LblVytvoril"
        Me.LblVytvoril.Size = New System.Drawing.Size(576, 18)
        Me.LblVytvoril.TabIndex = 350
        '
        'CboSlozka
        '
        Me.CboSlozka.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CboSlozka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSlozka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.CboSlozka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboSlozka.Location = New System.Drawing.Point(520, 6)
        Me.CboSlozka.Name = "CboSlozka"
        Me.CboSlozka.Size = New System.Drawing.Size(207, 19)
        Me.CboSlozka.TabIndex = 246
        Me.CboSlozka.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'TxtNazev
        '
        Me.TxtNazev.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtNazev.AutoTranslate = True
        Me.TxtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtNazev.Location = New System.Drawing.Point(150, 6)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(303, 19)
        Me.TxtNazev.TabIndex = 349
        Me.TxtNazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(80, 47)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(64, 18)
        Me.UltraLabel1.TabIndex = 348
        Me.UltraLabel1.Tag = "<LS:4#>"
        Me.UltraLabel1.Text = "Změněno :"
        '
        'UltraLabel2
        '
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(80, 28)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(64, 18)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = "<LS:3#>"
        Me.UltraLabel2.Text = "Vytvořeno :"
        '
        'PictureBox1
        '
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.PictureBox1.ErrorImage = My.Resources.Resources.File_48
        Me.PictureBox1.Image = My.Resources.Resources.File_48
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(74, 67)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.PictureBox1.TabIndex = 344
        Me.PictureBox1.TabStop = False
        '
        'UltraLabel4
        '
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 67)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(739, 2)
        Me.UltraLabel4.TabIndex = 342
        '
        'UTB1
        '
        Me.UTB1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UTB1.AutoTranslate = True
        Me.UTB1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UTB1.Controls.Add(Me.UltraTabSharedControlsPage6)
        Me.UTB1.Controls.Add(Me.UltraTabPageControl6)
        Me.UTB1.Controls.Add(Me.UltraTabPageControl2)
        Me.UTB1.Controls.Add(Me.UltraTabPageControl1)
        Me.UTB1.ImageSize = New System.Drawing.Size(7, 11)
        Me.UTB1.Location = New System.Drawing.Point(12, 75)
        Me.UTB1.Name = "UTB1"
        Me.UTB1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UTB1.ShowButtonSeparators = True
        Me.UTB1.ShowTabListButton = Infragistics.Win.DefaultableBoolean.False
        Me.UTB1.Size = New System.Drawing.Size(715, 440)
        Me.UTB1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2008Toolbox
        Me.UTB1.TabIndex = 379
        UltraTab7.TabPage = Me.UltraTabPageControl6
        UltraTab7.Text = "Obsah směrnice"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Uživatelé"
        UltraTab5.TabPage = Me.UltraTabPageControl1
        UltraTab5.Text = "Přílohy"
        Me.UTB1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab1, UltraTab5})
        Me.UTB1.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        Me.UTB1.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(713, 421)
        '
        'UltraTabSharedControlsPage6
        '
        Me.UltraTabSharedControlsPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage6.Name = "UltraTabSharedControlsPage6"
        Me.UltraTabSharedControlsPage6.Size = New System.Drawing.Size(396, 235)
        '
        'AddSmernice_Fill_Panel
        '
        Me.AddSmernice_Fill_Panel.Controls.Add(Me.ChkRozeslat)
        Me.AddSmernice_Fill_Panel.Controls.Add(Me.UTB1)
        Me.AddSmernice_Fill_Panel.Controls.Add(Me.Panel1)
        Me.AddSmernice_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.AddSmernice_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.AddSmernice_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AddSmernice_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AddSmernice_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.AddSmernice_Fill_Panel.Name = "AddSmernice_Fill_Panel"
        Me.AddSmernice_Fill_Panel.Size = New System.Drawing.Size(739, 561)
        Me.AddSmernice_Fill_Panel.TabIndex = 0
        '
        'ChkRozeslat
        '
        Me.ChkRozeslat.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ChkRozeslat.AutoTranslate = True
        Me.ChkRozeslat.Location = New System.Drawing.Point(13, 529)
        Me.ChkRozeslat.Name = "ChkRozeslat"
        Me.ChkRozeslat.Size = New System.Drawing.Size(398, 20)
        Me.ChkRozeslat.TabIndex = 380
        Me.ChkRozeslat.Tag = "<LS:8#>"
        Me.ChkRozeslat.Text = "Rozeslat informaci o vytvoření nebo změně směrnice komunikátorem"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.FilesDokumenty)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 18)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 421)
        '
        'FilesDokumenty
        '
        Me.FilesDokumenty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesDokumenty.IDDokument = -1
        Me.FilesDokumenty.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.FilesDokumenty.Location = New System.Drawing.Point(0, 0)
        Me.FilesDokumenty.Name = "FilesDokumenty"
        Me.FilesDokumenty.Size = New System.Drawing.Size(713, 421)
        Me.FilesDokumenty.TabIndex = 7
        '
        'AddSmernice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(739, 561)
        Me.Controls.Add(Me.AddSmernice_Fill_Panel)
        Me.Name = "AddSmernice"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:1#>"
        Me.Text = "Upravit směrnici"
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        CType(Me.cboFont, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.CboSlozka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UTB1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UTB1.ResumeLayout(False)
        Me.AddSmernice_Fill_Panel.ResumeLayout(False)
        CType(Me.ChkRozeslat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents TxtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents LblUpravil As Ixleza.Controls.ILabel
    Friend WithEvents LblVytvoril As Ixleza.Controls.ILabel
    Friend WithEvents UTB1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents _UltraTabPageControl7_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl7_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl7_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl7_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CboSlozka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents LstUzivatele As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents OptVybranaSkupina As Ixleza.Controls.IStandardOption
    Friend WithEvents OptProVsechny As Ixleza.Controls.IStandardOption
    Friend WithEvents AddSmernice_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents ChkRozeslat As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents _UltraTabPageControl6_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager2 As Ixleza.Controls.IToolbar
    Friend WithEvents _UltraTabPageControl6_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl6_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl6_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents cboFont As Infragistics.Win.UltraWinEditors.UltraFontNameEditor
    Friend WithEvents CtlRTFEditor1 As Core.ctlRTFEditor
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents FilesDokumenty As Core.FilesView
End Class
