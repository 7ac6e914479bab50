<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendMultiEmail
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
        Dim ComponentResourceManager As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSendMultiEmail))
        Dim ToolsAttach As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolsAttach")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUpAttach")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("TypO")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("TypA")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("TypT")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.HtmlEditor1 = New Ixleza.HTML.Editor.HTMLEditor
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.pnPrilohy = New System.Windows.Forms.Panel
        Me.lstAttachments = New Ixleza.Controls.IListView
        Me._pnPrilohy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._pnPrilohy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._pnPrilohy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.chkAdminCopy = New Ixleza.Controls.IStandardCheckBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cboFrom = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblSender = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.txtPredmet = New Ixleza.Controls.ITextEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.lstPrijemci = New Ixleza.Controls.IListView
        Me.pnPrijemci = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.IGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.btnSendTestEmail = New Ixleza.Controls.IStandardButton
        Me.txtTestEmail = New Ixleza.Controls.ITextEditor
        Me.chkObchodni = New Ixleza.Controls.IStandardCheckBox
        Me.chkTechnicke = New Ixleza.Controls.IStandardCheckBox
        Me.chkAdministrativni = New Ixleza.Controls.IStandardCheckBox
        Me.OptVybrane = New Ixleza.Controls.IStandardOption
        Me.OptVsechny = New Ixleza.Controls.IStandardOption
        Me.UltraSplitter2 = New Infragistics.Win.Misc.UltraSplitter
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.pnPrilohy.SuspendLayout()
        CType(Me.lstAttachments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.chkAdminCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.cboFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPredmet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstPrijemci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPrijemci.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IGroupBox1.SuspendLayout()
        CType(Me.txtTestEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkObchodni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTechnicke, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAdministrativni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.HtmlEditor1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(679, 346)
        '
        'HtmlEditor1
        '
        Me.HtmlEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlEditor1.DocumentBody = Nothing
        Me.HtmlEditor1.DocumentHTML = ComponentResourceManager.GetString("HtmlEditor1.DocumentHTML")
        Me.HtmlEditor1.DocumentTitle = ""
        Me.HtmlEditor1.Language = Ixleza.HTML.Editor.HTMLEditor.Lang.cs
        Me.HtmlEditor1.Location = New System.Drawing.Point(0, 0)
        Me.HtmlEditor1.Name = "HtmlEditor1"
        Me.HtmlEditor1.ShowBtnAlignCenter = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnAlignLeft = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnAlignRight = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnBodyStyle = Ixleza.HTML.Editor.HTMLEditor.Visibility.hidden
        Me.HtmlEditor1.ShowBtnBold = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnCopy = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnCut = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnEditSource = Ixleza.HTML.Editor.HTMLEditor.Visibility.hidden
        Me.HtmlEditor1.ShowBtnFontColor = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnFormatReset = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnHighlightColor = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnHorizontalRule = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnHyperlink = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnImage = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnIndent = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnItalic = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnNew = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnOpen = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnOrderedList = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnOutdent = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnPaste = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnPrint = Ixleza.HTML.Editor.HTMLEditor.Visibility.hidden
        Me.HtmlEditor1.ShowBtnRedo = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnSave = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnSpellCheck = Ixleza.HTML.Editor.HTMLEditor.Visibility.hidden
        Me.HtmlEditor1.ShowBtnStrikeThrough = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnSubscript = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnSuperScript = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnTable = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnUnderline = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnUndo = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowBtnUnOrderedList = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowCmbFontName = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.ShowCmbTitleInsert = Ixleza.HTML.Editor.HTMLEditor.Visibility.visible
        Me.HtmlEditor1.Size = New System.Drawing.Size(679, 346)
        Me.HtmlEditor1.TabIndex = 439
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.pnPrilohy)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(679, 346)
        '
        'pnPrilohy
        '
        Me.pnPrilohy.Controls.Add(Me.lstAttachments)
        Me.pnPrilohy.Controls.Add(Me._pnPrilohy_Toolbars_Dock_Area_Left)
        Me.pnPrilohy.Controls.Add(Me._pnPrilohy_Toolbars_Dock_Area_Right)
        Me.pnPrilohy.Controls.Add(Me._pnPrilohy_Toolbars_Dock_Area_Bottom)
        Me.pnPrilohy.Controls.Add(Me._pnPrilohy_Toolbars_Dock_Area_Top)
        Me.pnPrilohy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnPrilohy.Location = New System.Drawing.Point(0, 0)
        Me.pnPrilohy.Name = "pnPrilohy"
        Me.pnPrilohy.Size = New System.Drawing.Size(679, 346)
        Me.pnPrilohy.TabIndex = 436
        '
        'lstAttachments
        '
        Me.lstAttachments.AutoTranslate = True
        Me.lstAttachments.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.lstAttachments, "mnPopUpAttach")
        Me.lstAttachments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstAttachments.Location = New System.Drawing.Point(0, 25)
        Me.lstAttachments.MainColumn.Text = "Příloha"
        Me.lstAttachments.Name = "lstAttachments"
        Me.lstAttachments.Size = New System.Drawing.Size(679, 321)
        Me.lstAttachments.TabIndex = 0
        Me.lstAttachments.Text = "UltraListView1"
        Me.lstAttachments.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstAttachments.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.HeaderAndData
        Me.lstAttachments.ViewSettingsDetails.ColumnAutoSizeMode = Infragistics.Win.UltraWinListView.ColumnAutoSizeMode.FillRemainingSpace
        Me.lstAttachments.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        '
        '_pnPrilohy_Toolbars_Dock_Area_Left
        '
        Me._pnPrilohy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPrilohy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnPrilohy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnPrilohy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPrilohy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._pnPrilohy_Toolbars_Dock_Area_Left.Name = "_pnPrilohy_Toolbars_Dock_Area_Left"
        Me._pnPrilohy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 321)
        Me._pnPrilohy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.pnPrilohy
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        ToolsAttach.DockedColumn = 0
        ToolsAttach.DockedRow = 0
        ToolsAttach.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8})
        ToolsAttach.Text = "ToolsAttach"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {ToolsAttach})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Appearance10.Image = Global.IxleZa.Email.My.Resources.Resources.Sklad_Plus_16
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool9.SharedPropsInternal.Caption = "Přidat"
        ButtonTool9.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool9.SharedPropsInternal.Tag = "<LS:6#>"
        Appearance11.Image = Global.IxleZa.Email.My.Resources.Resources.Document_Delete
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool10.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool10.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool10.SharedPropsInternal.Tag = "<LS:7#>"
        PopupMenuTool1.SharedPropsInternal.Caption = "mnPopUpAttach"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool11, ButtonTool12})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, PopupMenuTool1})
        '
        '_pnPrilohy_Toolbars_Dock_Area_Right
        '
        Me._pnPrilohy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPrilohy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnPrilohy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnPrilohy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPrilohy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(679, 25)
        Me._pnPrilohy_Toolbars_Dock_Area_Right.Name = "_pnPrilohy_Toolbars_Dock_Area_Right"
        Me._pnPrilohy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 321)
        Me._pnPrilohy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnPrilohy_Toolbars_Dock_Area_Bottom
        '
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 346)
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.Name = "_pnPrilohy_Toolbars_Dock_Area_Bottom"
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(679, 0)
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnPrilohy_Toolbars_Dock_Area_Top
        '
        Me._pnPrilohy_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPrilohy_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._pnPrilohy_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnPrilohy_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPrilohy_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnPrilohy_Toolbars_Dock_Area_Top.Name = "_pnPrilohy_Toolbars_Dock_Area_Top"
        Me._pnPrilohy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(679, 25)
        Me._pnPrilohy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 504)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1092, 44)
        Me.Panel6.TabIndex = 2
        '
        'UltraLabel7
        '
        Appearance17.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance17.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance17
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1092, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(1008, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:10#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(930, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:9#>"
        Me.BtnOK.Text = "Odeslat"
        '
        'chkAdminCopy
        '
        Me.chkAdminCopy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAdminCopy.AutoTranslate = True
        Me.chkAdminCopy.Location = New System.Drawing.Point(324, 13)
        Me.chkAdminCopy.Name = "chkAdminCopy"
        Me.chkAdminCopy.Size = New System.Drawing.Size(355, 20)
        Me.chkAdminCopy.TabIndex = 9
        Me.chkAdminCopy.Tag = "<LS:11#>"
        Me.chkAdminCopy.Text = "Odeslat informační kopii na osobní email"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkAdminCopy)
        Me.Panel2.Controls.Add(Me.cboFrom)
        Me.Panel2.Controls.Add(Me.lblSender)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.txtPredmet)
        Me.Panel2.Controls.Add(Me.UltraLabel5)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 42)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(691, 71)
        Me.Panel2.TabIndex = 1
        '
        'cboFrom
        '
        Me.cboFrom.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboFrom.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboFrom.Location = New System.Drawing.Point(95, 12)
        Me.cboFrom.Name = "cboFrom"
        Me.cboFrom.Size = New System.Drawing.Size(223, 21)
        Me.cboFrom.TabIndex = 11
        '
        'lblSender
        '
        Appearance22.TextHAlignAsString = "Right"
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblSender.Appearance = Appearance22
        Me.lblSender.AutoTranslate = True
        Me.lblSender.Location = New System.Drawing.Point(10, 12)
        Me.lblSender.Name = "lblSender"
        Me.lblSender.Size = New System.Drawing.Size(79, 21)
        Me.lblSender.TabIndex = 10
        Me.lblSender.Tag = "<LS:1#>"
        Me.lblSender.Text = "Odesílatel:"
        '
        'UltraLabel2
        '
        Appearance23.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance23.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel2.Appearance = Appearance23
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 70)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(691, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtPredmet
        '
        Me.txtPredmet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPredmet.AutoTranslate = True
        Me.txtPredmet.Location = New System.Drawing.Point(95, 37)
        Me.txtPredmet.Name = "txtPredmet"
        Me.txtPredmet.Size = New System.Drawing.Size(584, 21)
        Me.txtPredmet.TabIndex = 3
        '
        'UltraLabel5
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance18
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(10, 37)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(79, 21)
        Me.UltraLabel5.TabIndex = 2
        Me.UltraLabel5.Tag = "<LS:4#>"
        Me.UltraLabel5.Text = "Předmět:"
        '
        'lstPrijemci
        '
        Me.lstPrijemci.AutoTranslate = True
        Me.lstPrijemci.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstPrijemci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPrijemci.Location = New System.Drawing.Point(0, 168)
        Me.lstPrijemci.MainColumn.Text = "Příjemci"
        Me.lstPrijemci.Name = "lstPrijemci"
        Me.lstPrijemci.Size = New System.Drawing.Size(395, 294)
        UltraListViewSubItemColumn4.AutoSizeMode = Infragistics.Win.UltraWinListView.ColumnAutoSizeMode.HeaderOnly
        Appearance19.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn4.HeaderAppearance = Appearance19
        UltraListViewSubItemColumn4.Key = "TypO"
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        UltraListViewSubItemColumn4.SubItemAppearance = Appearance3
        UltraListViewSubItemColumn4.Text = "O"
        UltraListViewSubItemColumn4.Width = 20
        UltraListViewSubItemColumn5.AutoSizeMode = Infragistics.Win.UltraWinListView.ColumnAutoSizeMode.HeaderOnly
        Appearance4.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn5.HeaderAppearance = Appearance4
        UltraListViewSubItemColumn5.Key = "TypA"
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        UltraListViewSubItemColumn5.SubItemAppearance = Appearance7
        UltraListViewSubItemColumn5.Text = "A"
        UltraListViewSubItemColumn5.Width = 20
        UltraListViewSubItemColumn6.AutoSizeMode = Infragistics.Win.UltraWinListView.ColumnAutoSizeMode.HeaderOnly
        Appearance8.TextHAlignAsString = "Center"
        UltraListViewSubItemColumn6.HeaderAppearance = Appearance8
        UltraListViewSubItemColumn6.Key = "TypT"
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        UltraListViewSubItemColumn6.SubItemAppearance = Appearance15
        UltraListViewSubItemColumn6.Text = "T"
        UltraListViewSubItemColumn6.Width = 20
        Me.lstPrijemci.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn4, UltraListViewSubItemColumn5, UltraListViewSubItemColumn6})
        Me.lstPrijemci.TabIndex = 1
        Me.lstPrijemci.Tag = ""
        Me.lstPrijemci.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstPrijemci.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.HeaderAndData
        Me.lstPrijemci.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstPrijemci.ViewSettingsDetails.ColumnAutoSizeMode = Infragistics.Win.UltraWinListView.ColumnAutoSizeMode.FillRemainingSpace
        Me.lstPrijemci.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        '
        'pnPrijemci
        '
        Me.pnPrijemci.Controls.Add(Me.lstPrijemci)
        Me.pnPrijemci.Controls.Add(Me.Panel3)
        Me.pnPrijemci.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPrijemci.Location = New System.Drawing.Point(697, 42)
        Me.pnPrijemci.Name = "pnPrijemci"
        Me.pnPrijemci.Size = New System.Drawing.Size(395, 462)
        Me.pnPrijemci.TabIndex = 437
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.IGroupBox1)
        Me.Panel3.Controls.Add(Me.chkObchodni)
        Me.Panel3.Controls.Add(Me.chkTechnicke)
        Me.Panel3.Controls.Add(Me.chkAdministrativni)
        Me.Panel3.Controls.Add(Me.OptVybrane)
        Me.Panel3.Controls.Add(Me.OptVsechny)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(395, 168)
        Me.Panel3.TabIndex = 2
        '
        'IGroupBox1
        '
        Me.IGroupBox1.AutoTranslate = True
        Me.IGroupBox1.Controls.Add(Me.btnSendTestEmail)
        Me.IGroupBox1.Controls.Add(Me.txtTestEmail)
        Me.IGroupBox1.Location = New System.Drawing.Point(8, 8)
        Me.IGroupBox1.Name = "IGroupBox1"
        Me.IGroupBox1.Size = New System.Drawing.Size(376, 64)
        Me.IGroupBox1.TabIndex = 15
        Me.IGroupBox1.Text = "Testovací e-mail"
        '
        'btnSendTestEmail
        '
        Me.btnSendTestEmail.AutoTranslate = True
        Me.btnSendTestEmail.Location = New System.Drawing.Point(288, 23)
        Me.btnSendTestEmail.Name = "btnSendTestEmail"
        Me.btnSendTestEmail.Size = New System.Drawing.Size(72, 24)
        Me.btnSendTestEmail.TabIndex = 1
        Me.btnSendTestEmail.Text = "Odeslat"
        '
        'txtTestEmail
        '
        Me.txtTestEmail.AutoTranslate = True
        Me.txtTestEmail.Location = New System.Drawing.Point(16, 24)
        Me.txtTestEmail.Name = "txtTestEmail"
        Me.txtTestEmail.Size = New System.Drawing.Size(256, 21)
        Me.txtTestEmail.TabIndex = 0
        '
        'chkObchodni
        '
        Me.chkObchodni.AutoTranslate = True
        Me.chkObchodni.Checked = True
        Me.chkObchodni.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkObchodni.Location = New System.Drawing.Point(44, 136)
        Me.chkObchodni.Name = "chkObchodni"
        Me.chkObchodni.Size = New System.Drawing.Size(97, 21)
        Me.chkObchodni.TabIndex = 14
        Me.chkObchodni.Text = "Obchodní"
        '
        'chkTechnicke
        '
        Me.chkTechnicke.AutoTranslate = True
        Me.chkTechnicke.Checked = True
        Me.chkTechnicke.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTechnicke.Location = New System.Drawing.Point(264, 136)
        Me.chkTechnicke.Name = "chkTechnicke"
        Me.chkTechnicke.Size = New System.Drawing.Size(111, 21)
        Me.chkTechnicke.TabIndex = 13
        Me.chkTechnicke.Text = "Technický"
        '
        'chkAdministrativni
        '
        Me.chkAdministrativni.AutoTranslate = True
        Me.chkAdministrativni.Checked = True
        Me.chkAdministrativni.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAdministrativni.Location = New System.Drawing.Point(147, 136)
        Me.chkAdministrativni.Name = "chkAdministrativni"
        Me.chkAdministrativni.Size = New System.Drawing.Size(111, 21)
        Me.chkAdministrativni.TabIndex = 12
        Me.chkAdministrativni.Text = "Administrativní"
        '
        'OptVybrane
        '
        Me.OptVybrane.AutoTranslate = True
        Me.OptVybrane.Location = New System.Drawing.Point(23, 109)
        Me.OptVybrane.Name = "OptVybrane"
        Me.OptVybrane.Size = New System.Drawing.Size(144, 21)
        Me.OptVybrane.TabIndex = 11
        Me.OptVybrane.Text = "Filtrovat kontakty"
        Me.OptVybrane.UseVisualStyleBackColor = True
        '
        'OptVsechny
        '
        Me.OptVsechny.AutoTranslate = True
        Me.OptVsechny.Checked = True
        Me.OptVsechny.Location = New System.Drawing.Point(23, 84)
        Me.OptVsechny.Name = "OptVsechny"
        Me.OptVsechny.Size = New System.Drawing.Size(360, 21)
        Me.OptVsechny.TabIndex = 10
        Me.OptVsechny.TabStop = True
        Me.OptVsechny.Text = "Zobrazit všechny kontakty"
        Me.OptVsechny.UseVisualStyleBackColor = True
        '
        'UltraSplitter2
        '
        Me.UltraSplitter2.BackColor = System.Drawing.SystemColors.Control
        Me.UltraSplitter2.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraSplitter2.Location = New System.Drawing.Point(691, 42)
        Me.UltraSplitter2.Name = "UltraSplitter2"
        Me.UltraSplitter2.RestoreExtent = 6
        Me.UltraSplitter2.Size = New System.Drawing.Size(6, 462)
        Me.UltraSplitter2.TabIndex = 438
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.tbPhones_Customer)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 113)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(691, 391)
        Me.Panel1.TabIndex = 441
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance24.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance24.BackColor2 = System.Drawing.Color.White
        Appearance24.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance24.BorderColor = System.Drawing.Color.DarkGray
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance24
        Appearance51.BackColor = System.Drawing.SystemColors.Control
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance51
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance14.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance14
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.tbPhones_Customer.Size = New System.Drawing.Size(681, 381)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Hot
        Appearance55.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance55
        Me.tbPhones_Customer.TabIndex = 1
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab6.Key = "LineState"
        UltraTab6.TabPage = Me.UltraTabPageControl2
        UltraTab6.Text = "Obsah emailu"
        UltraTab7.Key = "LineLastCalls"
        UltraTab7.TabPage = Me.UltraTabPageControl6
        UltraTab7.Text = "Přílohy (soubory)"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab7})
        Me.tbPhones_Customer.TabStop = False
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(679, 346)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Odeslání emailu"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Global.IxleZa.Email.My.Resources.Resources.Email_Add
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1092, 42)
        Me.ICaptionEditForm1.TabIndex = 440
        '
        'frmSendMultiEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1092, 548)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.UltraSplitter2)
        Me.Controls.Add(Me.pnPrijemci)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmSendMultiEmail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email (hromadný)"
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.pnPrilohy.ResumeLayout(False)
        CType(Me.lstAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkAdminCopy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPredmet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstPrijemci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPrijemci.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.IGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IGroupBox1.ResumeLayout(False)
        Me.IGroupBox1.PerformLayout()
        CType(Me.txtTestEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkObchodni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkTechnicke, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAdministrativni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents pnPrilohy As System.Windows.Forms.Panel
    Friend WithEvents lstAttachments As Ixleza.Controls.IListView
    Friend WithEvents txtPredmet As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents _pnPrilohy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _pnPrilohy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnPrilohy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnPrilohy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents lblSender As Ixleza.Controls.ILabel
    Friend WithEvents cboFrom As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents pnPrijemci As System.Windows.Forms.Panel
    Friend WithEvents lstPrijemci As Ixleza.Controls.IListView
    Friend WithEvents UltraSplitter2 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents chkAdminCopy As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents HtmlEditor1 As Ixleza.HTML.Editor.HTMLEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkObchodni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkTechnicke As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkAdministrativni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents OptVybrane As Ixleza.Controls.IStandardOption
    Friend WithEvents OptVsechny As Ixleza.Controls.IStandardOption
    Friend WithEvents IGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents btnSendTestEmail As Ixleza.Controls.IStandardButton
    Friend WithEvents txtTestEmail As Ixleza.Controls.ITextEditor
End Class
