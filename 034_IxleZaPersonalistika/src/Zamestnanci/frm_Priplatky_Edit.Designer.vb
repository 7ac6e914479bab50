Namespace Zamestnanci
Partial Class frm_Priplatky_Edit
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

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Priplatky_Edit))
Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
Me.btnClose = New Ixleza.Controls.IStandardButton()
Me.btnOK = New Ixleza.Controls.IStandardButton()
Me.tCastka = New Ixleza.Controls.ITextEditor()
Me.cboDruhPriplatku = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
Me.tPopis = New Ixleza.Controls.ITextEditor()
Me.Label51 = New Ixleza.Controls.ILabel()
Me.Label48 = New Ixleza.Controls.ILabel()
Me.Label44 = New Ixleza.Controls.ILabel()
Me.btnCisDruhPriplatku = New Ixleza.Controls.IStandardButton()
Me.cboCastkaMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
Me.btnCisMena = New Ixleza.Controls.IStandardButton()
Me.Label6 = New Ixleza.Controls.ILabel()
Me.iZapsani = New Ixleza.Controls.ITextEditor()
Me.Label1 = New Ixleza.Controls.ILabel()
Me.tZamestnanec = New Ixleza.Controls.ITextEditor()
Me.Label2 = New Ixleza.Controls.ILabel()
Me.tZavedl = New Ixleza.Controls.ITextEditor()
Me.rbPevny = New Ixleza.Controls.IStandardOption()
Me.rbVazany = New Ixleza.Controls.IStandardOption()
Me.cboYear = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
Me.cboMonth = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
Me.Label4 = New Ixleza.Controls.ILabel()
Me.Label3 = New Ixleza.Controls.ILabel()
Me.UltraTextEditor1 = New Ixleza.Controls.ITextEditor()
Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
Me.frm_Priplatky_Edit_Fill_Panel = New System.Windows.Forms.Panel()
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
CType(Me.tCastka,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.cboDruhPriplatku,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.tPopis,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.cboCastkaMena,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.iZapsani,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.tZamestnanec,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.tZavedl,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.cboYear,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.cboMonth,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.UltraTextEditor1,System.ComponentModel.ISupportInitialize).BeginInit
CType(Me.UltraToolbarsManager1,System.ComponentModel.ISupportInitialize).BeginInit
Me.frm_Priplatky_Edit_Fill_Panel.SuspendLayout
Me.SuspendLayout
'
'btnClose
'
Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
Me.btnClose.Location = New System.Drawing.Point(315, 352)
Me.btnClose.Name = "btnClose"
Me.btnClose.ShowOutline = false
Me.btnClose.Size = New System.Drawing.Size(88, 28)
Me.btnClose.TabIndex = 7
Me.btnClose.Text = "Zavřít"
'
'btnOK
'
Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
Appearance1.Image = CType(resources.GetObject("Appearance1.Image"),Object)
Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
Me.btnOK.Appearance = Appearance1
Me.btnOK.Location = New System.Drawing.Point(219, 352)
Me.btnOK.Name = "btnOK"
Me.btnOK.ShowOutline = false
Me.btnOK.Size = New System.Drawing.Size(88, 28)
Me.btnOK.TabIndex = 8
Me.btnOK.Text = "Uložit"
'
'tCastka
'
Me.tCastka.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
Me.tCastka.Location = New System.Drawing.Point(124, 108)
Me.tCastka.MaxLength = 12
Me.tCastka.Name = "tCastka"
Me.tCastka.Size = New System.Drawing.Size(84, 19)
Me.tCastka.TabIndex = 378
Me.tCastka.Tag = "admin"
'
'cboDruhPriplatku
'
Me.cboDruhPriplatku.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
Me.cboDruhPriplatku.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
Me.cboDruhPriplatku.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
Me.cboDruhPriplatku.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
Me.cboDruhPriplatku.Location = New System.Drawing.Point(124, 36)
Me.cboDruhPriplatku.MaxDropDownItems = 15
Me.cboDruhPriplatku.Name = "cboDruhPriplatku"
Me.cboDruhPriplatku.Size = New System.Drawing.Size(254, 19)
Me.cboDruhPriplatku.TabIndex = 1
Me.cboDruhPriplatku.Tag = "auto"
'
'tPopis
'
Me.tPopis.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
Me.tPopis.Location = New System.Drawing.Point(124, 180)
Me.tPopis.MaxLength = 80
Me.tPopis.Multiline = true
Me.tPopis.Name = "tPopis"
Me.tPopis.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
Me.tPopis.Size = New System.Drawing.Size(276, 108)
Me.tPopis.TabIndex = 375
Me.tPopis.Tag = "admin"
'
'Label51
'
Appearance3.TextHAlignAsString = "Right"
Me.Label51.Appearance = Appearance3
Me.Label51.Location = New System.Drawing.Point(24, 108)
Me.Label51.Name = "Label51"
Me.Label51.Size = New System.Drawing.Size(96, 18)
Me.Label51.TabIndex = 384
Me.Label51.Text = "Výše příplatku :"
'
'Label48
'
Appearance4.TextHAlignAsString = "Right"
Me.Label48.Appearance = Appearance4
Me.Label48.Location = New System.Drawing.Point(24, 180)
Me.Label48.Name = "Label48"
Me.Label48.Size = New System.Drawing.Size(96, 18)
Me.Label48.TabIndex = 381
Me.Label48.Text = "Popis :"
'
'Label44
'
Appearance5.TextHAlignAsString = "Right"
Me.Label44.Appearance = Appearance5
Me.Label44.Location = New System.Drawing.Point(24, 36)
Me.Label44.Name = "Label44"
Me.Label44.Size = New System.Drawing.Size(96, 18)
Me.Label44.TabIndex = 380
Me.Label44.Text = "Druh připlatku :"
'
'btnCisDruhPriplatku
'
Appearance2.Image = CType(resources.GetObject("Appearance2.Image"),Object)
Me.btnCisDruhPriplatku.Appearance = Appearance2
Me.btnCisDruhPriplatku.ForeColor = System.Drawing.Color.Black
Me.btnCisDruhPriplatku.Location = New System.Drawing.Point(380, 36)
Me.btnCisDruhPriplatku.Name = "btnCisDruhPriplatku"
Me.btnCisDruhPriplatku.ShowOutline = false
Me.btnCisDruhPriplatku.Size = New System.Drawing.Size(21, 19)
Me.btnCisDruhPriplatku.TabIndex = 385
Me.btnCisDruhPriplatku.TabStop = false
Me.btnCisDruhPriplatku.Tag = "auto"
'
'cboCastkaMena
'
Me.cboCastkaMena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
Me.cboCastkaMena.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
Me.cboCastkaMena.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
Me.cboCastkaMena.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
Me.cboCastkaMena.Location = New System.Drawing.Point(212, 108)
Me.cboCastkaMena.MaxDropDownItems = 15
Me.cboCastkaMena.Name = "cboCastkaMena"
Me.cboCastkaMena.Size = New System.Drawing.Size(76, 19)
Me.cboCastkaMena.TabIndex = 386
Me.cboCastkaMena.Tag = "auto"
'
'btnCisMena
'
Appearance16.Image = CType(resources.GetObject("Appearance16.Image"),Object)
Me.btnCisMena.Appearance = Appearance16
Me.btnCisMena.ForeColor = System.Drawing.Color.Black
Me.btnCisMena.Location = New System.Drawing.Point(292, 108)
Me.btnCisMena.Name = "btnCisMena"
Me.btnCisMena.Size = New System.Drawing.Size(21, 19)
Me.btnCisMena.TabIndex = 387
Me.btnCisMena.TabStop = false
Me.btnCisMena.Tag = "auto"
'
'Label6
'
Appearance6.TextHAlignAsString = "Right"
Me.Label6.Appearance = Appearance6
Me.Label6.Location = New System.Drawing.Point(24, 292)
Me.Label6.Name = "Label6"
Me.Label6.Size = New System.Drawing.Size(96, 18)
Me.Label6.TabIndex = 397
Me.Label6.Text = "Datum vzniku :"
'
'iZapsani
'
Me.iZapsani.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
Me.iZapsani.Enabled = false
Me.iZapsani.Location = New System.Drawing.Point(124, 292)
Me.iZapsani.Name = "iZapsani"
Me.iZapsani.Size = New System.Drawing.Size(116, 19)
Me.iZapsani.TabIndex = 406
'
'Label1
'
Appearance7.TextHAlignAsString = "Right"
Me.Label1.Appearance = Appearance7
Me.Label1.Location = New System.Drawing.Point(24, 12)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(96, 18)
Me.Label1.TabIndex = 408
Me.Label1.Text = "Zaměstnanec :"
'
'tZamestnanec
'
Me.tZamestnanec.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
Me.tZamestnanec.Enabled = false
Me.tZamestnanec.Location = New System.Drawing.Point(124, 12)
Me.tZamestnanec.MaxLength = 80
Me.tZamestnanec.Name = "tZamestnanec"
Me.tZamestnanec.Size = New System.Drawing.Size(276, 19)
Me.tZamestnanec.TabIndex = 409
Me.tZamestnanec.Tag = ""
'
'Label2
'
Appearance8.TextHAlignAsString = "Right"
Me.Label2.Appearance = Appearance8
Me.Label2.Location = New System.Drawing.Point(24, 316)
Me.Label2.Name = "Label2"
Me.Label2.Size = New System.Drawing.Size(96, 18)
Me.Label2.TabIndex = 410
Me.Label2.Text = "Zavedl :"
'
'tZavedl
'
Me.tZavedl.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
Me.tZavedl.Enabled = false
Me.tZavedl.Location = New System.Drawing.Point(124, 316)
Me.tZavedl.MaxLength = 80
Me.tZavedl.Name = "tZavedl"
Me.tZavedl.Size = New System.Drawing.Size(276, 19)
Me.tZavedl.TabIndex = 411
Me.tZavedl.Tag = ""
'
'rbPevny
'
Me.rbPevny.Checked = true
Me.rbPevny.FlatStyle = System.Windows.Forms.FlatStyle.Popup
Me.rbPevny.Location = New System.Drawing.Point(124, 60)
Me.rbPevny.Name = "rbPevny"
Me.rbPevny.Size = New System.Drawing.Size(108, 20)
Me.rbPevny.TabIndex = 413
Me.rbPevny.TabStop = true
Me.rbPevny.Tag = "auto"
Me.rbPevny.Text = "Pevný příplatek"
'
'rbVazany
'
Me.rbVazany.FlatStyle = System.Windows.Forms.FlatStyle.Popup
Me.rbVazany.Location = New System.Drawing.Point(124, 84)
Me.rbVazany.Name = "rbVazany"
Me.rbVazany.Size = New System.Drawing.Size(212, 20)
Me.rbVazany.TabIndex = 412
Me.rbVazany.Tag = "auto"
Me.rbVazany.Text = "Příplatek vázaný na odpracované dny"
'
'cboYear
'
Me.cboYear.FormatString = ""
Me.cboYear.Location = New System.Drawing.Point(212, 132)
Me.cboYear.MaskInput = "nnnn"
Me.cboYear.MaxValue = 2100
Me.cboYear.MinValue = 2000
Me.cboYear.Name = "cboYear"
Me.cboYear.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
Me.cboYear.Size = New System.Drawing.Size(76, 21)
Me.cboYear.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
Me.cboYear.TabIndex = 416
Me.cboYear.Tag = "admin"
Me.cboYear.Value = 2000
'
'cboMonth
'
Me.cboMonth.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.[Default]
Me.cboMonth.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
Me.cboMonth.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
Me.cboMonth.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
Me.cboMonth.Location = New System.Drawing.Point(124, 132)
Me.cboMonth.MaxDropDownItems = 15
Me.cboMonth.Name = "cboMonth"
Me.cboMonth.Size = New System.Drawing.Size(84, 19)
Me.cboMonth.TabIndex = 415
Me.cboMonth.Tag = "admin"
'
'Label4
'
Appearance9.TextHAlignAsString = "Right"
Me.Label4.Appearance = Appearance9
Me.Label4.Location = New System.Drawing.Point(32, 132)
Me.Label4.Name = "Label4"
Me.Label4.Size = New System.Drawing.Size(88, 18)
Me.Label4.TabIndex = 414
Me.Label4.Text = "Ve výplatě za :"
'
'Label3
'
Appearance10.TextHAlignAsString = "Right"
Me.Label3.Appearance = Appearance10
Me.Label3.Location = New System.Drawing.Point(8, 156)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.Size(112, 18)
Me.Label3.TabIndex = 417
Me.Label3.Text = "První možná výplata :"
'
'UltraTextEditor1
'
Me.UltraTextEditor1.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
Me.UltraTextEditor1.Enabled = false
Me.UltraTextEditor1.Location = New System.Drawing.Point(124, 156)
Me.UltraTextEditor1.MaxLength = 80
Me.UltraTextEditor1.Name = "UltraTextEditor1"
Me.UltraTextEditor1.Size = New System.Drawing.Size(164, 19)
Me.UltraTextEditor1.TabIndex = 418
Me.UltraTextEditor1.Tag = ""
'
'UltraToolbarsManager1
'
Me.UltraToolbarsManager1.DesignerFlags = 1
Me.UltraToolbarsManager1.DockWithinContainer = Me
Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
'
'frm_Priplatky_Edit_Fill_Panel
'
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.UltraTextEditor1)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.Label3)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.cboYear)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.cboMonth)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.Label4)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.rbPevny)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.rbVazany)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.tZavedl)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.Label2)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.tZamestnanec)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.Label1)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.iZapsani)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.Label6)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.btnCisMena)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.cboCastkaMena)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.btnCisDruhPriplatku)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.tCastka)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.cboDruhPriplatku)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.tPopis)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.Label51)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.Label48)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.Label44)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.btnClose)
Me.frm_Priplatky_Edit_Fill_Panel.Controls.Add(Me.btnOK)
Me.frm_Priplatky_Edit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
Me.frm_Priplatky_Edit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
Me.frm_Priplatky_Edit_Fill_Panel.Location = New System.Drawing.Point(4, 24)
Me.frm_Priplatky_Edit_Fill_Panel.Name = "frm_Priplatky_Edit_Fill_Panel"
Me.frm_Priplatky_Edit_Fill_Panel.Size = New System.Drawing.Size(413, 392)
Me.frm_Priplatky_Edit_Fill_Panel.TabIndex = 0
'
'_frm_Priplatky_Edit_Toolbars_Dock_Area_Left
'
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Left.Name = "_frm_Priplatky_Edit_Toolbars_Dock_Area_Left"
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 392)
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
'
'_frm_Priplatky_Edit_Toolbars_Dock_Area_Right
'
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(417, 24)
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Right.Name = "_frm_Priplatky_Edit_Toolbars_Dock_Area_Right"
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 392)
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
'
'_frm_Priplatky_Edit_Toolbars_Dock_Area_Top
'
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Top.Name = "_frm_Priplatky_Edit_Toolbars_Dock_Area_Top"
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(421, 24)
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
'
'_frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom
'
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191,Byte),Integer), CType(CType(219,Byte),Integer), CType(CType(255,Byte),Integer))
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 416)
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom.Name = "_frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom"
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(421, 4)
Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
'
'frm_Priplatky_Edit
'
Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
Me.BackColor = System.Drawing.Color.WhiteSmoke
Me.ClientSize = New System.Drawing.Size(421, 420)
Me.Controls.Add(Me.frm_Priplatky_Edit_Fill_Panel)
Me.Controls.Add(Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Left)
Me.Controls.Add(Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Right)
Me.Controls.Add(Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Top)
Me.Controls.Add(Me._frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom)
Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
Me.MaximizeBox = false
Me.Name = "frm_Priplatky_Edit"
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Příplatky za funkce"
CType(Me.tCastka,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.cboDruhPriplatku,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.tPopis,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.cboCastkaMena,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.iZapsani,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.tZamestnanec,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.tZavedl,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.cboYear,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.cboMonth,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.UltraTextEditor1,System.ComponentModel.ISupportInitialize).EndInit
CType(Me.UltraToolbarsManager1,System.ComponentModel.ISupportInitialize).EndInit
Me.frm_Priplatky_Edit_Fill_Panel.ResumeLayout(false)
Me.frm_Priplatky_Edit_Fill_Panel.PerformLayout
Me.ResumeLayout(false)

