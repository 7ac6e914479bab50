<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVydejka_Editor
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVydejka_Editor))
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("find")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("clear")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Me.Grd_Polozky_Dobropis = New Core.IxleZaGrid()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblDocumentInfo = New Ixleza.Controls.ILabel()
        Me.pnTools = New System.Windows.Forms.Panel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.btnRemove = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.btnAdd = New Ixleza.Controls.IStandardButton()
        Me.nmProcenta = New Ixleza.Controls.INumericEditor()
        Me.chkMinusem = New Ixleza.Controls.IStandardCheckBox()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.Grd = New Core.IxleZaGrid()
        Me.dt_FromDokl = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtSearch = New Ixleza.Controls.ITextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.dt_ToDokl = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        CType(Me.Grd_Polozky_Dobropis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.pnTools.SuspendLayout()
        CType(Me.nmProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMinusem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_FromDokl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dt_ToDokl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grd_Polozky_Dobropis
        '
        Me.Grd_Polozky_Dobropis.AddButtonText = "Nová položka"
        Me.Grd_Polozky_Dobropis.ApprovingAutoCheck = False
        Me.Grd_Polozky_Dobropis.ApprovingFieldDocument = ""
        Me.Grd_Polozky_Dobropis.ApprovingFieldIndicator = ""
        Me.Grd_Polozky_Dobropis.ApprovingVisibleFields = CType(resources.GetObject("Grd_Polozky_Dobropis.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd_Polozky_Dobropis.CommandTimeout = 600000
        Me.Grd_Polozky_Dobropis.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd_Polozky_Dobropis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd_Polozky_Dobropis.HoldSelection = True
        Me.Grd_Polozky_Dobropis.iAdapter1 = Nothing
        Me.Grd_Polozky_Dobropis.iAdapter2 = Nothing
        Me.Grd_Polozky_Dobropis.iChildColumn = ""
        Me.Grd_Polozky_Dobropis.iDataSet = Nothing
        Me.Grd_Polozky_Dobropis.iParentColumn = ""
        Me.Grd_Polozky_Dobropis.iQryLevel1 = ""
        Me.Grd_Polozky_Dobropis.iQryLevel2 = ""
        Me.Grd_Polozky_Dobropis.IsSuspended = False
        Me.Grd_Polozky_Dobropis.Location = New System.Drawing.Point(0, 30)
        Me.Grd_Polozky_Dobropis.Name = "Grd_Polozky_Dobropis"
        Me.Grd_Polozky_Dobropis.NoItemsLabel = "Žádné položky ke zobrazení"
        Me.Grd_Polozky_Dobropis.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Coloring
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_Black = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_Blue = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_BlueDark = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_BlueLight = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_Gray = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_GrayDark = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_GrayLight = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_Green = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_GreenLight = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_Red = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_RedCrimson = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_RedDark = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_RedLight = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_White = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_Yelow = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_YelowDark = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorCondition_YelowLight = -1
        Me.Grd_Polozky_Dobropis.RowIndicatorEnabled = False
        Me.Grd_Polozky_Dobropis.RowIndicatorFieldData = ""
        Me.Grd_Polozky_Dobropis.SetDataReadOnly = True
        Me.Grd_Polozky_Dobropis.Size = New System.Drawing.Size(1077, 203)
        Me.Grd_Polozky_Dobropis.StyleSetName = "gridstyle1"
        Me.Grd_Polozky_Dobropis.TabIndex = 0
        Me.Grd_Polozky_Dobropis.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd_Polozky_Dobropis.ViewAddButton = False
        '
        'UltraLabel2
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance11
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(5, 5)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(728, 20)
        Me.UltraLabel2.TabIndex = 238
        Me.UltraLabel2.Text = "Prodané položky odběrateli"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.lblDocumentInfo)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel5.Size = New System.Drawing.Size(1077, 30)
        Me.Panel5.TabIndex = 253
        '
        'lblDocumentInfo
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblDocumentInfo.Appearance = Appearance9
        Me.lblDocumentInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDocumentInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDocumentInfo.Location = New System.Drawing.Point(5, 5)
        Me.lblDocumentInfo.Name = "lblDocumentInfo"
        Me.lblDocumentInfo.Size = New System.Drawing.Size(1067, 20)
        Me.lblDocumentInfo.TabIndex = 0
        Me.lblDocumentInfo.Text = "Položky výdejky"
        '
        'pnTools
        '
        Me.pnTools.Controls.Add(Me.UltraLabel4)
        Me.pnTools.Controls.Add(Me.btnRemove)
        Me.pnTools.Controls.Add(Me.UltraLabel3)
        Me.pnTools.Controls.Add(Me.btnAdd)
        Me.pnTools.Controls.Add(Me.nmProcenta)
        Me.pnTools.Controls.Add(Me.chkMinusem)
        Me.pnTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTools.Location = New System.Drawing.Point(0, 388)
        Me.pnTools.Name = "pnTools"
        Me.pnTools.Padding = New System.Windows.Forms.Padding(10, 4, 4, 4)
        Me.pnTools.Size = New System.Drawing.Size(1077, 42)
        Me.pnTools.TabIndex = 245
        '
        'UltraLabel4
        '
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance25
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(303, 12)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(56, 19)
        Me.UltraLabel4.TabIndex = 529
        Me.UltraLabel4.Text = "Přidat"
        '
        'btnRemove
        '
        Appearance14.Image = Global.IxleZa.Vydej.My.Resources.Resources.navigate_up_16
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnRemove.Appearance = Appearance14
        Me.btnRemove.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnRemove.Location = New System.Drawing.Point(969, 4)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(52, 34)
        Me.btnRemove.TabIndex = 0
        '
        'UltraLabel3
        '
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance22
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(440, 13)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(28, 18)
        Me.UltraLabel3.TabIndex = 527
        Me.UltraLabel3.Text = "%"
        '
        'btnAdd
        '
        Appearance20.Image = Global.IxleZa.Vydej.My.Resources.Resources.navigate_down_16
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = Appearance20
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnAdd.Location = New System.Drawing.Point(1021, 4)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(52, 34)
        Me.btnAdd.TabIndex = 1
        '
        'nmProcenta
        '
        Me.nmProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmProcenta.FormatString = "## ### ##0.00"
        Me.nmProcenta.Location = New System.Drawing.Point(365, 12)
        Me.nmProcenta.MaskInput = "-nn.nn"
        Me.nmProcenta.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nmProcenta.MinValue = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nmProcenta.Name = "nmProcenta"
        Me.nmProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmProcenta.Size = New System.Drawing.Size(69, 19)
        Me.nmProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmProcenta.TabIndex = 528
        Me.nmProcenta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.nmProcenta.TabStop = False
        '
        'chkMinusem
        '
        Me.chkMinusem.Checked = True
        Me.chkMinusem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMinusem.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkMinusem.Location = New System.Drawing.Point(10, 4)
        Me.chkMinusem.Name = "chkMinusem"
        Me.chkMinusem.Size = New System.Drawing.Size(315, 34)
        Me.chkMinusem.TabIndex = 526
        Me.chkMinusem.TabStop = False
        Me.chkMinusem.Tag = ""
        Me.chkMinusem.Text = "Zavést položku mínusem (příjem na sklad)"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnStorno.Location = New System.Drawing.Point(996, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 0
        Me.BtnStorno.Tag = "<LS:232#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.BtnStorno)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 664)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1077, 42)
        Me.Panel2.TabIndex = 264
        '
        'Label2
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance13
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Location = New System.Drawing.Point(733, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.TabIndex = 231
        Me.Label2.Tag = ""
        Me.Label2.Text = "Zobrazit položky prodané od:"
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.CommandTimeout = 600000
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 85)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Coloring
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
        Me.Grd.Size = New System.Drawing.Size(1077, 302)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 0
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'dt_FromDokl
        '
        Me.dt_FromDokl.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.dt_FromDokl.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.dt_FromDokl.DateButtons.Add(DateButton3)
        Me.dt_FromDokl.Dock = System.Windows.Forms.DockStyle.Right
        Me.dt_FromDokl.Format = "dd.MM.yyyy"
        Me.dt_FromDokl.Location = New System.Drawing.Point(883, 5)
        Me.dt_FromDokl.Name = "dt_FromDokl"
        Me.dt_FromDokl.NonAutoSizeHeight = 23
        Me.dt_FromDokl.Size = New System.Drawing.Size(82, 20)
        Me.dt_FromDokl.TabIndex = 235
        Me.dt_FromDokl.TabStop = False
        Me.dt_FromDokl.Value = ""
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.txtSearch)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 30)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(1077, 55)
        Me.Panel4.TabIndex = 413
        '
        'txtSearch
        '
        Appearance26.BorderColor = System.Drawing.Color.Gainsboro
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.FontData.SizeInPoints = 14.0!
        Me.txtSearch.Appearance = Appearance26
        Me.txtSearch.AutoSize = False
        Me.txtSearch.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.FontData.Name = "Webdings"
        Appearance17.Image = Global.IxleZa.Vydej.My.Resources.Resources.serach_field_16c
        Appearance17.TextHAlignAsString = "Center"
        Appearance17.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance17
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        EditorButton1.Key = "find"
        EditorButton1.Text = ""
        EditorButton1.Width = 40
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.FontData.Name = "Webdings"
        Appearance21.Image = Global.IxleZa.Vydej.My.Resources.Resources.ClearInputButton1
        Appearance21.TextHAlignAsString = "Center"
        Appearance21.TextVAlignAsString = "Middle"
        EditorButton2.Appearance = Appearance21
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        EditorButton2.Key = "clear"
        EditorButton2.Text = ""
        EditorButton2.Width = 40
        Me.txtSearch.ButtonsRight.Add(EditorButton1)
        Me.txtSearch.ButtonsRight.Add(EditorButton2)
        Me.txtSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearch.Location = New System.Drawing.Point(5, 5)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.NullText = "Sem zadejte číslo hledaného dokladu nebo zboží..."
        Appearance23.FontData.BoldAsString = "False"
        Appearance23.FontData.SizeInPoints = 9.0!
        Appearance23.ForeColor = System.Drawing.Color.DarkGray
        Appearance23.Image = Global.IxleZa.Vydej.My.Resources.Resources.serach_field_16c
        Me.txtSearch.NullTextAppearance = Appearance23
        Me.txtSearch.Size = New System.Drawing.Size(1067, 45)
        Me.txtSearch.TabIndex = 0
        Me.txtSearch.Tag = "main_menu_search"
        Me.txtSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.dt_FromDokl)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dt_ToDokl)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(1077, 30)
        Me.Panel1.TabIndex = 252
        '
        'Label3
        '
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance24
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Location = New System.Drawing.Point(965, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 20)
        Me.Label3.TabIndex = 236
        Me.Label3.Tag = "<LS:293#>"
        Me.Label3.Text = "Do :"
        '
        'dt_ToDokl
        '
        Me.dt_ToDokl.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.dt_ToDokl.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.dt_ToDokl.DateButtons.Add(DateButton4)
        Me.dt_ToDokl.Dock = System.Windows.Forms.DockStyle.Right
        Me.dt_ToDokl.Format = "dd.MM.yyyy"
        Me.dt_ToDokl.Location = New System.Drawing.Point(990, 5)
        Me.dt_ToDokl.Name = "dt_ToDokl"
        Me.dt_ToDokl.NonAutoSizeHeight = 23
        Me.dt_ToDokl.Size = New System.Drawing.Size(82, 20)
        Me.dt_ToDokl.TabIndex = 237
        Me.dt_ToDokl.TabStop = False
        Me.dt_ToDokl.Value = ""
        '
        'Add_Polozka_Dobropis_Editor_Fill_Panel
        '
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Controls.Add(Me.Panel7)
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Controls.Add(Me.Panel9)
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Controls.Add(Me.pnTools)
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Controls.Add(Me.Panel8)
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Controls.Add(Me.Panel6)
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Name = "Add_Polozka_Dobropis_Editor_Fill_Panel"
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Size = New System.Drawing.Size(1077, 664)
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.TabIndex = 263
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Grd_Polozky_Dobropis)
        Me.Panel7.Controls.Add(Me.Panel5)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel7.Location = New System.Drawing.Point(0, 431)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(1077, 233)
        Me.Panel7.TabIndex = 415
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Silver
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 430)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(1077, 1)
        Me.Panel9.TabIndex = 417
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 387)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1077, 1)
        Me.Panel8.TabIndex = 416
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Grd)
        Me.Panel6.Controls.Add(Me.Panel4)
        Me.Panel6.Controls.Add(Me.Panel1)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1077, 387)
        Me.Panel6.TabIndex = 414
        '
        'frmVydejka_Editor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1077, 706)
        Me.Controls.Add(Me.Add_Polozka_Dobropis_Editor_Fill_Panel)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "frmVydejka_Editor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Editor položek výdejky"
        CType(Me.Grd_Polozky_Dobropis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.pnTools.ResumeLayout(False)
        Me.pnTools.PerformLayout()
        CType(Me.nmProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMinusem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_FromDokl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dt_ToDokl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Grd_Polozky_Dobropis As Core.IxleZaGrid
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblDocumentInfo As Ixleza.Controls.ILabel
    Friend WithEvents pnTools As System.Windows.Forms.Panel
    Friend WithEvents btnRemove As Ixleza.Controls.IStandardButton
    Friend WithEvents btnAdd As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents dt_FromDokl As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As Ixleza.Controls.ITextEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents dt_ToDokl As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Add_Polozka_Dobropis_Editor_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents chkMinusem As Ixleza.Controls.IStandardCheckBox
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nmProcenta As Ixleza.Controls.INumericEditor
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Panel8 As Panel
    Friend WithEvents Panel6 As Panel
End Class
