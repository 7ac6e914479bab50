<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImportCen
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
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImportCen))
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("delete")
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Me.Grd = New Core.IxleZaGrid()
    Me.FrmImportCen_Fill_Panel = New System.Windows.Forms.Panel()
    Me.chkPrepsatZamcene = New Ixleza.Controls.IStandardCheckBox()
    Me.chkZamknout = New Ixleza.Controls.IStandardCheckBox()
    Me.UltraLabel4 = New Ixleza.Controls.ILabel()
    Me.nmProcenta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
    Me.optCena = New Ixleza.Controls.IStandardOption()
    Me.optSleva = New Ixleza.Controls.IStandardOption()
    Me.cboRegionalniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
    Me.UltraLabel1 = New Ixleza.Controls.ILabel()
    Me.cboCeny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
    Me.UltraLabel2 = New Ixleza.Controls.ILabel()
    Me.Label16 = New Ixleza.Controls.ILabel()
    Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
    Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
    Me.UltraLabel8 = New Ixleza.Controls.ILabel()
    Me.CtlDataSource1 = New Core.ctlDataSource()
    Me.lblImportInfo = New Ixleza.Controls.ILabel()
    Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
    Me.BtnControl = New Ixleza.Controls.IStandardButton()
    Me.pnButtons = New System.Windows.Forms.Panel()
    Me.UltraLabel3 = New Ixleza.Controls.ILabel()
    Me.BtnStop = New Ixleza.Controls.IStandardButton()
    Me.btnCancel = New Ixleza.Controls.IStandardButton()
    Me.cboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
    Me.ILabel1 = New Ixleza.Controls.ILabel()
    Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
    CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.FrmImportCen_Fill_Panel.SuspendLayout()
    CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.chkZamknout, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.nmProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cboCeny, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.pnButtons.SuspendLayout()
    CType(Me.cboMena, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'Grd
    '
    Me.Grd.AddButtonText = "Nová položka"
    Me.Grd.ApprovingAutoCheck = False
    Me.Grd.ApprovingFieldDocument = ""
    Me.Grd.ApprovingFieldIndicator = ""
    Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
    Me.Grd.AutoTranslate = True
    Me.Grd.CommandTimeout = 600000
    Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
    Me.Grd.DefaultPageSize = 10000
    Appearance1.BorderColor = System.Drawing.Color.Silver
    Me.Grd.DisplayLayout.Appearance = Appearance1
    Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.Grd.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Grd.HoldSelection = True
    Me.Grd.iAdapter1 = Nothing
    Me.Grd.iAdapter2 = Nothing
    Me.Grd.iChildColumn = ""
    Me.Grd.iDataSet = Nothing
    Me.Grd.iParentColumn = ""
    Me.Grd.iQryLevel1 = ""
    Me.Grd.iQryLevel2 = ""
    Me.Grd.IsSuspended = False
    Me.Grd.Location = New System.Drawing.Point(0, 288)
    Me.Grd.Name = "Grd"
    Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
    PagingInfo1.ColumnForCount = "ID"
    PagingInfo1.ColumnSortOver = "Kod_Zbozi"
    PagingInfo1.CurrentPageIndex = 1
    PagingInfo1.PageSize = 10000
    PagingInfo1.Rows = 0
    Me.Grd.Pager = PagingInfo1
    Me.Grd.PagerEnabled = False
    Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.BottomBorder
    Me.Grd.RowIndicatorCondition_Black = -1
    Me.Grd.RowIndicatorCondition_Blue = -1
    Me.Grd.RowIndicatorCondition_BlueDark = -1
    Me.Grd.RowIndicatorCondition_BlueLight = -1
    Me.Grd.RowIndicatorCondition_Gray = -1
    Me.Grd.RowIndicatorCondition_GrayDark = -1
    Me.Grd.RowIndicatorCondition_GrayLight = -1
    Me.Grd.RowIndicatorCondition_Green = -1
    Me.Grd.RowIndicatorCondition_GreenLight = -1
    Me.Grd.RowIndicatorCondition_Red = -1
    Me.Grd.RowIndicatorCondition_RedCrimson = -1
    Me.Grd.RowIndicatorCondition_RedDark = -1
    Me.Grd.RowIndicatorCondition_RedLight = -1
    Me.Grd.RowIndicatorCondition_White = -1
    Me.Grd.RowIndicatorCondition_Yelow = -1
    Me.Grd.RowIndicatorCondition_YelowDark = -1
    Me.Grd.RowIndicatorCondition_YelowLight = -1
    Me.Grd.RowIndicatorEnabled = False
    Me.Grd.RowIndicatorFieldData = ""
    Me.Grd.SetDataReadOnly = True
    Me.Grd.Size = New System.Drawing.Size(583, 248)
    Me.Grd.StyleSetName = "gridstyle1"
    Me.Grd.TabIndex = 257
    Me.Grd.Tag = ""
    Me.Grd.Text = "Ceny k importu :"
    Me.Grd.ViewAddButton = False
    '
    'FrmImportCen_Fill_Panel
    '
    Me.FrmImportCen_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.cboMena)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.ILabel1)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.chkPrepsatZamcene)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.chkZamknout)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.UltraLabel4)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.nmProcenta)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.optCena)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.optSleva)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.cboRegionalniCenik)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.UltraLabel1)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.cboCeny)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.UltraLabel2)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.Label16)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.cbo_Vyrobce)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.cbo_CisloSkupiny)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.UltraLabel8)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.CtlDataSource1)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.Grd)
    Me.FrmImportCen_Fill_Panel.Controls.Add(Me.IFormMainBar1)
    Me.FrmImportCen_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
    Me.FrmImportCen_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.FrmImportCen_Fill_Panel.Location = New System.Drawing.Point(0, 0)
    Me.FrmImportCen_Fill_Panel.Name = "FrmImportCen_Fill_Panel"
    Me.FrmImportCen_Fill_Panel.Size = New System.Drawing.Size(583, 536)
    Me.FrmImportCen_Fill_Panel.TabIndex = 0
    '
    'chkPrepsatZamcene
    '
    Appearance7.BackColor = System.Drawing.Color.Transparent
    Appearance7.Image = My.Resources.Warning_24
    Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
    Appearance7.TextHAlignAsString = "Left"
    Appearance7.TextVAlignAsString = "Middle"
    Me.chkPrepsatZamcene.Appearance = Appearance7
    Me.chkPrepsatZamcene.AutoTranslate = True
    Me.chkPrepsatZamcene.BackColor = System.Drawing.Color.Transparent
    Me.chkPrepsatZamcene.BackColorInternal = System.Drawing.Color.Transparent
    Me.chkPrepsatZamcene.Location = New System.Drawing.Point(180, 206)
    Me.chkPrepsatZamcene.Name = "chkPrepsatZamcene"
    Me.chkPrepsatZamcene.Size = New System.Drawing.Size(378, 25)
    Me.chkPrepsatZamcene.TabIndex = 431
    Me.chkPrepsatZamcene.Tag = ""
    Me.chkPrepsatZamcene.Text = "Přepsat karty s uzamčeným nastavením"
    '
    'chkZamknout
    '
    Appearance2.BackColor = System.Drawing.Color.Transparent
    Appearance2.Image = My.Resources.lock_24
    Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
    Appearance2.TextHAlignAsString = "Left"
    Appearance2.TextVAlignAsString = "Middle"
    Me.chkZamknout.Appearance = Appearance2
    Me.chkZamknout.AutoTranslate = True
    Me.chkZamknout.BackColor = System.Drawing.Color.Transparent
    Me.chkZamknout.BackColorInternal = System.Drawing.Color.Transparent
    Me.chkZamknout.Location = New System.Drawing.Point(180, 240)
    Me.chkZamknout.Name = "chkZamknout"
    Me.chkZamknout.Size = New System.Drawing.Size(378, 25)
    Me.chkZamknout.TabIndex = 429
    Me.chkZamknout.Tag = ""
    Me.chkZamknout.Text = "Zamknout nastavení cen pro karty v tomto importu"
    '
    'UltraLabel4
    '
    Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
    Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
    Appearance4.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
    Me.UltraLabel4.Appearance = Appearance4
    Me.UltraLabel4.AutoTranslate = True
    Me.UltraLabel4.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
    Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.UltraLabel4.Location = New System.Drawing.Point(0, 287)
    Me.UltraLabel4.Name = "UltraLabel4"
    Me.UltraLabel4.Size = New System.Drawing.Size(583, 1)
    Me.UltraLabel4.TabIndex = 375
    Me.UltraLabel4.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraLabel4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'nmProcenta
    '
    Appearance3.Image = My.Resources.RecycleBin_16
    Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
    Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
    EditorButton1.Appearance = Appearance3
    EditorButton1.ButtonStyle = CType(23, Infragistics.Win.UIElementButtonStyle)
    EditorButton1.Key = "delete"
    EditorButton1.Visible = False
    Me.nmProcenta.ButtonsRight.Add(EditorButton1)
    Me.nmProcenta.DisplayStyle = CType(8, Infragistics.Win.EmbeddableElementDisplayStyle)
    Me.nmProcenta.FormatString = "#0.00"
    Me.nmProcenta.Location = New System.Drawing.Point(39, 185)
    Me.nmProcenta.MaskClipMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
    Me.nmProcenta.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
    Me.nmProcenta.MaskInput = "nnn.nn"
    Me.nmProcenta.Name = "nmProcenta"
    Me.nmProcenta.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
    Me.nmProcenta.Size = New System.Drawing.Size(85, 21)
    Me.nmProcenta.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
    Me.nmProcenta.TabIndex = 374
    Me.nmProcenta.Visible = False
    '
    'optCena
    '
    Me.optCena.AutoTranslate = True
    Me.optCena.BackColor = System.Drawing.Color.Transparent
    Me.optCena.Location = New System.Drawing.Point(180, 170)
    Me.optCena.Name = "optCena"
    Me.optCena.Size = New System.Drawing.Size(378, 20)
    Me.optCena.TabIndex = 373
    Me.optCena.Tag = ""
    Me.optCena.Text = "Importovat cenu"
    Me.optCena.UseVisualStyleBackColor = False
    '
    'optSleva
    '
    Me.optSleva.AutoTranslate = True
    Me.optSleva.BackColor = System.Drawing.Color.Transparent
    Me.optSleva.Checked = True
    Me.optSleva.Location = New System.Drawing.Point(180, 146)
    Me.optSleva.Name = "optSleva"
    Me.optSleva.Size = New System.Drawing.Size(378, 20)
    Me.optSleva.TabIndex = 372
    Me.optSleva.TabStop = True
    Me.optSleva.Tag = ""
    Me.optSleva.Text = "Importovat slevu v procentech"
    Me.optSleva.UseVisualStyleBackColor = False
    '
    'cboRegionalniCenik
    '
    Me.cboRegionalniCenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.cboRegionalniCenik.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
    Me.cboRegionalniCenik.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
    Me.cboRegionalniCenik.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
    Me.cboRegionalniCenik.Location = New System.Drawing.Point(180, 121)
    Me.cboRegionalniCenik.Name = "cboRegionalniCenik"
    Me.cboRegionalniCenik.Size = New System.Drawing.Size(202, 19)
    Me.cboRegionalniCenik.TabIndex = 371
    Me.cboRegionalniCenik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraLabel1
    '
    Appearance9.ForeColor = System.Drawing.Color.Black
    Appearance9.TextHAlignAsString = "Right"
    Appearance9.TextVAlignAsString = "Middle"
    Me.UltraLabel1.Appearance = Appearance9
    Me.UltraLabel1.AutoTranslate = True
    Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
    Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
    Me.UltraLabel1.Location = New System.Drawing.Point(13, 121)
    Me.UltraLabel1.Name = "UltraLabel1"
    Me.UltraLabel1.Size = New System.Drawing.Size(161, 19)
    Me.UltraLabel1.TabIndex = 370
    Me.UltraLabel1.Tag = ""
    Me.UltraLabel1.Text = "Regionální ceník:"
    '
    'cboCeny
    '
    Me.cboCeny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.cboCeny.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
    Me.cboCeny.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
    Me.cboCeny.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
    Me.cboCeny.Location = New System.Drawing.Point(3, 221)
    Me.cboCeny.Name = "cboCeny"
    Me.cboCeny.NullText = "vyberete sloupec..."
    Appearance11.FontData.ItalicAsString = "False"
    Appearance11.ForeColor = System.Drawing.Color.Silver
    Me.cboCeny.NullTextAppearance = Appearance11
    Me.cboCeny.Size = New System.Drawing.Size(131, 19)
    Me.cboCeny.TabIndex = 369
    Me.cboCeny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    Me.cboCeny.Visible = False
    '
    'UltraLabel2
    '
    Appearance18.ForeColor = System.Drawing.Color.Black
    Appearance18.TextHAlignAsString = "Right"
    Appearance18.TextVAlignAsString = "Middle"
    Me.UltraLabel2.Appearance = Appearance18
    Me.UltraLabel2.AutoTranslate = True
    Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
    Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
    Me.UltraLabel2.Location = New System.Drawing.Point(13, 100)
    Me.UltraLabel2.Name = "UltraLabel2"
    Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
    Me.UltraLabel2.TabIndex = 366
    Me.UltraLabel2.Tag = ""
    Me.UltraLabel2.Text = "Výrobce/značka:"
    '
    'Label16
    '
    Appearance17.ForeColor = System.Drawing.Color.Black
    Appearance17.TextHAlignAsString = "Right"
    Appearance17.TextVAlignAsString = "Middle"
    Me.Label16.Appearance = Appearance17
    Me.Label16.AutoTranslate = True
    Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
    Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.Label16.ForeColor = System.Drawing.Color.Gray
    Me.Label16.Location = New System.Drawing.Point(13, 78)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(161, 19)
    Me.Label16.TabIndex = 365
    Me.Label16.Tag = ""
    Me.Label16.Text = "Číslo skupiny (kat. číslo):"
    '
    'cbo_Vyrobce
    '
    Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.cbo_Vyrobce.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
    Me.cbo_Vyrobce.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
    Me.cbo_Vyrobce.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
    Me.cbo_Vyrobce.Location = New System.Drawing.Point(180, 100)
    Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
    Me.cbo_Vyrobce.Size = New System.Drawing.Size(378, 19)
    Me.cbo_Vyrobce.TabIndex = 364
    Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'cbo_CisloSkupiny
    '
    Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.cbo_CisloSkupiny.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
    Me.cbo_CisloSkupiny.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
    Me.cbo_CisloSkupiny.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
    Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(180, 79)
    Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
    Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(378, 19)
    Me.cbo_CisloSkupiny.TabIndex = 363
    Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraLabel8
    '
    Appearance8.ForeColor = System.Drawing.Color.Black
    Appearance8.TextHAlignAsString = "Right"
    Appearance8.TextVAlignAsString = "Middle"
    Me.UltraLabel8.Appearance = Appearance8
    Me.UltraLabel8.AutoTranslate = True
    Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
    Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
    Me.UltraLabel8.Location = New System.Drawing.Point(18, 56)
    Me.UltraLabel8.Name = "UltraLabel8"
    Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
    Me.UltraLabel8.TabIndex = 362
    Me.UltraLabel8.Tag = ""
    Me.UltraLabel8.Text = "Databáze k importu:"
    '
    'CtlDataSource1
    '
    Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Kompakt
    Me.CtlDataSource1.Location = New System.Drawing.Point(180, 56)
    Me.CtlDataSource1.Name = "CtlDataSource1"
    Me.CtlDataSource1.Size = New System.Drawing.Size(378, 21)
    Me.CtlDataSource1.TabIndex = 361
    '
    'lblImportInfo
    '
    Me.lblImportInfo.AutoTranslate = True
    Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
    Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
    Me.lblImportInfo.Location = New System.Drawing.Point(130, 13)
    Me.lblImportInfo.Name = "lblImportInfo"
    Me.lblImportInfo.Size = New System.Drawing.Size(205, 21)
    Me.lblImportInfo.TabIndex = 344
    Me.lblImportInfo.Tag = ""
    Me.lblImportInfo.Text = "Číslo skupiny :"
    Me.lblImportInfo.Visible = False
    '
    'UltraProgressBar1
    '
    Appearance6.BackColor = System.Drawing.Color.Transparent
    Appearance6.BorderColor = System.Drawing.Color.Gray
    Me.UltraProgressBar1.Appearance = Appearance6
    Me.UltraProgressBar1.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
    Appearance5.BackColor = System.Drawing.Color.MidnightBlue
    Appearance5.BackColor2 = System.Drawing.Color.SteelBlue
    Appearance5.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
    Me.UltraProgressBar1.FillAppearance = Appearance5
    Me.UltraProgressBar1.Location = New System.Drawing.Point(12, 13)
    Me.UltraProgressBar1.Name = "UltraProgressBar1"
    Me.UltraProgressBar1.Size = New System.Drawing.Size(112, 21)
    Me.UltraProgressBar1.TabIndex = 337
    Me.UltraProgressBar1.Text = "[Formatted]"
    Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraProgressBar1.Value = 70
    Me.UltraProgressBar1.Visible = False
    '
    'BtnControl
    '
    Me.BtnControl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.BtnControl.AutoTranslate = True
    Me.BtnControl.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
    Me.BtnControl.Location = New System.Drawing.Point(357, 11)
    Me.BtnControl.Name = "BtnControl"
    Me.BtnControl.Size = New System.Drawing.Size(67, 23)
    Me.BtnControl.TabIndex = 345
    Me.BtnControl.Tag = "<LS:352#>"
    Me.BtnControl.Text = "Spustit"
    '
    'pnButtons
    '
    Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
    Me.pnButtons.Controls.Add(Me.UltraLabel3)
    Me.pnButtons.Controls.Add(Me.lblImportInfo)
    Me.pnButtons.Controls.Add(Me.BtnStop)
    Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
    Me.pnButtons.Controls.Add(Me.BtnControl)
    Me.pnButtons.Controls.Add(Me.btnCancel)
    Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.pnButtons.Location = New System.Drawing.Point(0, 536)
    Me.pnButtons.Name = "pnButtons"
    Me.pnButtons.Size = New System.Drawing.Size(583, 46)
    Me.pnButtons.TabIndex = 251
    '
    'UltraLabel3
    '
    Appearance16.BackColor = System.Drawing.Color.DeepSkyBlue
    Appearance16.BackColor2 = System.Drawing.Color.SteelBlue
    Appearance16.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
    Me.UltraLabel3.Appearance = Appearance16
    Me.UltraLabel3.AutoTranslate = True
    Me.UltraLabel3.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
    Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
    Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
    Me.UltraLabel3.Name = "UltraLabel3"
    Me.UltraLabel3.Size = New System.Drawing.Size(583, 1)
    Me.UltraLabel3.TabIndex = 348
    Me.UltraLabel3.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraLabel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'BtnStop
    '
    Me.BtnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.BtnStop.AutoTranslate = True
    Me.BtnStop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
    Me.BtnStop.Location = New System.Drawing.Point(430, 11)
    Me.BtnStop.Name = "BtnStop"
    Me.BtnStop.Size = New System.Drawing.Size(67, 23)
    Me.BtnStop.TabIndex = 346
    Me.BtnStop.Tag = "<LS:353#>"
    Me.BtnStop.Text = "Zastavit"
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.AutoTranslate = True
    Me.btnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(503, 11)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(67, 23)
    Me.btnCancel.TabIndex = 15
    Me.btnCancel.Tag = "<LS:354#>"
    Me.btnCancel.Text = "Zavřít"
    '
    'cboMena
    '
    Me.cboMena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance14.BorderColor = System.Drawing.Color.Silver
    Me.cboMena.Appearance = Appearance14
    Me.cboMena.AutoSize = False
    Me.cboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.cboMena.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
    Me.cboMena.DisplayStyle = CType(7, Infragistics.Win.EmbeddableElementDisplayStyle)
    Me.cboMena.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
    Me.cboMena.Location = New System.Drawing.Point(484, 121)
    Me.cboMena.Name = "cboMena"
    Me.cboMena.Size = New System.Drawing.Size(74, 19)
    Me.cboMena.TabIndex = 433
    '
    'ILabel1
    '
    Me.ILabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance10.TextHAlignAsString = "Right"
    Appearance10.TextVAlignAsString = "Middle"
    Me.ILabel1.Appearance = Appearance10
    Me.ILabel1.AutoTranslate = True
    Me.ILabel1.Location = New System.Drawing.Point(388, 121)
    Me.ILabel1.Name = "ILabel1"
    Me.ILabel1.Size = New System.Drawing.Size(88, 21)
    Me.ILabel1.TabIndex = 432
    Me.ILabel1.Tag = ""
    Me.ILabel1.Text = "Měna:"
    '
    'IFormMainBar1
    '
    Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
    Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
    Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
    Me.IFormMainBar1.Name = "IFormMainBar1"
    Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10)
    Me.IFormMainBar1.Size = New System.Drawing.Size(583, 35)
    Me.IFormMainBar1.TabIndex = 434
    Me.IFormMainBar1.Text = "Import prodejních cen/slev"
    '
    'FrmImportCen
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.WhiteSmoke
    Me.ClientSize = New System.Drawing.Size(583, 582)
    Me.Controls.Add(Me.FrmImportCen_Fill_Panel)
    Me.Controls.Add(Me.pnButtons)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = False
    Me.Name = "FrmImportCen"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Import prodejních cen"
    CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
    Me.FrmImportCen_Fill_Panel.ResumeLayout(False)
    Me.FrmImportCen_Fill_Panel.PerformLayout()
    CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkZamknout, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.nmProcenta, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cboCeny, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
    Me.pnButtons.ResumeLayout(False)
    CType(Me.cboMena, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents FrmImportCen_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnControl As Ixleza.Controls.IStandardButton
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents cboCeny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboRegionalniCenik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optCena As Ixleza.Controls.IStandardOption
    Friend WithEvents optSleva As Ixleza.Controls.IStandardOption
    Friend WithEvents nmProcenta As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents chkZamknout As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPrepsatZamcene As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar

End Class
