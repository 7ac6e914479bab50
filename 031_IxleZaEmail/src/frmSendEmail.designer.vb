<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendEmail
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolsAttach")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ResourceManager2 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSendEmail))
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUpAttach")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.HtmlEditor1 = New Ixleza.HTML.Editor.HTMLEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboFrom = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSender = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.txtPredmet = New Ixleza.Controls.ITextEditor()
        Me.txtKopie = New Ixleza.Controls.ITextEditor()
        Me.txtPrijemce = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.pnPrilohy = New System.Windows.Forms.Panel()
        Me.lstAttachments = New Ixleza.Controls.IListView()
        Me._pnPrilohy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._pnPrilohy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnPrilohy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.Panel6.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.cboFrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPredmet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrijemce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnPrilohy.SuspendLayout()
        CType(Me.lstAttachments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 417)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(912, 44)
        Me.Panel6.TabIndex = 2
        '
        'UltraLabel7
        '
        Appearance6.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance6.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance6
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(912, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(828, 10)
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
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(750, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:9#>"
        Me.BtnOK.Text = "Odeslat"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.HtmlEditor1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 167)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(655, 250)
        Me.Panel1.TabIndex = 431
        '
        'HtmlEditor1
        '
        Me.HtmlEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlEditor1.DocumentHTML = ResourceManager2.GetString("HtmlEditor1.DocumentHTML")
        Me.HtmlEditor1.DocumentTitle = ""
        Me.HtmlEditor1.Language = Ixleza.HTML.Editor.HTMLEditor.Lang.czech
        Me.HtmlEditor1.Location = New System.Drawing.Point(0, 0)
        Me.HtmlEditor1.Name = "HtmlEditor1"
        Me.HtmlEditor1.ShowBtnAlignCenter = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnAlignLeft = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnAlignRight = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnBodyStyle = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnBold = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnCopy = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnCut = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnEditSource = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnFontColor = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnFormatReset = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnHighlightColor = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnHorizontalRule = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnHyperlink = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnImage = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnIndent = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnItalic = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnNew = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnOpen = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnOrderedList = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnOutdent = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnPaste = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnPrint = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnRedo = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnSave = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnSpellCheck = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnStrikeThrough = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnSubscript = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnSuperScript = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnTable = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnUnderline = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnUndo = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowBtnUnOrderedList = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowCmbFontName = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.ShowCmbTitleInsert = Ixleza.HTML.Editor.HTMLEditor.Visibility.Show
        Me.HtmlEditor1.Size = New System.Drawing.Size(655, 250)
        Me.HtmlEditor1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.cboFrom)
        Me.Panel2.Controls.Add(Me.lblSender)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.txtPredmet)
        Me.Panel2.Controls.Add(Me.txtKopie)
        Me.Panel2.Controls.Add(Me.txtPrijemce)
        Me.Panel2.Controls.Add(Me.UltraLabel5)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(655, 119)
        Me.Panel2.TabIndex = 1
        '
        'cboFrom
        '
        Me.cboFrom.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboFrom.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboFrom.Location = New System.Drawing.Point(95, 12)
        Me.cboFrom.Name = "cboFrom"
        Me.cboFrom.Size = New System.Drawing.Size(223, 21)
        Me.cboFrom.TabIndex = 11
        '
        'lblSender
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblSender.Appearance = Appearance20
        Me.lblSender.Location = New System.Drawing.Point(10, 12)
        Me.lblSender.Name = "lblSender"
        Me.lblSender.Size = New System.Drawing.Size(79, 21)
        Me.lblSender.TabIndex = 10
        Me.lblSender.Tag = "<LS:1#>"
        Me.lblSender.Text = "Odesílatel:"
        '
        'UltraLabel2
        '
        Appearance18.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance18.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel2.Appearance = Appearance18
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 118)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(655, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtPredmet
        '
        Me.txtPredmet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPredmet.Location = New System.Drawing.Point(95, 85)
        Me.txtPredmet.Name = "txtPredmet"
        Me.txtPredmet.Size = New System.Drawing.Size(548, 21)
        Me.txtPredmet.TabIndex = 3
        '
        'txtKopie
        '
        Me.txtKopie.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtKopie.Location = New System.Drawing.Point(95, 61)
        Me.txtKopie.Name = "txtKopie"
        Me.txtKopie.Size = New System.Drawing.Size(548, 21)
        Me.txtKopie.TabIndex = 2
        '
        'txtPrijemce
        '
        Me.txtPrijemce.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPrijemce.Location = New System.Drawing.Point(95, 37)
        Me.txtPrijemce.Name = "txtPrijemce"
        Me.txtPrijemce.Size = New System.Drawing.Size(548, 21)
        Me.txtPrijemce.TabIndex = 1
        '
        'UltraLabel5
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance16
        Me.UltraLabel5.Location = New System.Drawing.Point(10, 85)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(79, 21)
        Me.UltraLabel5.TabIndex = 2
        Me.UltraLabel5.Tag = "<LS:4#>"
        Me.UltraLabel5.Text = "Předmět:"
        '
        'UltraLabel4
        '
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance17
        Me.UltraLabel4.Location = New System.Drawing.Point(10, 61)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(79, 21)
        Me.UltraLabel4.TabIndex = 1
        Me.UltraLabel4.Tag = "<LS:3#>"
        Me.UltraLabel4.Text = "Kopie:"
        '
        'UltraLabel3
        '
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance19
        Me.UltraLabel3.Location = New System.Drawing.Point(10, 37)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(79, 21)
        Me.UltraLabel3.TabIndex = 0
        Me.UltraLabel3.Tag = "<LS:2#>"
        Me.UltraLabel3.Text = "Příjemci:"
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraSplitter1.Location = New System.Drawing.Point(655, 48)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 214
        Me.UltraSplitter1.Size = New System.Drawing.Size(6, 369)
        Me.UltraSplitter1.TabIndex = 435
        '
        'pnPrilohy
        '
        Me.pnPrilohy.Controls.Add(Me.lstAttachments)
        Me.pnPrilohy.Controls.Add(Me._pnPrilohy_Toolbars_Dock_Area_Left)
        Me.pnPrilohy.Controls.Add(Me._pnPrilohy_Toolbars_Dock_Area_Right)
        Me.pnPrilohy.Controls.Add(Me._pnPrilohy_Toolbars_Dock_Area_Bottom)
        Me.pnPrilohy.Controls.Add(Me._pnPrilohy_Toolbars_Dock_Area_Top)
        Me.pnPrilohy.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnPrilohy.Location = New System.Drawing.Point(661, 48)
        Me.pnPrilohy.Name = "pnPrilohy"
        Me.pnPrilohy.Size = New System.Drawing.Size(251, 369)
        Me.pnPrilohy.TabIndex = 436
        '
        'lstAttachments
        '
        Me.lstAttachments.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.lstAttachments, "mnPopUpAttach")
        Me.lstAttachments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstAttachments.Location = New System.Drawing.Point(0, 27)
        Me.lstAttachments.MainColumn.Tag = "<LS:5#>"
        Me.lstAttachments.MainColumn.Text = "Příloha"
        Me.lstAttachments.Name = "lstAttachments"
        Me.lstAttachments.Size = New System.Drawing.Size(251, 342)
        Me.lstAttachments.TabIndex = 0
        Me.lstAttachments.Tag = ""
        Me.lstAttachments.Text = "UltraListView1"
        Me.lstAttachments.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.List
        Me.lstAttachments.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstAttachments.ViewSettingsDetails.ColumnAutoSizeMode = Infragistics.Win.UltraWinListView.ColumnAutoSizeMode.UseMaxWith
        Me.lstAttachments.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        '
        '_pnPrilohy_Toolbars_Dock_Area_Left
        '
        Me._pnPrilohy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPrilohy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._pnPrilohy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnPrilohy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPrilohy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._pnPrilohy_Toolbars_Dock_Area_Left.Name = "_pnPrilohy_Toolbars_Dock_Area_Left"
        Me._pnPrilohy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 342)
        Me._pnPrilohy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.pnPrilohy
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11})
        UltraToolbar1.Text = "ToolsAttach"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance4.Image = Global.IxleZa.Email.My.Resources.Resources.Sklad_Plus_16
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool12.SharedPropsInternal.Caption = "Přidat"
        ButtonTool12.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool12.SharedPropsInternal.Tag = "<LS:6#>"
        Appearance5.Image = Global.IxleZa.Email.My.Resources.Resources.Document_Delete
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool13.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool13.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool13.SharedPropsInternal.Tag = "<LS:7#>"
        PopupMenuTool3.SharedPropsInternal.Caption = "mnPopUpAttach"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool14, ButtonTool15})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool13, PopupMenuTool3})
        '
        '_pnPrilohy_Toolbars_Dock_Area_Right
        '
        Me._pnPrilohy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPrilohy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._pnPrilohy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnPrilohy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPrilohy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(251, 27)
        Me._pnPrilohy_Toolbars_Dock_Area_Right.Name = "_pnPrilohy_Toolbars_Dock_Area_Right"
        Me._pnPrilohy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 342)
        Me._pnPrilohy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_pnPrilohy_Toolbars_Dock_Area_Bottom
        '
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 369)
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.Name = "_pnPrilohy_Toolbars_Dock_Area_Bottom"
        Me._pnPrilohy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(251, 0)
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
        Me._pnPrilohy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(251, 27)
        Me._pnPrilohy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Email"
        Me.IxlezaCaption1.DateFrom = New Date(2012, 9, 7, 10, 20, 59, 937)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2012, 9, 7, 10, 20, 59, 937)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Nic
        Me.IxlezaCaption1.Description = "Emailová zpráva"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = Global.IxleZa.Email.My.Resources.Resources.Email_Add
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(912, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.ActualYear
        Me.IxlezaCaption1.TabIndex = 0
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.All
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'frmSendEmail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(912, 461)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.UltraSplitter1)
        Me.Controls.Add(Me.pnPrilohy)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Name = "frmSendEmail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Email"
        Me.Panel6.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboFrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPredmet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrijemce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnPrilohy.ResumeLayout(False)
        CType(Me.lstAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents pnPrilohy As System.Windows.Forms.Panel
    Friend WithEvents lstAttachments As Ixleza.Controls.IListView
    Friend WithEvents txtPredmet As Ixleza.Controls.ITextEditor
    Friend WithEvents txtKopie As Ixleza.Controls.ITextEditor
    Friend WithEvents txtPrijemce As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents _pnPrilohy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _pnPrilohy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnPrilohy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _pnPrilohy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents lblSender As Ixleza.Controls.ILabel
    Friend WithEvents cboFrom As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents HtmlEditor1 As Ixleza.HTML.Editor.HTMLEditor

End Class
