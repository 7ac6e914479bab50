<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSyncConfig
    Inherits Ixleza.Controls.NForm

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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Cislo")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Pobocka")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Zkratka")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AllNotAllowed")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ManageSupplier")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ManageSupplier")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AllNotAllowed")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSyncConfig))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Zkratka")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ManageSupplier")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ManageSupplier")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl6_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.nmPrirazkaPovoleni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.nmPrirazkaSlouceni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.chkEnabled = New Ixleza.Controls.IStandardCheckBox()
        Me.TxtLogin = New Ixleza.Controls.ITextEditor()
        Me.txtPwd = New Ixleza.Controls.ITextEditor()
        Me.Label11 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lstSklady = New Ixleza.Controls.IListView()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lstDodavateleSlouceni = New Ixleza.Controls.IListView()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbSuppliersMerge = New Ixleza.Controls.IToolbar()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraNumericEditor1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.grd = New Core.IxleZaGrid()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lstDodavatelePovoleni = New Ixleza.Controls.IListView()
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.tbSuppliersAllow = New Ixleza.Controls.IToolbar()
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl6_Fill_Panel.ClientArea.SuspendLayout()
        Me.UltraTabPageControl6_Fill_Panel.SuspendLayout()
        CType(Me.nmPrirazkaPovoleni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmPrirazkaSlouceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkEnabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtLogin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPwd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.lstSklady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.lstDodavateleSlouceni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSuppliersMerge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.lstDodavatelePovoleni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbSuppliersAllow, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraTabPageControl6_Fill_Panel)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(557, 332)
        '
        'UltraTabPageControl6_Fill_Panel
        '
        '
        'UltraTabPageControl6_Fill_Panel.ClientArea
        '
        Me.UltraTabPageControl6_Fill_Panel.ClientArea.Controls.Add(Me.ILabel2)
        Me.UltraTabPageControl6_Fill_Panel.ClientArea.Controls.Add(Me.nmPrirazkaPovoleni)
        Me.UltraTabPageControl6_Fill_Panel.ClientArea.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl6_Fill_Panel.ClientArea.Controls.Add(Me.nmPrirazkaSlouceni)
        Me.UltraTabPageControl6_Fill_Panel.ClientArea.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl6_Fill_Panel.ClientArea.Controls.Add(Me.chkEnabled)
        Me.UltraTabPageControl6_Fill_Panel.ClientArea.Controls.Add(Me.TxtLogin)
        Me.UltraTabPageControl6_Fill_Panel.ClientArea.Controls.Add(Me.txtPwd)
        Me.UltraTabPageControl6_Fill_Panel.ClientArea.Controls.Add(Me.Label11)
        Me.UltraTabPageControl6_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraTabPageControl6_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabPageControl6_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl6_Fill_Panel.Name = "UltraTabPageControl6_Fill_Panel"
        Me.UltraTabPageControl6_Fill_Panel.Size = New System.Drawing.Size(557, 332)
        Me.UltraTabPageControl6_Fill_Panel.TabIndex = 0
        '
        'ILabel2
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance11
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel2.Location = New System.Drawing.Point(10, 92)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel2.Size = New System.Drawing.Size(246, 19)
        Me.ILabel2.TabIndex = 10009
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Přirážka (sloučení dodavatelé):"
        '
        'nmPrirazkaPovoleni
        '
        Me.nmPrirazkaPovoleni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPrirazkaPovoleni.FormatString = "#0.00"
        Me.nmPrirazkaPovoleni.Location = New System.Drawing.Point(262, 114)
        Me.nmPrirazkaPovoleni.MaskInput = "-nnnnn.nn"
        Me.nmPrirazkaPovoleni.MinValue = New Decimal(New Integer() {2147483647, 0, 0, -2147483648})
        Me.nmPrirazkaPovoleni.Name = "nmPrirazkaPovoleni"
        Me.nmPrirazkaPovoleni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmPrirazkaPovoleni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPrirazkaPovoleni.Size = New System.Drawing.Size(84, 19)
        Me.nmPrirazkaPovoleni.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmPrirazkaPovoleni.SpinIncrement = 1
        Me.nmPrirazkaPovoleni.TabIndex = 10008
        '
        'ILabel1
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance4
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ILabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ILabel1.Location = New System.Drawing.Point(10, 114)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ILabel1.Size = New System.Drawing.Size(246, 19)
        Me.ILabel1.TabIndex = 10007
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Přirážka (povolení dodavatelé):"
        '
        'nmPrirazkaSlouceni
        '
        Me.nmPrirazkaSlouceni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmPrirazkaSlouceni.FormatString = "#0.00"
        Me.nmPrirazkaSlouceni.Location = New System.Drawing.Point(262, 92)
        Me.nmPrirazkaSlouceni.MaskInput = "-nnnnn.nn"
        Me.nmPrirazkaSlouceni.MinValue = New Decimal(New Integer() {2147483647, 0, 0, -2147483648})
        Me.nmPrirazkaSlouceni.Name = "nmPrirazkaSlouceni"
        Me.nmPrirazkaSlouceni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.nmPrirazkaSlouceni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmPrirazkaSlouceni.Size = New System.Drawing.Size(84, 19)
        Me.nmPrirazkaSlouceni.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmPrirazkaSlouceni.SpinIncrement = 1
        Me.nmPrirazkaSlouceni.TabIndex = 10006
        '
        'UltraLabel1
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 61)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(148, 19)
        Me.UltraLabel1.TabIndex = 367
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Heslo:"
        '
        'chkEnabled
        '
        Me.chkEnabled.AutoTranslate = True
        Me.chkEnabled.Location = New System.Drawing.Point(164, 16)
        Me.chkEnabled.Name = "chkEnabled"
        Me.chkEnabled.Size = New System.Drawing.Size(250, 18)
        Me.chkEnabled.TabIndex = 0
        Me.chkEnabled.Tag = ""
        Me.chkEnabled.Text = "Povolit centrální synchronizaci"
        '
        'TxtLogin
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.TxtLogin.Appearance = Appearance1
        Me.TxtLogin.AutoTranslate = True
        Me.TxtLogin.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtLogin.Location = New System.Drawing.Point(164, 40)
        Me.TxtLogin.Name = "TxtLogin"
        Me.TxtLogin.Size = New System.Drawing.Size(182, 19)
        Me.TxtLogin.TabIndex = 1
        '
        'txtPwd
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.txtPwd.Appearance = Appearance2
        Me.txtPwd.AutoTranslate = True
        Me.txtPwd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPwd.Location = New System.Drawing.Point(164, 61)
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.Size = New System.Drawing.Size(182, 19)
        Me.txtPwd.TabIndex = 2
        '
        'Label11
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label11.Appearance = Appearance3
        Me.Label11.AutoTranslate = True
        Me.Label11.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(10, 40)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(148, 19)
        Me.Label11.TabIndex = 363
        Me.Label11.Tag = ""
        Me.Label11.Text = "Přihlašovací jméno:"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.lstSklady)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(557, 332)
        '
        'lstSklady
        '
        Me.lstSklady.AutoKeyboardSearch = False
        Me.lstSklady.AutoTranslate = True
        Me.lstSklady.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstSklady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSklady.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstSklady.ItemSettings.HideSelection = False
        Me.lstSklady.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Extended
        Me.lstSklady.Location = New System.Drawing.Point(0, 0)
        Me.lstSklady.MainColumn.Text = "Název skladu"
        Me.lstSklady.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstSklady.Name = "lstSklady"
        Me.lstSklady.Size = New System.Drawing.Size(557, 332)
        UltraListViewSubItemColumn1.Key = "Cislo"
        UltraListViewSubItemColumn1.Text = "Číslo"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 0
        UltraListViewSubItemColumn1.Width = 60
        UltraListViewSubItemColumn2.Key = "Pobocka"
        UltraListViewSubItemColumn2.Text = "Pobočka"
        UltraListViewSubItemColumn2.Width = 160
        Me.lstSklady.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2})
        Me.lstSklady.TabIndex = 362
        Me.lstSklady.Text = "lstDodavateleSlouceni"
        Me.lstSklady.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstSklady.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstSklady.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstSklady.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstSklady.ViewSettingsDetails.FullRowSelect = True
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.lstDodavateleSlouceni)
        Me.UltraTabPageControl2.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Left)
        Me.UltraTabPageControl2.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Right)
        Me.UltraTabPageControl2.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom)
        Me.UltraTabPageControl2.Controls.Add(Me._UltraTabPageControl2_Toolbars_Dock_Area_Top)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(557, 332)
        '
        'lstDodavateleSlouceni
        '
        Me.lstDodavateleSlouceni.AutoKeyboardSearch = False
        Me.lstDodavateleSlouceni.AutoTranslate = True
        Me.lstDodavateleSlouceni.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstDodavateleSlouceni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDodavateleSlouceni.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDodavateleSlouceni.ItemSettings.HideSelection = False
        Me.lstDodavateleSlouceni.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Extended
        Me.lstDodavateleSlouceni.Location = New System.Drawing.Point(0, 27)
        Me.lstDodavateleSlouceni.MainColumn.Text = "Dodavatel"
        Me.lstDodavateleSlouceni.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstDodavateleSlouceni.Name = "lstDodavateleSlouceni"
        Me.lstDodavateleSlouceni.Size = New System.Drawing.Size(557, 305)
        UltraListViewSubItemColumn3.Key = "Zkratka"
        UltraListViewSubItemColumn3.Text = "Zratka"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 0
        UltraListViewSubItemColumn3.Width = 60
        Me.lstDodavateleSlouceni.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn3})
        Me.lstDodavateleSlouceni.TabIndex = 361
        Me.lstDodavateleSlouceni.Text = "lstDodavateleSlouceni"
        Me.lstDodavateleSlouceni.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstDodavateleSlouceni.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstDodavateleSlouceni.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstDodavateleSlouceni.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstDodavateleSlouceni.ViewSettingsDetails.FullRowSelect = True
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Left
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Left"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 305)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbSuppliersMerge
        '
        'tbSuppliersMerge
        '
        Me.tbSuppliersMerge.AutoTranslate = True
        Me.tbSuppliersMerge.DesignerFlags = 1
        Me.tbSuppliersMerge.DockWithinContainer = Me.UltraTabPageControl2
        Me.tbSuppliersMerge.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        ButtonTool9.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool8, ButtonTool9})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.tbSuppliersMerge.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.tbSuppliersMerge.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbSuppliersMerge.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbSuppliersMerge.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance24.Image = My.Resources.Resources.expand_16
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        ButtonTool3.SharedPropsInternal.Caption = "Ozacit vše"
        Appearance25.Image = My.Resources.Resources.collapse_16
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        ButtonTool4.SharedPropsInternal.Caption = "Zrušit vše"
        Appearance26.Image = My.Resources.Resources.Shortcut_16
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        ButtonTool5.SharedPropsInternal.Caption = "Spravovat dodavatele"
        ButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance27.Image = My.Resources.Resources.expand_16
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        ButtonTool7.SharedPropsInternal.Caption = "Všechny nepovolené"
        ButtonTool7.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.tbSuppliersMerge.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool7})
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Right
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(557, 27)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Right"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 305)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbSuppliersMerge
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Bottom
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 332)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Bottom"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(557, 0)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbSuppliersMerge
        '
        '_UltraTabPageControl2_Toolbars_Dock_Area_Top
        '
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Name = "_UltraTabPageControl2_Toolbars_Dock_Area_Top"
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(557, 27)
        Me._UltraTabPageControl2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbSuppliersMerge
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraNumericEditor1)
        Me.UltraTabPageControl3.Controls.Add(Me.grd)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(557, 325)
        '
        'UltraNumericEditor1
        '
        Me.UltraNumericEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraNumericEditor1.FormatString = "#0.00"
        Me.UltraNumericEditor1.Location = New System.Drawing.Point(393, 212)
        Me.UltraNumericEditor1.MaskInput = "-nnnnn.nn"
        Me.UltraNumericEditor1.MinValue = New Decimal(New Integer() {2147483647, 0, 0, -2147483648})
        Me.UltraNumericEditor1.Name = "UltraNumericEditor1"
        Me.UltraNumericEditor1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.UltraNumericEditor1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.UltraNumericEditor1.Size = New System.Drawing.Size(100, 19)
        Me.UltraNumericEditor1.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.UltraNumericEditor1.SpinIncrement = 1
        Me.UltraNumericEditor1.TabIndex = 10005
        Me.UltraNumericEditor1.Visible = False
        '
        'grd
        '
        Me.grd.AddButtonText = "Nová položka"
        Me.grd.ApprovingAutoCheck = False
        Me.grd.ApprovingFieldDocument = ""
        Me.grd.ApprovingFieldIndicator = ""
        Me.grd.ApprovingVisibleFields = CType(resources.GetObject("grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.grd.AutoClipboard = True
        Me.grd.AutoTranslate = True
        Me.grd.CommandTimeout = 600000
        Me.grd.DefaultClipboardColumn = ""
        Me.grd.DefaultPageSize = 10000
        Me.grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grd.HoldSelection = True
        Me.grd.iAdapter1 = Nothing
        Me.grd.iAdapter2 = Nothing
        Me.grd.iChildColumn = ""
        Me.grd.iDataSet = Nothing
        Me.grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.grd.iParentColumn = ""
        Me.grd.iQryFind = ""
        Me.grd.iQryLevel1 = ""
        Me.grd.iQryLevel2 = ""
        Me.grd.IsSuspended = False
        Me.grd.Location = New System.Drawing.Point(0, 0)
        Me.grd.Name = "grd"
        Me.grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.grd.Pager = PagingInfo1
        Me.grd.PagerEnabled = False
        Me.grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.WinOS_Left
        Me.grd.RowIndicatorCondition_Black = -1
        Me.grd.RowIndicatorCondition_Blue = -1
        Me.grd.RowIndicatorCondition_BlueDark = -1
        Me.grd.RowIndicatorCondition_BlueLight = -1
        Me.grd.RowIndicatorCondition_Gray = -1
        Me.grd.RowIndicatorCondition_GrayDark = -1
        Me.grd.RowIndicatorCondition_GrayLight = -1
        Me.grd.RowIndicatorCondition_Green = -1
        Me.grd.RowIndicatorCondition_GreenLight = -1
        Me.grd.RowIndicatorCondition_Red = -1
        Me.grd.RowIndicatorCondition_RedCrimson = -1
        Me.grd.RowIndicatorCondition_RedDark = -1
        Me.grd.RowIndicatorCondition_RedLight = -1
        Me.grd.RowIndicatorCondition_White = -1
        Me.grd.RowIndicatorCondition_Yelow = -1
        Me.grd.RowIndicatorCondition_YelowDark = -1
        Me.grd.RowIndicatorCondition_YelowLight = -1
        Me.grd.RowIndicatorEnabled = False
        Me.grd.RowIndicatorFieldData = ""
        Me.grd.SetDataReadOnly = True
        Me.grd.Size = New System.Drawing.Size(557, 325)
        Me.grd.StyleSetName = "gridstyle1"
        Me.grd.TabIndex = 10004
        Me.grd.Text = "UltraGrid1"
        Me.grd.ViewAddButton = False
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.lstDodavatelePovoleni)
        Me.UltraTabPageControl8.Controls.Add(Me._UltraTabPageControl8_Toolbars_Dock_Area_Left)
        Me.UltraTabPageControl8.Controls.Add(Me._UltraTabPageControl8_Toolbars_Dock_Area_Right)
        Me.UltraTabPageControl8.Controls.Add(Me._UltraTabPageControl8_Toolbars_Dock_Area_Bottom)
        Me.UltraTabPageControl8.Controls.Add(Me._UltraTabPageControl8_Toolbars_Dock_Area_Top)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(557, 325)
        '
        'lstDodavatelePovoleni
        '
        Me.lstDodavatelePovoleni.AutoKeyboardSearch = False
        Me.lstDodavatelePovoleni.AutoTranslate = True
        Me.lstDodavatelePovoleni.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstDodavatelePovoleni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDodavatelePovoleni.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstDodavatelePovoleni.ItemSettings.HideSelection = False
        Me.lstDodavatelePovoleni.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Extended
        Me.lstDodavatelePovoleni.Location = New System.Drawing.Point(0, 27)
        Me.lstDodavatelePovoleni.MainColumn.Text = "Dodavatel"
        Me.lstDodavatelePovoleni.MainColumn.VisiblePositionInDetailsView = 1
        Me.lstDodavatelePovoleni.Name = "lstDodavatelePovoleni"
        Me.lstDodavatelePovoleni.Size = New System.Drawing.Size(557, 298)
        UltraListViewSubItemColumn4.Key = "Zkratka"
        UltraListViewSubItemColumn4.Text = "Zratka"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 0
        UltraListViewSubItemColumn4.Width = 60
        Me.lstDodavatelePovoleni.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn4})
        Me.lstDodavatelePovoleni.TabIndex = 360
        Me.lstDodavatelePovoleni.Text = "UltraListView1"
        Me.lstDodavatelePovoleni.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstDodavatelePovoleni.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstDodavatelePovoleni.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstDodavatelePovoleni.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lstDodavatelePovoleni.ViewSettingsDetails.FullRowSelect = True
        '
        '_UltraTabPageControl8_Toolbars_Dock_Area_Left
        '
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Left.Name = "_UltraTabPageControl8_Toolbars_Dock_Area_Left"
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 298)
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tbSuppliersAllow
        '
        'tbSuppliersAllow
        '
        Me.tbSuppliersAllow.AutoTranslate = True
        Me.tbSuppliersAllow.DesignerFlags = 1
        Me.tbSuppliersAllow.DockWithinContainer = Me.UltraTabPageControl8
        Me.tbSuppliersAllow.ShowFullMenusDelay = 500
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, ButtonTool12})
        UltraToolbar2.Text = "UltraToolbar1"
        Me.tbSuppliersAllow.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.tbSuppliersAllow.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbSuppliersAllow.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbSuppliersAllow.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance28.Image = My.Resources.Resources.expand_16
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        ButtonTool13.SharedPropsInternal.Caption = "Ozacit vše"
        Appearance29.Image = My.Resources.Resources.collapse_16
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        ButtonTool14.SharedPropsInternal.Caption = "Zrušit vše"
        Appearance30.Image = My.Resources.Resources.Shortcut_16
        ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool15.SharedPropsInternal.Caption = "Spravovat dodavatele"
        ButtonTool15.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.tbSuppliersAllow.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool14, ButtonTool15})
        '
        '_UltraTabPageControl8_Toolbars_Dock_Area_Right
        '
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(557, 27)
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Right.Name = "_UltraTabPageControl8_Toolbars_Dock_Area_Right"
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 298)
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tbSuppliersAllow
        '
        '_UltraTabPageControl8_Toolbars_Dock_Area_Bottom
        '
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 325)
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Bottom.Name = "_UltraTabPageControl8_Toolbars_Dock_Area_Bottom"
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(557, 0)
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tbSuppliersAllow
        '
        '_UltraTabPageControl8_Toolbars_Dock_Area_Top
        '
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.WhiteSmoke
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Top.Name = "_UltraTabPageControl8_Toolbars_Dock_Area_Top"
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(557, 27)
        Me._UltraTabPageControl8_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tbSuppliersAllow
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance9
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(399, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:592#>"
        Me.BtnOK.Text = "Uložit"
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance8.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop33PercentAndBottom50Percent
        Appearance8.BorderColor = System.Drawing.Color.DarkGray
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance8
        Appearance37.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance37
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance36.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance36.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance36
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl6)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl8)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl3)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 5)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(559, 367)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance35
        Me.tbPhones_Customer.TabIndex = 0
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.Key = "Obecne"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Obecné"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Povolené sklady"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Sloučení dodavatelé"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Ceny"
        UltraTab5.Key = "Dodavatele"
        UltraTab5.TabPage = Me.UltraTabPageControl8
        UltraTab5.Text = "Povolení dodavatelé"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(557, 332)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.tbPhones_Customer)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 35)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel2.Size = New System.Drawing.Size(569, 377)
        Me.Panel2.TabIndex = 435
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 6, 10, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 6, 10, 0, 0, 0, 0)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.SearchAll
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.synchronize_32
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(569, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.OpenEnd
        Me.ICaptionEditForm1.TabIndex = 10003
        Me.ICaptionEditForm1.Text = "Synchronizace"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'frmSyncConfig
        '
        Me.AcceptButtonText = "Uložit"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButtonText = "Storno"
        Me.ClientSize = New System.Drawing.Size(569, 456)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSyncConfig"
        Me.Text = "Nastavení centrální synchronizace"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.Panel2, 0)
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.UltraTabPageControl6_Fill_Panel.ClientArea.PerformLayout()
        Me.UltraTabPageControl6_Fill_Panel.ResumeLayout(False)
        CType(Me.nmPrirazkaPovoleni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmPrirazkaSlouceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkEnabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtLogin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPwd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.lstSklady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.lstDodavateleSlouceni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSuppliersMerge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.UltraNumericEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.lstDodavatelePovoleni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbSuppliersAllow, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents lstDodavatelePovoleni As Ixleza.Controls.IListView
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents chkEnabled As Ixleza.Controls.IStandardCheckBox
    Public WithEvents TxtLogin As Ixleza.Controls.ITextEditor
    Public WithEvents txtPwd As Ixleza.Controls.ITextEditor
    Public WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lstSklady As Ixleza.Controls.IListView
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lstDodavateleSlouceni As Ixleza.Controls.IListView
    Friend WithEvents UltraTabPageControl6_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbSuppliersMerge As Ixleza.Controls.IToolbar
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl8_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents tbSuppliersAllow As Ixleza.Controls.IToolbar
    Friend WithEvents _UltraTabPageControl8_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl8_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl8_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grd As Core.IxleZaGrid
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Public WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Public WithEvents nmPrirazkaPovoleni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Public WithEvents nmPrirazkaSlouceni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
