<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlBonusInfo
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim ColumnHeader1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ColumnHeader2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 1")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ColumnHeader3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ColumnHeader4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 1")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim Add As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Edit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Refresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Add1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Delete1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Edit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Refresh1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim mnPopUp As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim Add2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Edit2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim OpenDocument As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenDocument")
        Dim Refresh2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim OpenDocument1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenDocument")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim btn1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Profil")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstPrehledBodu = New Ixleza.Controls.IListView
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lstPohyby = New Ixleza.Controls.IListView
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblBonusCerpany = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.lblBonusCelkem = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.lblBonusDispozice = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.btnPocatecniStav = New Ixleza.Controls.IStandardButton
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnClear = New Ixleza.Controls.IStandardButton
        Me.cboProfilBonusBodu = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.optPocitatProfil = New Ixleza.Controls.IStandardOption
        Me.optPocitatZakladni = New Ixleza.Controls.IStandardOption
        Me.optNepocitat = New Ixleza.Controls.IStandardOption
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.lstPrehledBodu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.lstPohyby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.cboProfilBonusBodu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.lstPrehledBodu)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(562, 261)
        '
        'lstPrehledBodu
        '
        Me.lstPrehledBodu.AutoTranslate = True
        Me.lstPrehledBodu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstPrehledBodu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPrehledBodu.Location = New System.Drawing.Point(0, 0)
        Me.lstPrehledBodu.MainColumn.Text = "Období"
        Me.lstPrehledBodu.Name = "lstPrehledBodu"
        Me.lstPrehledBodu.Size = New System.Drawing.Size(562, 261)
        ColumnHeader1.Key = "SubItemColumn 0"
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.TextHAlignAsString = "Right"
        ColumnHeader1.SubItemAppearance = Appearance1
        ColumnHeader1.Text = "Získané body"
        ColumnHeader2.Key = "SubItemColumn 1"
        Appearance8.TextHAlignAsString = "Right"
        ColumnHeader2.SubItemAppearance = Appearance8
        ColumnHeader2.Text = "Platnost do"
        Me.lstPrehledBodu.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {ColumnHeader1, ColumnHeader2})
        Me.lstPrehledBodu.TabIndex = 17
        Me.lstPrehledBodu.Text = "UltraListView1"
        Me.lstPrehledBodu.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstPrehledBodu.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstPrehledBodu.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstPrehledBodu.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(562, 261)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lstPohyby)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(562, 261)
        Me.Panel2.TabIndex = 19
        '
        'lstPohyby
        '
        Me.lstPohyby.AutoTranslate = True
        Me.lstPohyby.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.lstPohyby, "mnPopUp")
        Me.lstPohyby.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPohyby.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Extended
        Me.lstPohyby.Location = New System.Drawing.Point(0, 30)
        Me.lstPohyby.MainColumn.Text = "Popis čerpání"
        Me.lstPohyby.Name = "lstPohyby"
        Me.lstPohyby.Size = New System.Drawing.Size(562, 231)
        ColumnHeader3.Key = "SubItemColumn 0"
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.TextHAlignAsString = "Right"
        ColumnHeader3.SubItemAppearance = Appearance2
        ColumnHeader3.Text = "Čerpané body"
        ColumnHeader4.Key = "SubItemColumn 1"
        Appearance3.TextHAlignAsString = "Right"
        ColumnHeader4.SubItemAppearance = Appearance3
        ColumnHeader4.Text = "Datum čerpání"
        Me.lstPohyby.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {ColumnHeader3, ColumnHeader4})
        Me.lstPohyby.TabIndex = 18
        Me.lstPohyby.Text = "UltraListView1"
        Me.lstPohyby.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstPohyby.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstPohyby.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstPohyby.ViewSettingsDetails.FullRowSelect = True
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.Color.Black
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 30)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 231)
        Me._Panel2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.Appearance = Appearance18
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel2
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.PropertyPageBackground
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance19
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2000
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        Refresh.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add, Edit, Delete, Refresh})
        UltraToolbar1.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndTextOnly
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Standard
        Appearance21.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.ToolAppearance = Appearance21
        Appearance22.Image = My.Resources.Resources._New
        Add1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        Add1.SharedPropsInternal.Caption = "Nové čerpání"
        Appearance23.Image = My.Resources.Resources.Delete
        Delete1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        Delete1.SharedPropsInternal.Caption = "Odstranit"
        Appearance24.Image = My.Resources.Resources.Edit
        Edit1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        Edit1.SharedPropsInternal.Caption = "Upravit"
        Appearance25.Image = My.Resources.Resources.Refresh_16
        Refresh1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        Refresh1.SharedPropsInternal.Caption = "Aktualizovat"
        mnPopUp.SharedPropsInternal.Caption = "mnPopUp"
        Edit2.InstanceProps.IsFirstInGroup = True
        OpenDocument.InstanceProps.IsFirstInGroup = True
        Refresh2.InstanceProps.IsFirstInGroup = True
        mnPopUp.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add2, Edit2, Delete2, OpenDocument, Refresh2})
        Appearance4.Image = My.Resources.Resources.Shortcut_16
        OpenDocument1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        OpenDocument1.SharedPropsInternal.Caption = "Otevřít doklad s čerpáním"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add1, Delete1, Edit1, Refresh1, mnPopUp, OpenDocument1})
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.Color.Black
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(562, 30)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 231)
        Me._Panel2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.Color.Black
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 261)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(562, 0)
        Me._Panel2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.Color.Black
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(562, 30)
        Me._Panel2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(562, 261)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblBonusCerpany)
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.lblBonusCelkem)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Controls.Add(Me.lblBonusDispozice)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(5, 381)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(564, 73)
        Me.Panel1.TabIndex = 413
        '
        'lblBonusCerpany
        '
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.TextHAlignAsString = "Right"
        Me.lblBonusCerpany.Appearance = Appearance6
        Me.lblBonusCerpany.AutoTranslate = True
        Me.lblBonusCerpany.Location = New System.Drawing.Point(346, 49)
        Me.lblBonusCerpany.Name = "lblBonusCerpany"
        Me.lblBonusCerpany.Padding = New System.Drawing.Size(2, 0)
        Me.lblBonusCerpany.Size = New System.Drawing.Size(215, 19)
        Me.lblBonusCerpany.TabIndex = 5
        Me.lblBonusCerpany.Text = "0"
        '
        'UltraLabel5
        '
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(3, 49)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(182, 19)
        Me.UltraLabel5.TabIndex = 4
        Me.UltraLabel5.Text = "Bonusové body vyčerpané :"
        '
        'lblBonusCelkem
        '
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.Name = "Tahoma"
        Appearance10.TextHAlignAsString = "Right"
        Me.lblBonusCelkem.Appearance = Appearance10
        Me.lblBonusCelkem.AutoTranslate = True
        Me.lblBonusCelkem.Location = New System.Drawing.Point(346, 31)
        Me.lblBonusCelkem.Name = "lblBonusCelkem"
        Me.lblBonusCelkem.Padding = New System.Drawing.Size(2, 0)
        Me.lblBonusCelkem.Size = New System.Drawing.Size(215, 16)
        Me.lblBonusCelkem.TabIndex = 3
        Me.lblBonusCelkem.Text = "0"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(3, 31)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(182, 16)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Text = "Bonusové body celkem :"
        '
        'lblBonusDispozice
        '
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.Name = "Tahoma"
        Appearance11.FontData.SizeInPoints = 14.0!
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblBonusDispozice.Appearance = Appearance11
        Me.lblBonusDispozice.AutoTranslate = True
        Me.lblBonusDispozice.Location = New System.Drawing.Point(346, 3)
        Me.lblBonusDispozice.Name = "lblBonusDispozice"
        Me.lblBonusDispozice.Size = New System.Drawing.Size(215, 27)
        Me.lblBonusDispozice.TabIndex = 1
        Me.lblBonusDispozice.Text = "0"
        '
        'UltraLabel1
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance12
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(182, 27)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Bonusové body k dispozici :"
        '
        'btnPocatecniStav
        '
        Me.btnPocatecniStav.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.Image = My.Resources.Resources.Import_16
        Me.btnPocatecniStav.Appearance = Appearance7
        Me.btnPocatecniStav.AutoTranslate = True
        Me.btnPocatecniStav.Location = New System.Drawing.Point(315, 7)
        Me.btnPocatecniStav.Name = "btnPocatecniStav"
        Me.btnPocatecniStav.Size = New System.Drawing.Size(116, 26)
        Me.btnPocatecniStav.TabIndex = 6
        Me.btnPocatecniStav.Text = "Počáteční stav"
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance13.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.RadialGradientCenter
        Appearance13.BorderColor = System.Drawing.Color.DarkGray
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance14
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance15.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.PropertyPageBackground
        Appearance15.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance15
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl7)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 85)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(564, 296)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.RoundedAutoForm
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance16
        Me.tbPhones_Customer.TabIndex = 414
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "HomePage"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Bonusové body (získané)"
        UltraTab2.Key = "Manager"
        UltraTab2.TabPage = Me.UltraTabPageControl8
        UltraTab2.Text = "Bonusové body (využité)"
        UltraTab3.Key = "Email"
        UltraTab3.TabPage = Me.UltraTabPageControl7
        UltraTab3.Text = "Bonusové smlouvy"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(562, 261)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnClear)
        Me.Panel3.Controls.Add(Me.btnPocatecniStav)
        Me.Panel3.Controls.Add(Me.cboProfilBonusBodu)
        Me.Panel3.Controls.Add(Me.optPocitatProfil)
        Me.Panel3.Controls.Add(Me.optPocitatZakladni)
        Me.Panel3.Controls.Add(Me.optNepocitat)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(5, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(564, 80)
        Me.Panel3.TabIndex = 415
        '
        'btnClear
        '
        Me.btnClear.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.Image = My.Resources.Resources.close_16_a
        Me.btnClear.Appearance = Appearance9
        Me.btnClear.AutoTranslate = True
        Me.btnClear.Location = New System.Drawing.Point(437, 7)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(116, 26)
        Me.btnClear.TabIndex = 244
        Me.btnClear.Text = "Vymazat body"
        '
        'cboProfilBonusBodu
        '
        Me.cboProfilBonusBodu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BorderColor = System.Drawing.Color.Silver
        Me.cboProfilBonusBodu.Appearance = Appearance17
        Me.cboProfilBonusBodu.BackColor = System.Drawing.Color.White
        Me.cboProfilBonusBodu.BorderStyle = Infragistics.Win.UIElementBorderStyle.RaisedSoft
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.cboProfilBonusBodu.ButtonAppearance = Appearance20
        Appearance5.TextHAlignAsString = "Center"
        btn1.Appearance = Appearance5
        btn1.Key = "Profil"
        btn1.Text = "Profily"
        Me.cboProfilBonusBodu.ButtonsRight.Add(btn1)
        Me.cboProfilBonusBodu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cboProfilBonusBodu.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboProfilBonusBodu.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        Me.cboProfilBonusBodu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboProfilBonusBodu.Location = New System.Drawing.Point(229, 51)
        Me.cboProfilBonusBodu.Name = "cboProfilBonusBodu"
        Me.cboProfilBonusBodu.Size = New System.Drawing.Size(324, 19)
        Me.cboProfilBonusBodu.TabIndex = 243
        '
        'optPocitatProfil
        '
        Me.optPocitatProfil.AutoTranslate = True
        Me.optPocitatProfil.Location = New System.Drawing.Point(7, 51)
        Me.optPocitatProfil.Name = "optPocitatProfil"
        Me.optPocitatProfil.Size = New System.Drawing.Size(216, 20)
        Me.optPocitatProfil.TabIndex = 10
        Me.optPocitatProfil.TabStop = True
        Me.optPocitatProfil.Text = "Počítat bonusové body podle profilu"
        Me.optPocitatProfil.UseVisualStyleBackColor = True
        '
        'optPocitatZakladni
        '
        Me.optPocitatZakladni.AutoTranslate = True
        Me.optPocitatZakladni.Location = New System.Drawing.Point(7, 29)
        Me.optPocitatZakladni.Name = "optPocitatZakladni"
        Me.optPocitatZakladni.Size = New System.Drawing.Size(314, 20)
        Me.optPocitatZakladni.TabIndex = 9
        Me.optPocitatZakladni.TabStop = True
        Me.optPocitatZakladni.Text = "Počítat bonusové body podle nastavení systému"
        Me.optPocitatZakladni.UseVisualStyleBackColor = True
        '
        'optNepocitat
        '
        Me.optNepocitat.AutoTranslate = True
        Me.optNepocitat.Location = New System.Drawing.Point(7, 7)
        Me.optNepocitat.Name = "optNepocitat"
        Me.optNepocitat.Size = New System.Drawing.Size(236, 20)
        Me.optNepocitat.TabIndex = 8
        Me.optNepocitat.TabStop = True
        Me.optNepocitat.Text = "Počítání bonusových bodů je vypnuto"
        Me.optNepocitat.UseVisualStyleBackColor = True
        '
        'ctlBonusInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.tbPhones_Customer)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Name = "ctlBonusInfo"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.Size = New System.Drawing.Size(574, 459)
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.lstPrehledBodu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.lstPohyby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.cboProfilBonusBodu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstPrehledBodu As Ixleza.Controls.IListView
    Friend WithEvents lstPohyby As Ixleza.Controls.IListView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblBonusCerpany As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents lblBonusCelkem As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblBonusDispozice As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents btnPocatecniStav As Ixleza.Controls.IStandardButton
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents optPocitatProfil As Ixleza.Controls.IStandardOption
    Friend WithEvents optPocitatZakladni As Ixleza.Controls.IStandardOption
    Friend WithEvents optNepocitat As Ixleza.Controls.IStandardOption
    Friend WithEvents cboProfilBonusBodu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnClear As Ixleza.Controls.IStandardButton
End Class
