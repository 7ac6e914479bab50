<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExportCenik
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
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Pocet")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExportCenik))
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkPouzeKartySDodavatelem = New Ixleza.Controls.IStandardCheckBox
        Me.chkExportPriplatky = New Ixleza.Controls.IStandardCheckBox
        Me.optSkupiny_Kompletni = New Ixleza.Controls.IStandardOption
        Me.optSkupiny_NastaveniVyrobcu = New Ixleza.Controls.IStandardOption
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.optSkupiny_NastaveniKaret = New Ixleza.Controls.IStandardOption
        Me.chkExportSkupiny = New Ixleza.Controls.IStandardCheckBox
        Me.pnVyrobci = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel2_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.lstBrands = New Ixleza.Controls.IListView
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.chkExportStavSkladu = New Ixleza.Controls.IStandardCheckBox
        Me.chkExportArchivace = New Ixleza.Controls.IStandardCheckBox
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.txtBrandGroup = New Ixleza.Controls.ITextEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.txtOwnBrandID = New Ixleza.Controls.ITextEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.chkProdukty_DodavatelSkrytKdyzNeni = New Ixleza.Controls.IStandardCheckBox
        Me.optProdukty_Kompletni = New Ixleza.Controls.IStandardOption
        Me.optProdukty_NastaveniKaret = New Ixleza.Controls.IStandardOption
        Me.chkExportProdukty = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.ChkCiziMena = New Ixleza.Controls.IStandardCheckBox
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.pnContrlos = New System.Windows.Forms.Panel
        Me.tbSyncOptions = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.lblProgress = New Ixleza.Controls.ILabel
        Me.pgExport = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.chkPouzeKartySDodavatelem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportPriplatky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnVyrobci.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel2_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel2_Fill_Panel.SuspendLayout()
        CType(Me.lstBrands, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportStavSkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportArchivace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.txtBrandGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOwnBrandID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProdukty_DodavatelSkrytKdyzNeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportProdukty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnContrlos.SuspendLayout()
        CType(Me.tbSyncOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbSyncOptions.SuspendLayout()
        Me.UltraTabSharedControlsPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.chkPouzeKartySDodavatelem)
        Me.UltraTabPageControl6.Controls.Add(Me.chkExportPriplatky)
        Me.UltraTabPageControl6.Controls.Add(Me.optSkupiny_Kompletni)
        Me.UltraTabPageControl6.Controls.Add(Me.optSkupiny_NastaveniVyrobcu)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl6.Controls.Add(Me.optSkupiny_NastaveniKaret)
        Me.UltraTabPageControl6.Controls.Add(Me.chkExportSkupiny)
        Me.UltraTabPageControl6.Controls.Add(Me.pnVyrobci)
        Me.UltraTabPageControl6.Controls.Add(Me.chkExportStavSkladu)
        Me.UltraTabPageControl6.Controls.Add(Me.chkExportArchivace)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(644, 342)
        '
        'chkPouzeKartySDodavatelem
        '
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextVAlignAsString = "Middle"
        Me.chkPouzeKartySDodavatelem.Appearance = Appearance18
        Me.chkPouzeKartySDodavatelem.AutoTranslate = True
        Me.chkPouzeKartySDodavatelem.BackColor = System.Drawing.Color.Transparent
        Me.chkPouzeKartySDodavatelem.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPouzeKartySDodavatelem.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPouzeKartySDodavatelem.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.chkPouzeKartySDodavatelem.Location = New System.Drawing.Point(48, 80)
        Me.chkPouzeKartySDodavatelem.Name = "chkPouzeKartySDodavatelem"
        Me.chkPouzeKartySDodavatelem.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPouzeKartySDodavatelem.Size = New System.Drawing.Size(293, 20)
        Me.chkPouzeKartySDodavatelem.TabIndex = 449
        Me.chkPouzeKartySDodavatelem.Tag = ""
        Me.chkPouzeKartySDodavatelem.Text = "Exportovat pouze karty mající dodavatele"
        '
        'chkExportPriplatky
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextVAlignAsString = "Middle"
        Me.chkExportPriplatky.Appearance = Appearance2
        Me.chkExportPriplatky.AutoTranslate = True
        Me.chkExportPriplatky.BackColor = System.Drawing.Color.Transparent
        Me.chkExportPriplatky.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkExportPriplatky.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExportPriplatky.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.chkExportPriplatky.Location = New System.Drawing.Point(18, 240)
        Me.chkExportPriplatky.Name = "chkExportPriplatky"
        Me.chkExportPriplatky.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExportPriplatky.Size = New System.Drawing.Size(293, 20)
        Me.chkExportPriplatky.TabIndex = 448
        Me.chkExportPriplatky.Tag = ""
        Me.chkExportPriplatky.Text = "Exportovat včetně příplatků"
        '
        'optSkupiny_Kompletni
        '
        Me.optSkupiny_Kompletni.AutoTranslate = True
        Me.optSkupiny_Kompletni.Location = New System.Drawing.Point(31, 160)
        Me.optSkupiny_Kompletni.Name = "optSkupiny_Kompletni"
        Me.optSkupiny_Kompletni.Size = New System.Drawing.Size(294, 20)
        Me.optSkupiny_Kompletni.TabIndex = 447
        Me.optSkupiny_Kompletni.Text = "Exportovat kompletní ceník"
        Me.optSkupiny_Kompletni.UseVisualStyleBackColor = True
        '
        'optSkupiny_NastaveniVyrobcu
        '
        Me.optSkupiny_NastaveniVyrobcu.AutoTranslate = True
        Me.optSkupiny_NastaveniVyrobcu.Checked = True
        Me.optSkupiny_NastaveniVyrobcu.Location = New System.Drawing.Point(31, 108)
        Me.optSkupiny_NastaveniVyrobcu.Name = "optSkupiny_NastaveniVyrobcu"
        Me.optSkupiny_NastaveniVyrobcu.Size = New System.Drawing.Size(294, 20)
        Me.optSkupiny_NastaveniVyrobcu.TabIndex = 446
        Me.optSkupiny_NastaveniVyrobcu.TabStop = True
        Me.optSkupiny_NastaveniVyrobcu.Text = "Omezit export podle výrobců"
        Me.optSkupiny_NastaveniVyrobcu.UseVisualStyleBackColor = True
        '
        'UltraLabel1
        '
        Appearance17.Image = Global.Ixleza.Partneri.My.Resources.Resources.Info_16
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Top"
        Me.UltraLabel1.Appearance = Appearance17
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(31, 36)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(315, 44)
        Me.UltraLabel1.TabIndex = 374
        Me.UltraLabel1.Text = "Export ceníku karet skupin (katalogové karty). Výběr ceny je proveden podle stejný" & _
            "ch pravidel jako při zobrazení v eshopu."
        '
        'optSkupiny_NastaveniKaret
        '
        Me.optSkupiny_NastaveniKaret.AutoTranslate = True
        Me.optSkupiny_NastaveniKaret.Location = New System.Drawing.Point(31, 134)
        Me.optSkupiny_NastaveniKaret.Name = "optSkupiny_NastaveniKaret"
        Me.optSkupiny_NastaveniKaret.Size = New System.Drawing.Size(294, 20)
        Me.optSkupiny_NastaveniKaret.TabIndex = 445
        Me.optSkupiny_NastaveniKaret.Text = "Omezit export podle nastavení karet"
        Me.optSkupiny_NastaveniKaret.UseVisualStyleBackColor = True
        '
        'chkExportSkupiny
        '
        Me.chkExportSkupiny.AutoTranslate = True
        Me.chkExportSkupiny.Checked = True
        Me.chkExportSkupiny.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExportSkupiny.Location = New System.Drawing.Point(11, 9)
        Me.chkExportSkupiny.Name = "chkExportSkupiny"
        Me.chkExportSkupiny.Size = New System.Drawing.Size(334, 20)
        Me.chkExportSkupiny.TabIndex = 0
        Me.chkExportSkupiny.Text = "Exportovat ceník"
        '
        'pnVyrobci
        '
        Me.pnVyrobci.Controls.Add(Me.Panel2)
        Me.pnVyrobci.Controls.Add(Me.Panel3)
        Me.pnVyrobci.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnVyrobci.Location = New System.Drawing.Point(363, 0)
        Me.pnVyrobci.Name = "pnVyrobci"
        Me.pnVyrobci.Size = New System.Drawing.Size(281, 342)
        Me.pnVyrobci.TabIndex = 435
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel2_Fill_Panel)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(1, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(280, 342)
        Me.Panel2.TabIndex = 439
        '
        'Panel2_Fill_Panel
        '
        '
        'Panel2_Fill_Panel.ClientArea
        '
        Me.Panel2_Fill_Panel.ClientArea.Controls.Add(Me.lstBrands)
        Me.Panel2_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel2_Fill_Panel.Name = "Panel2_Fill_Panel"
        Me.Panel2_Fill_Panel.Size = New System.Drawing.Size(280, 315)
        Me.Panel2_Fill_Panel.TabIndex = 0
        '
        'lstBrands
        '
        Me.lstBrands.AutoTranslate = True
        Me.lstBrands.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstBrands.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstBrands.Location = New System.Drawing.Point(0, 0)
        Me.lstBrands.MainColumn.Text = "Výrobce/značka"
        Me.lstBrands.Name = "lstBrands"
        Me.lstBrands.Size = New System.Drawing.Size(280, 315)
        UltraListViewSubItemColumn1.DataType = GetType(Integer)
        UltraListViewSubItemColumn1.Format = "#0"
        UltraListViewSubItemColumn1.Key = "Pocet"
        Appearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance1.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn1.SubItemAppearance = Appearance1
        UltraListViewSubItemColumn1.Text = "Počet"
        UltraListViewSubItemColumn1.Width = 60
        Me.lstBrands.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1})
        Me.lstBrands.TabIndex = 430
        Me.lstBrands.Text = "UltraListView1"
        Me.lstBrands.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstBrands.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstBrands.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.XPThemed
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 315)
        Me._Panel2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel2
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance11.Image = Global.Ixleza.Partneri.My.Resources.Resources.expand_16
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool3.SharedPropsInternal.Caption = "Ozacit vše"
        Appearance12.Image = Global.Ixleza.Partneri.My.Resources.Resources.collapse_16
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        ButtonTool4.SharedPropsInternal.Caption = "Zrušit vše"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4})
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(280, 27)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 315)
        Me._Panel2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 342)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(280, 0)
        Me._Panel2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(280, 27)
        Me._Panel2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 342)
        Me.Panel3.TabIndex = 434
        '
        'chkExportStavSkladu
        '
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextVAlignAsString = "Middle"
        Me.chkExportStavSkladu.Appearance = Appearance6
        Me.chkExportStavSkladu.AutoTranslate = True
        Me.chkExportStavSkladu.BackColor = System.Drawing.Color.Transparent
        Me.chkExportStavSkladu.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkExportStavSkladu.Checked = True
        Me.chkExportStavSkladu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExportStavSkladu.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExportStavSkladu.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.chkExportStavSkladu.Location = New System.Drawing.Point(18, 266)
        Me.chkExportStavSkladu.Name = "chkExportStavSkladu"
        Me.chkExportStavSkladu.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExportStavSkladu.Size = New System.Drawing.Size(293, 20)
        Me.chkExportStavSkladu.TabIndex = 369
        Me.chkExportStavSkladu.Tag = "<LS:774#>"
        Me.chkExportStavSkladu.Text = "Exportovat stavy skladů"
        '
        'chkExportArchivace
        '
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextVAlignAsString = "Middle"
        Me.chkExportArchivace.Appearance = Appearance7
        Me.chkExportArchivace.AutoTranslate = True
        Me.chkExportArchivace.BackColor = System.Drawing.Color.Transparent
        Me.chkExportArchivace.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkExportArchivace.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkExportArchivace.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.chkExportArchivace.Location = New System.Drawing.Point(18, 292)
        Me.chkExportArchivace.Name = "chkExportArchivace"
        Me.chkExportArchivace.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkExportArchivace.Size = New System.Drawing.Size(293, 20)
        Me.chkExportArchivace.TabIndex = 372
        Me.chkExportArchivace.Tag = ""
        Me.chkExportArchivace.Text = "Exportovat archivované karty"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.ILabel2)
        Me.UltraTabPageControl8.Controls.Add(Me.txtBrandGroup)
        Me.UltraTabPageControl8.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl8.Controls.Add(Me.txtOwnBrandID)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl8.Controls.Add(Me.chkProdukty_DodavatelSkrytKdyzNeni)
        Me.UltraTabPageControl8.Controls.Add(Me.optProdukty_Kompletni)
        Me.UltraTabPageControl8.Controls.Add(Me.optProdukty_NastaveniKaret)
        Me.UltraTabPageControl8.Controls.Add(Me.chkExportProdukty)
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(644, 342)
        '
        'ILabel2
        '
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance19.TextHAlignAsString = "Right"
        Appearance19.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance19
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(418, 291)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(100, 21)
        Me.ILabel2.TabIndex = 455
        Me.ILabel2.Text = "Brand group:"
        '
        'txtBrandGroup
        '
        Me.txtBrandGroup.AutoTranslate = True
        Me.txtBrandGroup.Location = New System.Drawing.Point(524, 291)
        Me.txtBrandGroup.Name = "txtBrandGroup"
        Me.txtBrandGroup.Size = New System.Drawing.Size(100, 21)
        Me.txtBrandGroup.TabIndex = 454
        '
        'ILabel1
        '
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance14
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(418, 265)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(100, 21)
        Me.ILabel1.TabIndex = 453
        Me.ILabel1.Text = "Brand ID:"
        '
        'txtOwnBrandID
        '
        Me.txtOwnBrandID.AutoTranslate = True
        Me.txtOwnBrandID.Location = New System.Drawing.Point(524, 265)
        Me.txtOwnBrandID.Name = "txtOwnBrandID"
        Me.txtOwnBrandID.Size = New System.Drawing.Size(100, 21)
        Me.txtOwnBrandID.TabIndex = 452
        '
        'UltraLabel3
        '
        Appearance13.Image = Global.Ixleza.Partneri.My.Resources.Resources.Info_16
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Top"
        Me.UltraLabel3.Appearance = Appearance13
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(49, 165)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(575, 72)
        Me.UltraLabel3.TabIndex = 451
        Me.UltraLabel3.Text = resources.GetString("UltraLabel3.Text")
        '
        'chkProdukty_DodavatelSkrytKdyzNeni
        '
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextVAlignAsString = "Middle"
        Me.chkProdukty_DodavatelSkrytKdyzNeni.Appearance = Appearance15
        Me.chkProdukty_DodavatelSkrytKdyzNeni.AutoTranslate = True
        Me.chkProdukty_DodavatelSkrytKdyzNeni.BackColor = System.Drawing.Color.Transparent
        Me.chkProdukty_DodavatelSkrytKdyzNeni.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkProdukty_DodavatelSkrytKdyzNeni.Checked = True
        Me.chkProdukty_DodavatelSkrytKdyzNeni.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProdukty_DodavatelSkrytKdyzNeni.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkProdukty_DodavatelSkrytKdyzNeni.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.chkProdukty_DodavatelSkrytKdyzNeni.Location = New System.Drawing.Point(31, 139)
        Me.chkProdukty_DodavatelSkrytKdyzNeni.Name = "chkProdukty_DodavatelSkrytKdyzNeni"
        Me.chkProdukty_DodavatelSkrytKdyzNeni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkProdukty_DodavatelSkrytKdyzNeni.Size = New System.Drawing.Size(593, 20)
        Me.chkProdukty_DodavatelSkrytKdyzNeni.TabIndex = 450
        Me.chkProdukty_DodavatelSkrytKdyzNeni.Tag = ""
        Me.chkProdukty_DodavatelSkrytKdyzNeni.Text = "Respektovat nastavení dodavatele (skrýt když není skladem)"
        '
        'optProdukty_Kompletni
        '
        Me.optProdukty_Kompletni.AutoTranslate = True
        Me.optProdukty_Kompletni.Location = New System.Drawing.Point(31, 103)
        Me.optProdukty_Kompletni.Name = "optProdukty_Kompletni"
        Me.optProdukty_Kompletni.Size = New System.Drawing.Size(593, 20)
        Me.optProdukty_Kompletni.TabIndex = 449
        Me.optProdukty_Kompletni.Text = "Exportovat kompletní ceník"
        Me.optProdukty_Kompletni.UseVisualStyleBackColor = True
        '
        'optProdukty_NastaveniKaret
        '
        Me.optProdukty_NastaveniKaret.AutoTranslate = True
        Me.optProdukty_NastaveniKaret.Checked = True
        Me.optProdukty_NastaveniKaret.Location = New System.Drawing.Point(31, 77)
        Me.optProdukty_NastaveniKaret.Name = "optProdukty_NastaveniKaret"
        Me.optProdukty_NastaveniKaret.Size = New System.Drawing.Size(593, 20)
        Me.optProdukty_NastaveniKaret.TabIndex = 448
        Me.optProdukty_NastaveniKaret.TabStop = True
        Me.optProdukty_NastaveniKaret.Text = "Omezit export podle nastavení karet"
        Me.optProdukty_NastaveniKaret.UseVisualStyleBackColor = True
        '
        'chkExportProdukty
        '
        Me.chkExportProdukty.AutoTranslate = True
        Me.chkExportProdukty.Checked = True
        Me.chkExportProdukty.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExportProdukty.Location = New System.Drawing.Point(11, 9)
        Me.chkExportProdukty.Name = "chkExportProdukty"
        Me.chkExportProdukty.Size = New System.Drawing.Size(613, 20)
        Me.chkExportProdukty.TabIndex = 437
        Me.chkExportProdukty.Text = "Exportovat ceník"
        '
        'UltraLabel2
        '
        Appearance3.Image = Global.Ixleza.Partneri.My.Resources.Resources.Info_16
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Top"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(31, 36)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(593, 39)
        Me.UltraLabel2.TabIndex = 375
        Me.UltraLabel2.Text = resources.GetString("UltraLabel2.Text")
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.Panel4)
        Me.Panel8.Controls.Add(Me.UltraLabel6)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 493)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(656, 44)
        Me.Panel8.TabIndex = 368
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.BtnOK)
        Me.Panel4.Controls.Add(Me.btnStop)
        Me.Panel4.Controls.Add(Me.BtnStorno)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(656, 43)
        Me.Panel4.TabIndex = 305
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ChkCiziMena)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(5, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5, 8, 5, 5)
        Me.Panel5.Size = New System.Drawing.Size(430, 33)
        Me.Panel5.TabIndex = 305
        '
        'ChkCiziMena
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ChkCiziMena.Appearance = Appearance4
        Me.ChkCiziMena.AutoSize = True
        Me.ChkCiziMena.AutoTranslate = True
        Me.ChkCiziMena.BackColor = System.Drawing.Color.Transparent
        Me.ChkCiziMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkCiziMena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkCiziMena.Dock = System.Windows.Forms.DockStyle.Left
        Me.ChkCiziMena.Location = New System.Drawing.Point(5, 8)
        Me.ChkCiziMena.Name = "ChkCiziMena"
        Me.ChkCiziMena.Size = New System.Drawing.Size(113, 20)
        Me.ChkCiziMena.TabIndex = 302
        Me.ChkCiziMena.Tag = ""
        Me.ChkCiziMena.Text = "Export v cizí měně"
        '
        'BtnOK
        '
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(435, 5)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 33)
        Me.BtnOK.TabIndex = 269
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Spustit"
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnStop.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnStop.Enabled = False
        Me.btnStop.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnStop.Location = New System.Drawing.Point(507, 5)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(72, 33)
        Me.btnStop.TabIndex = 270
        Me.btnStop.Tag = ""
        Me.btnStop.Text = "Stop"
        '
        'BtnStorno
        '
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnStorno.Location = New System.Drawing.Point(579, 5)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 33)
        Me.BtnStorno.TabIndex = 268
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Zavřít"
        '
        'UltraLabel6
        '
        Appearance9.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance9.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel6.Appearance = Appearance9
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(656, 1)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pnContrlos
        '
        Me.pnContrlos.Controls.Add(Me.tbSyncOptions)
        Me.pnContrlos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnContrlos.Location = New System.Drawing.Point(0, 35)
        Me.pnContrlos.Name = "pnContrlos"
        Me.pnContrlos.Padding = New System.Windows.Forms.Padding(5)
        Me.pnContrlos.Size = New System.Drawing.Size(656, 387)
        Me.pnContrlos.TabIndex = 372
        '
        'tbSyncOptions
        '
        Me.tbSyncOptions.AccessibleName = ""
        Appearance20.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance20.BackColor2 = System.Drawing.Color.White
        Appearance20.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance20.BorderColor = System.Drawing.Color.DarkGray
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.Name = "Tahoma"
        Me.tbSyncOptions.ActiveTabAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Me.tbSyncOptions.Appearance = Appearance21
        Me.tbSyncOptions.AutoTranslate = True
        Appearance22.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance22.BorderColor = System.Drawing.Color.DarkGray
        Me.tbSyncOptions.ClientAreaAppearance = Appearance22
        Me.tbSyncOptions.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbSyncOptions.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbSyncOptions.Controls.Add(Me.UltraTabPageControl6)
        Me.tbSyncOptions.Controls.Add(Me.UltraTabPageControl8)
        Me.tbSyncOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbSyncOptions.Location = New System.Drawing.Point(5, 5)
        Me.tbSyncOptions.Name = "tbSyncOptions"
        Me.tbSyncOptions.SharedControls.AddRange(New System.Windows.Forms.Control() {Me.chkExportStavSkladu, Me.chkExportArchivace})
        Me.tbSyncOptions.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbSyncOptions.Size = New System.Drawing.Size(646, 377)
        Me.tbSyncOptions.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbSyncOptions.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbSyncOptions.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Appearance23.BackColor = System.Drawing.SystemColors.Control
        Me.tbSyncOptions.TabHeaderAreaAppearance = Appearance23
        Me.tbSyncOptions.TabIndex = 434
        Me.tbSyncOptions.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "Skupiny"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Ceník - Karty skupin (katalogové karty)"
        UltraTab2.Key = "Produkty"
        UltraTab2.TabPage = Me.UltraTabPageControl8
        UltraTab2.Text = "Ceník - Karty produktů (dodavatelé)"
        Me.tbSyncOptions.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.tbSyncOptions.UseAppStyling = False
        Me.tbSyncOptions.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbSyncOptions.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.chkExportStavSkladu)
        Me.UltraTabSharedControlsPage2.Controls.Add(Me.chkExportArchivace)
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(644, 342)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.UltraLabel4)
        Me.Panel1.Controls.Add(Me.lblProgress)
        Me.Panel1.Controls.Add(Me.pgExport)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 422)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(656, 71)
        Me.Panel1.TabIndex = 374
        '
        'UltraLabel4
        '
        Appearance10.BackColor = System.Drawing.Color.Silver
        Appearance10.BackColor2 = System.Drawing.Color.Silver
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel4.Appearance = Appearance10
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel4.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(656, 1)
        Me.UltraLabel4.TabIndex = 349
        Me.UltraLabel4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblProgress
        '
        Me.lblProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblProgress.Appearance = Appearance8
        Me.lblProgress.AutoTranslate = True
        Me.lblProgress.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblProgress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblProgress.ForeColor = System.Drawing.Color.Gray
        Me.lblProgress.Location = New System.Drawing.Point(12, 10)
        Me.lblProgress.Name = "lblProgress"
        Me.lblProgress.Size = New System.Drawing.Size(634, 23)
        Me.lblProgress.TabIndex = 348
        Me.lblProgress.Tag = ""
        Me.lblProgress.Text = "Průběh..."
        Me.lblProgress.Visible = False
        '
        'pgExport
        '
        Me.pgExport.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackColor = System.Drawing.Color.Transparent
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.pgExport.Appearance = Appearance24
        Me.pgExport.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.Color.Gold
        Appearance16.BackColor2 = System.Drawing.Color.Orange
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.pgExport.FillAppearance = Appearance16
        Me.pgExport.Location = New System.Drawing.Point(12, 36)
        Me.pgExport.Name = "pgExport"
        Me.pgExport.Size = New System.Drawing.Size(634, 21)
        Me.pgExport.TabIndex = 347
        Me.pgExport.Text = "[Formatted]"
        Me.pgExport.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pgExport.Value = 70
        Me.pgExport.Visible = False
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2015, 12, 1, 15, 8, 46, 814)
        Me.ICaptionEditForm1.DateTo = New Date(2015, 12, 1, 15, 8, 46, 814)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = Global.Ixleza.Partneri.My.Resources.Resources.Export_24__2_
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(656, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrenMonth
        Me.ICaptionEditForm1.TabIndex = 376
        Me.ICaptionEditForm1.Text = "Export ceníku"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'frmExportCenik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(656, 537)
        Me.Controls.Add(Me.pnContrlos)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmExportCenik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export ceníku zákazníka"
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.chkPouzeKartySDodavatelem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportPriplatky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnVyrobci.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel2_Fill_Panel.ResumeLayout(False)
        CType(Me.lstBrands, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportStavSkladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportArchivace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        CType(Me.txtBrandGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOwnBrandID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProdukty_DodavatelSkrytKdyzNeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportProdukty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.ChkCiziMena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnContrlos.ResumeLayout(False)
        CType(Me.tbSyncOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSyncOptions.ResumeLayout(False)
        Me.UltraTabSharedControlsPage2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Public WithEvents chkExportStavSkladu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents pnContrlos As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents chkExportArchivace As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents tbSyncOptions As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents optSkupiny_Kompletni As Ixleza.Controls.IStandardOption
    Friend WithEvents optSkupiny_NastaveniVyrobcu As Ixleza.Controls.IStandardOption
    Friend WithEvents optSkupiny_NastaveniKaret As Ixleza.Controls.IStandardOption
    Friend WithEvents chkExportSkupiny As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents pnVyrobci As System.Windows.Forms.Panel
    Friend WithEvents lstBrands As Ixleza.Controls.IListView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkExportProdukty As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents optProdukty_Kompletni As Ixleza.Controls.IStandardOption
    Friend WithEvents optProdukty_NastaveniKaret As Ixleza.Controls.IStandardOption
    Public WithEvents chkProdukty_DodavatelSkrytKdyzNeni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblProgress As Ixleza.Controls.ILabel
    Friend WithEvents pgExport As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel2_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ChkCiziMena As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtOwnBrandID As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtBrandGroup As Ixleza.Controls.ITextEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Public WithEvents chkExportPriplatky As Ixleza.Controls.IStandardCheckBox
    Public WithEvents chkPouzeKartySDodavatelem As Ixleza.Controls.IStandardCheckBox
End Class