End Sub
	Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
	Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
	Public WithEvents Label51 As Ixleza.Controls.ILabel
	Public WithEvents Label48 As Ixleza.Controls.ILabel
	Public WithEvents Label44 As Ixleza.Controls.ILabel
	Friend WithEvents btnCisMena As Ixleza.Controls.IStandardButton
	Public WithEvents Label6 As Ixleza.Controls.ILabel
	Public WithEvents Label1 As Ixleza.Controls.ILabel
	Friend WithEvents tZamestnanec As Ixleza.Controls.ITextEditor
	Friend WithEvents tCastka As Ixleza.Controls.ITextEditor
	Friend WithEvents tPopis As Ixleza.Controls.ITextEditor
	Friend WithEvents cboCastkaMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Friend WithEvents iZapsani As Ixleza.Controls.ITextEditor
	Friend WithEvents cboDruhPriplatku As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Public WithEvents Label2 As Ixleza.Controls.ILabel
	Friend WithEvents tZavedl As Ixleza.Controls.ITextEditor
	Friend WithEvents rbPevny As Ixleza.Controls.IStandardOption
	Friend WithEvents rbVazany As Ixleza.Controls.IStandardOption
	Friend WithEvents btnCisDruhPriplatku As Ixleza.Controls.IStandardButton
	Friend WithEvents cboYear As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents cboMonth As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Public WithEvents Label4 As Ixleza.Controls.ILabel
	Public WithEvents Label3 As Ixleza.Controls.ILabel
	Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
	Friend WithEvents frm_Priplatky_Edit_Fill_Panel As System.Windows.Forms.Panel
	Friend WithEvents _frm_Priplatky_Edit_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_Priplatky_Edit_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_Priplatky_Edit_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_Priplatky_Edit_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents UltraTextEditor1 As Ixleza.Controls.ITextEditor
End Class
End Namespace
