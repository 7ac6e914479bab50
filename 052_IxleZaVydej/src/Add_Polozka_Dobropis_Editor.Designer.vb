Partial Class Add_Polozka_Dobropis_Editor
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Polozka_Dobropis_Editor))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("find")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("clear")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel = New System.Windows.Forms.Panel()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Grd = New Core.IxleZaGrid()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtSearch = New Ixleza.Controls.ITextEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.dt_FromDokl = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.dt_ToDokl = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.Panel_Polozky = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.Grd_Polozky_Dobropis = New Core.IxleZaGrid()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnRemove = New Ixleza.Controls.IStandardButton()
        Me.btnAdd = New Ixleza.Controls.IStandardButton()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.nmProcenta = New Ixleza.Controls.INumericEditor()
        Me.chkMinusem = New Ixleza.Controls.IStandardCheckBox()
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dt_FromDokl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_ToDokl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Polozky.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.Grd_Polozky_Dobropis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.nmProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMinusem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnStorno.Location = New System.Drawing.Point(980, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 7
        Me.BtnStorno.Tag = "<LS:232#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Add_Polozka_Dobropis_Editor_Fill_Panel
        '
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Controls.Add(Me.SplitContainer2)
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Name = "Add_Polozka_Dobropis_Editor_Fill_Panel"
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.Size = New System.Drawing.Size(1061, 580)
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.TabIndex = 0
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.Grd)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel4)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel_Polozky)
        Me.SplitContainer2.Size = New System.Drawing.Size(1061, 580)
        Me.SplitContainer2.SplitterDistance = 521
        Me.SplitContainer2.TabIndex = 313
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
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Standard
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
        Me.Grd.Size = New System.Drawing.Size(521, 495)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 250
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Control
        Me.Panel4.Controls.Add(Me.txtSearch)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 30)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel4.Size = New System.Drawing.Size(521, 55)
        Me.Panel4.TabIndex = 413
        '
        'txtSearch
        '
        Appearance1.BorderColor = System.Drawing.Color.Gainsboro
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.SizeInPoints = 14.0!
        Me.txtSearch.Appearance = Appearance1
        Me.txtSearch.AutoSize = False
        Me.txtSearch.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.FontData.Name = "Webdings"
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance5
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        EditorButton1.Key = "find"
        EditorButton1.Text = "a"
        EditorButton1.Visible = False
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.FontData.Name = "Webdings"
        Appearance6.Image = My.Resources.Resources.ClearInputButton1
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        EditorButton2.Appearance = Appearance6
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        EditorButton2.Key = "clear"
        EditorButton2.Text = ""
        EditorButton2.Visible = False
        Me.txtSearch.ButtonsRight.Add(EditorButton1)
        Me.txtSearch.ButtonsRight.Add(EditorButton2)
        Me.txtSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSearch.Location = New System.Drawing.Point(5, 5)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.NullText = "Zadejte hledaný text..."
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.FontData.SizeInPoints = 9.0!
        Appearance7.ForeColor = System.Drawing.Color.DarkGray
        Appearance7.Image = My.Resources.Resources.serach_field_16c
        Me.txtSearch.NullTextAppearance = Appearance7
        Me.txtSearch.Size = New System.Drawing.Size(511, 45)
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
        Me.Panel1.Size = New System.Drawing.Size(521, 30)
        Me.Panel1.TabIndex = 252
        '
        'UltraLabel2
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance8
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(5, 5)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(263, 20)
        Me.UltraLabel2.TabIndex = 238
        Me.UltraLabel2.Text = "Prodané položky odběrateli"
        '
        'Label2
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance9
        Me.Label2.AutoSize = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Location = New System.Drawing.Point(268, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 20)
        Me.Label2.TabIndex = 231
        Me.Label2.Tag = ""
        Me.Label2.Text = "Datum od :"
        '
        'dt_FromDokl
        '
        Me.dt_FromDokl.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.dt_FromDokl.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.dt_FromDokl.DateButtons.Add(DateButton1)
        Me.dt_FromDokl.Dock = System.Windows.Forms.DockStyle.Right
        Me.dt_FromDokl.Location = New System.Drawing.Point(327, 5)
        Me.dt_FromDokl.Name = "dt_FromDokl"
        Me.dt_FromDokl.NonAutoSizeHeight = 23
        Me.dt_FromDokl.Size = New System.Drawing.Size(82, 20)
        Me.dt_FromDokl.TabIndex = 235
        Me.dt_FromDokl.Value = New Date(2003, 10, 11, 0, 0, 0, 0)
        '
        'Label3
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance10
        Me.Label3.AutoSize = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label3.Location = New System.Drawing.Point(409, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 20)
        Me.Label3.TabIndex = 236
        Me.Label3.Tag = "<LS:293#>"
        Me.Label3.Text = "Do :"
        '
        'dt_ToDokl
        '
        Me.dt_ToDokl.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.dt_ToDokl.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.dt_ToDokl.DateButtons.Add(DateButton2)
        Me.dt_ToDokl.Dock = System.Windows.Forms.DockStyle.Right
        Me.dt_ToDokl.Location = New System.Drawing.Point(434, 5)
        Me.dt_ToDokl.Name = "dt_ToDokl"
        Me.dt_ToDokl.NonAutoSizeHeight = 23
        Me.dt_ToDokl.Size = New System.Drawing.Size(82, 20)
        Me.dt_ToDokl.TabIndex = 237
        Me.dt_ToDokl.Value = New Date(2003, 10, 11, 0, 0, 0, 0)
        '
        'Panel_Polozky
        '
        Me.Panel_Polozky.Controls.Add(Me.Grd_Polozky_Dobropis)
        Me.Panel_Polozky.Controls.Add(Me.Panel5)
        Me.Panel_Polozky.Controls.Add(Me.Panel3)
        Me.Panel_Polozky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_Polozky.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Polozky.Name = "Panel_Polozky"
        Me.Panel_Polozky.Size = New System.Drawing.Size(536, 580)
        Me.Panel_Polozky.TabIndex = 312
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UltraLabel1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(37, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel5.Size = New System.Drawing.Size(499, 30)
        Me.Panel5.TabIndex = 253
        '
        'UltraLabel1
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance11
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(5, 5)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(489, 20)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Text = "Položky dobropisu"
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
        Me.Grd_Polozky_Dobropis.Location = New System.Drawing.Point(37, 30)
        Me.Grd_Polozky_Dobropis.Name = "Grd_Polozky_Dobropis"
        Me.Grd_Polozky_Dobropis.NoItemsLabel = "Žádné položky ke zobrazení"
        Me.Grd_Polozky_Dobropis.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Standard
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
        Me.Grd_Polozky_Dobropis.Size = New System.Drawing.Size(499, 550)
        Me.Grd_Polozky_Dobropis.StyleSetName = "gridstyle1"
        Me.Grd_Polozky_Dobropis.TabIndex = 240
        Me.Grd_Polozky_Dobropis.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd_Polozky_Dobropis.ViewAddButton = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnRemove)
        Me.Panel3.Controls.Add(Me.btnAdd)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(37, 580)
        Me.Panel3.TabIndex = 245
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.Image = My.Resources.Resources.navigate_left_16
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnRemove.Appearance = Appearance12
        Me.btnRemove.Location = New System.Drawing.Point(5, 295)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(28, 30)
        Me.btnRemove.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = My.Resources.Resources.navigate_right_16
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnAdd.Appearance = Appearance2
        Me.btnAdd.Location = New System.Drawing.Point(5, 260)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(28, 30)
        Me.btnAdd.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.nmProcenta)
        Me.Panel2.Controls.Add(Me.chkMinusem)
        Me.Panel2.Controls.Add(Me.BtnStorno)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 580)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1061, 42)
        Me.Panel2.TabIndex = 262
        '
        'UltraLabel4
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance3
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(359, 12)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(56, 19)
        Me.UltraLabel4.TabIndex = 533
        Me.UltraLabel4.Text = "Přidat"
        '
        'UltraLabel3
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance4
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(496, 13)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(28, 18)
        Me.UltraLabel3.TabIndex = 531
        Me.UltraLabel3.Text = "%"
        '
        'nmProcenta
        '
        Me.nmProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.nmProcenta.FormatString = "## ### ##0.00"
        Me.nmProcenta.Location = New System.Drawing.Point(421, 12)
        Me.nmProcenta.MaskInput = "-nn.nn"
        Me.nmProcenta.MaxValue = New Decimal(New Integer() {100, 0, 0, 0})
        Me.nmProcenta.MinValue = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.nmProcenta.Name = "nmProcenta"
        Me.nmProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmProcenta.Size = New System.Drawing.Size(69, 19)
        Me.nmProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmProcenta.TabIndex = 532
        Me.nmProcenta.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.nmProcenta.TabStop = False
        '
        'chkMinusem
        '
        Me.chkMinusem.Checked = True
        Me.chkMinusem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMinusem.Location = New System.Drawing.Point(12, 7)
        Me.chkMinusem.Name = "chkMinusem"
        Me.chkMinusem.Size = New System.Drawing.Size(315, 28)
        Me.chkMinusem.TabIndex = 530
        Me.chkMinusem.Tag = ""
        Me.chkMinusem.Text = "Zavést položku mínusem (příjem na sklad)"
        '
        'Add_Polozka_Dobropis_Editor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(1061, 622)
        Me.Controls.Add(Me.Add_Polozka_Dobropis_Editor_Fill_Panel)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "Add_Polozka_Dobropis_Editor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:222#>"
        Me.Text = "Editor položek dobropisu"
        Me.Add_Polozka_Dobropis_Editor_Fill_Panel.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dt_FromDokl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_ToDokl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Polozky.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        CType(Me.Grd_Polozky_Dobropis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.nmProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMinusem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Add_Polozka_Dobropis_Editor_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dt_ToDokl As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents dt_FromDokl As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel_Polozky As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnRemove As Ixleza.Controls.IStandardButton
    Friend WithEvents btnAdd As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nmProcenta As Ixleza.Controls.INumericEditor
    Friend WithEvents chkMinusem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents Grd_Polozky_Dobropis As Core.IxleZaGrid
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
End Class
