<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVyhodnoceniDodavek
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
        Dim UltraListViewGroup1 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup()
        Dim UltraListViewGroup2 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup()
        Dim UltraListViewGroup3 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup()
        Dim UltraListViewGroup4 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup()
        Dim UltraListViewGroup5 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup()
        Dim UltraListViewGroup6 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("datum1")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("datum2")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("polozky")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("cislointerni")
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Druh")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewGroup7 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup()
        Dim UltraListViewGroup8 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup()
        Dim UltraListViewGroup9 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup()
        Dim UltraListViewGroup10 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup()
        Dim UltraListViewGroup11 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup()
        Dim UltraListViewGroup12 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup()
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 1")
        Dim UltraListViewSubItemColumn8 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 2")
        Dim UltraListViewSubItemColumn9 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 3")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn10 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 4")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn11 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Dodano")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn12 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("KodProduktu")
        Dim UltraListViewSubItemColumn13 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Znacka")
        Dim UltraListViewSubItemColumn14 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Nazev")
        Dim UltraListViewSubItemColumn15 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Objednano")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn16 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Rozdil")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn17 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("IDSkupina")
        Dim UltraListViewSubItemColumn18 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("IDProdukt")
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddOrder")
        Dim ComboBoxTool2 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboView")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddOrder")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SelectAll")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeselectAll")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ComboBoxTool1 As Infragistics.Win.UltraWinToolbars.ComboBoxTool = New Infragistics.Win.UltraWinToolbars.ComboBoxTool("cboView")
        Dim ValueList1 As Infragistics.Win.ValueList = New Infragistics.Win.ValueList(0)
        Me.UltraSplitter2 = New Infragistics.Win.Misc.UltraSplitter()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lstDoklady = New Ixleza.Controls.IListView()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.tbStari_Doklady = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblDnyDoklady = New Ixleza.Controls.ILabel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lstObjednavkyOdecet = New Ixleza.Controls.IListView()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.chkViewClosedOrders = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.tbStari_Objednavky = New Infragistics.Win.UltraWinEditors.UltraTrackBar()
        Me.lblDnyObjednavky = New Ixleza.Controls.ILabel()
        Me.lstResult = New Ixleza.Controls.IListView()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel4_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._Panel4_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Panel4_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel4_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel4_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.lstDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.tbStari_Doklady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.lstObjednavkyOdecet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        CType(Me.chkViewClosedOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbStari_Objednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstResult, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel4_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel4_Fill_Panel.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraSplitter2
        '
        Me.UltraSplitter2.Location = New System.Drawing.Point(433, 48)
        Me.UltraSplitter2.Name = "UltraSplitter2"
        Me.UltraSplitter2.RestoreExtent = 0
        Me.UltraSplitter2.Size = New System.Drawing.Size(6, 554)
        Me.UltraSplitter2.TabIndex = 323
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.UltraSplitter1)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel2.Location = New System.Drawing.Point(0, 48)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(433, 554)
        Me.Panel2.TabIndex = 322
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lstDoklady)
        Me.Panel1.Controls.Add(Me.Panel6)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 277)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(433, 277)
        Me.Panel1.TabIndex = 319
        '
        'lstDoklady
        '
        Me.lstDoklady.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.lstDoklady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDoklady.GroupHeaderMargins.Bottom = 10
        Me.lstDoklady.GroupHeaderMargins.Left = 10
        Me.lstDoklady.GroupHeaderMargins.Right = 10
        Me.lstDoklady.GroupHeaderMargins.Top = 10
        UltraListViewGroup1.Key = "1H"
        UltraListViewGroup1.Text = "Dnes"
        UltraListViewGroup2.Key = "2H"
        UltraListViewGroup2.Text = "Včera"
        UltraListViewGroup3.Key = "3H"
        UltraListViewGroup3.Text = "2 dny staré"
        UltraListViewGroup4.Key = "4H"
        UltraListViewGroup4.Text = "3 dny staré"
        UltraListViewGroup5.Key = "5H"
        UltraListViewGroup5.Text = "4 dny staré"
        UltraListViewGroup6.Key = "OLD"
        UltraListViewGroup6.Text = "Starší doklady"
        Me.lstDoklady.Groups.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewGroup() {UltraListViewGroup1, UltraListViewGroup2, UltraListViewGroup3, UltraListViewGroup4, UltraListViewGroup5, UltraListViewGroup6})
        Me.lstDoklady.ItemSettings.DefaultImage = My.Resources.Resources.Document_Move_Down2
        Me.lstDoklady.ItemSettings.SelectionType = CType(2, Infragistics.Win.UltraWinListView.SelectionType)
        Me.lstDoklady.Location = New System.Drawing.Point(0, 30)
        Me.lstDoklady.MainColumn.DataType = GetType(Integer)
        Me.lstDoklady.MainColumn.Key = "Cislo"
        Me.lstDoklady.MainColumn.ShowSortIndicators = Infragistics.Win.DefaultableBoolean.[True]
        Me.lstDoklady.MainColumn.Text = "Číslo dokladu"
        Me.lstDoklady.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstDoklady.Name = "lstDoklady"
        Me.lstDoklady.Size = New System.Drawing.Size(433, 247)
        UltraListViewSubItemColumn1.DataType = GetType(String)
        UltraListViewSubItemColumn1.Key = "datum1"
        UltraListViewSubItemColumn1.Text = "Dat. vystavení"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn2.DataType = GetType(String)
        UltraListViewSubItemColumn2.Key = "datum2"
        UltraListViewSubItemColumn2.Text = "Dat. zavedení"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn3.DataType = GetType(String)
        UltraListViewSubItemColumn3.Key = "polozky"
        Appearance1.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn3.SubItemAppearance = Appearance1
        UltraListViewSubItemColumn3.Text = "Položky"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn4.DataType = GetType(String)
        UltraListViewSubItemColumn4.Key = "cislointerni"
        UltraListViewSubItemColumn4.Text = "Čislo interní"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn5.Key = "Druh"
        UltraListViewSubItemColumn5.Text = "Druh"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn5.Width = 80
        Me.lstDoklady.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3, UltraListViewSubItemColumn4, UltraListViewSubItemColumn5})
        Me.lstDoklady.TabIndex = 327
        Me.lstDoklady.Text = "UltraListView1"
        Me.lstDoklady.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstDoklady.ViewSettingsDetails.AllowColumnMoving = False
        Me.lstDoklady.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstDoklady.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstDoklady.ViewSettingsDetails.ColumnAutoSizeMode = CType(10, Infragistics.Win.UltraWinListView.ColumnAutoSizeMode)
        Me.lstDoklady.ViewSettingsDetails.ColumnHeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        Me.lstDoklady.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.UltraLabel4)
        Me.Panel6.Controls.Add(Me.tbStari_Doklady)
        Me.Panel6.Controls.Add(Me.lblDnyDoklady)
        Me.Panel6.Controls.Add(Me.UltraLabel6)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel6.Location = New System.Drawing.Point(0, 0)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Padding = New System.Windows.Forms.Padding(2, 2, 4, 2)
        Me.Panel6.Size = New System.Drawing.Size(433, 30)
        Me.Panel6.TabIndex = 328
        '
        'UltraLabel4
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance2
        Me.UltraLabel4.AutoSize = True
        Me.UltraLabel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel4.Location = New System.Drawing.Point(206, 2)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel4.Size = New System.Drawing.Size(38, 26)
        Me.UltraLabel4.TabIndex = 322
        Me.UltraLabel4.Text = "Stáří"
        '
        'tbStari_Doklady
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.BackColor2 = System.Drawing.Color.Transparent
        Me.tbStari_Doklady.Appearance = Appearance3
        Me.tbStari_Doklady.AutoSize = False
        Me.tbStari_Doklady.BackColor = System.Drawing.Color.Transparent
        Me.tbStari_Doklady.BackColorInternal = System.Drawing.Color.Transparent
        Me.tbStari_Doklady.ButtonSettings.ButtonLocation = CType(3, Infragistics.Win.UltraWinEditors.TrackBarButtonLocation)
        Me.tbStari_Doklady.ButtonSettings.ButtonSpacing = 0
        Me.tbStari_Doklady.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbStari_Doklady.Dock = System.Windows.Forms.DockStyle.Right
        Me.tbStari_Doklady.LargeChange = 30
        Me.tbStari_Doklady.Location = New System.Drawing.Point(244, 2)
        Me.tbStari_Doklady.MaxValue = 365
        Me.tbStari_Doklady.MidpointSettings.Extent = 10
        Me.tbStari_Doklady.MidpointSettings.Location = CType(1, Infragistics.Win.UltraWinEditors.TickmarkLocation)
        Me.tbStari_Doklady.MidpointSettings.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbStari_Doklady.Name = "tbStari_Doklady"
        Me.tbStari_Doklady.Size = New System.Drawing.Size(133, 26)
        Me.tbStari_Doklady.TabIndex = 321
        Me.tbStari_Doklady.TrackClickAction = CType(2, Infragistics.Win.UltraWinEditors.TrackClickAction)
        Me.tbStari_Doklady.Value = 30
        Me.tbStari_Doklady.ValueObject = 30
        Me.tbStari_Doklady.ViewStyle = CType(3, Infragistics.Win.UltraWinEditors.TrackBarViewStyle)
        '
        'lblDnyDoklady
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblDnyDoklady.Appearance = Appearance4
        Me.lblDnyDoklady.AutoSize = True
        Me.lblDnyDoklady.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDnyDoklady.Location = New System.Drawing.Point(377, 2)
        Me.lblDnyDoklady.Name = "lblDnyDoklady"
        Me.lblDnyDoklady.Size = New System.Drawing.Size(52, 26)
        Me.lblDnyDoklady.TabIndex = 323
        Me.lblDnyDoklady.Text = "365 (dny)"
        '
        'UltraLabel6
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance5.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance5
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel6.Location = New System.Drawing.Point(2, 2)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(427, 26)
        Me.UltraLabel6.TabIndex = 320
        Me.UltraLabel6.Text = "Dodací listy/faktury"
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.BackColor = System.Drawing.SystemColors.Control
        Me.UltraSplitter1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraSplitter1.Location = New System.Drawing.Point(0, 271)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 271
        Me.UltraSplitter1.Size = New System.Drawing.Size(433, 6)
        Me.UltraSplitter1.TabIndex = 322
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lstObjednavkyOdecet)
        Me.Panel3.Controls.Add(Me.Panel5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(433, 271)
        Me.Panel3.TabIndex = 321
        '
        'lstObjednavkyOdecet
        '
        Me.lstObjednavkyOdecet.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.lstObjednavkyOdecet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstObjednavkyOdecet.GroupHeaderMargins.Bottom = 10
        Me.lstObjednavkyOdecet.GroupHeaderMargins.Left = 10
        Me.lstObjednavkyOdecet.GroupHeaderMargins.Right = 10
        Me.lstObjednavkyOdecet.GroupHeaderMargins.Top = 10
        UltraListViewGroup7.Key = "1H"
        UltraListViewGroup7.Text = "Dnes"
        UltraListViewGroup8.Key = "2H"
        UltraListViewGroup8.Text = "Včera"
        UltraListViewGroup9.Key = "3H"
        UltraListViewGroup9.Text = "2 dny staré"
        UltraListViewGroup10.Key = "4H"
        UltraListViewGroup10.Text = "3 dny staré"
        UltraListViewGroup11.Key = "5H"
        UltraListViewGroup11.Text = "4 dny staré"
        UltraListViewGroup12.Key = "OLD"
        UltraListViewGroup12.Text = "Starší objednávky"
        Me.lstObjednavkyOdecet.Groups.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewGroup() {UltraListViewGroup7, UltraListViewGroup8, UltraListViewGroup9, UltraListViewGroup10, UltraListViewGroup11, UltraListViewGroup12})
        Me.lstObjednavkyOdecet.ItemSettings.DefaultImage = My.Resources.Resources.Document_Move_Up
        Me.lstObjednavkyOdecet.ItemSettings.SelectionType = CType(2, Infragistics.Win.UltraWinListView.SelectionType)
        Me.lstObjednavkyOdecet.Location = New System.Drawing.Point(0, 30)
        Me.lstObjednavkyOdecet.MainColumn.DataType = GetType(Integer)
        Me.lstObjednavkyOdecet.MainColumn.ShowSortIndicators = Infragistics.Win.DefaultableBoolean.[True]
        Me.lstObjednavkyOdecet.MainColumn.Text = "Číslo objednávky"
        Me.lstObjednavkyOdecet.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstObjednavkyOdecet.Name = "lstObjednavkyOdecet"
        Me.lstObjednavkyOdecet.Size = New System.Drawing.Size(433, 241)
        UltraListViewSubItemColumn6.DataType = GetType(String)
        UltraListViewSubItemColumn6.Key = "SubItemColumn 0"
        UltraListViewSubItemColumn6.Text = "ID"
        UltraListViewSubItemColumn6.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn7.DataType = GetType(String)
        UltraListViewSubItemColumn7.Key = "SubItemColumn 1"
        UltraListViewSubItemColumn7.Text = "Datum zavedení"
        UltraListViewSubItemColumn7.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn8.DataType = GetType(String)
        UltraListViewSubItemColumn8.Key = "SubItemColumn 2"
        UltraListViewSubItemColumn8.Text = "Datum odeslání"
        UltraListViewSubItemColumn8.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn9.DataType = GetType(String)
        UltraListViewSubItemColumn9.Key = "SubItemColumn 3"
        Appearance6.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn9.SubItemAppearance = Appearance6
        UltraListViewSubItemColumn9.Text = "Položky"
        UltraListViewSubItemColumn9.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn10.DataType = GetType(String)
        UltraListViewSubItemColumn10.Key = "SubItemColumn 4"
        UltraListViewSubItemColumn10.Text = "Skupina"
        UltraListViewSubItemColumn10.VisiblePositionInDetailsView = 4
        Me.lstObjednavkyOdecet.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn6, UltraListViewSubItemColumn7, UltraListViewSubItemColumn8, UltraListViewSubItemColumn9, UltraListViewSubItemColumn10})
        Me.lstObjednavkyOdecet.TabIndex = 318
        Me.lstObjednavkyOdecet.Text = "UltraListView1"
        Me.lstObjednavkyOdecet.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstObjednavkyOdecet.ViewSettingsDetails.AllowColumnMoving = False
        Me.lstObjednavkyOdecet.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstObjednavkyOdecet.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstObjednavkyOdecet.ViewSettingsDetails.ColumnAutoSizeMode = CType(10, Infragistics.Win.UltraWinListView.ColumnAutoSizeMode)
        Me.lstObjednavkyOdecet.ViewSettingsDetails.ColumnHeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        Me.lstObjednavkyOdecet.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UltraLabel1)
        Me.Panel5.Controls.Add(Me.chkViewClosedOrders)
        Me.Panel5.Controls.Add(Me.UltraLabel3)
        Me.Panel5.Controls.Add(Me.tbStari_Objednavky)
        Me.Panel5.Controls.Add(Me.lblDnyObjednavky)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(2, 2, 4, 2)
        Me.Panel5.Size = New System.Drawing.Size(433, 30)
        Me.Panel5.TabIndex = 322
        '
        'UltraLabel1
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance7.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraLabel1.Location = New System.Drawing.Point(2, 2)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(98, 26)
        Me.UltraLabel1.TabIndex = 320
        Me.UltraLabel1.Text = "Objednávky"
        '
        'chkViewClosedOrders
        '
        Me.chkViewClosedOrders.AutoSize = True
        Me.chkViewClosedOrders.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkViewClosedOrders.Checked = True
        Me.chkViewClosedOrders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewClosedOrders.Dock = System.Windows.Forms.DockStyle.Right
        Me.chkViewClosedOrders.Location = New System.Drawing.Point(100, 2)
        Me.chkViewClosedOrders.Name = "chkViewClosedOrders"
        Me.chkViewClosedOrders.Size = New System.Drawing.Size(106, 26)
        Me.chkViewClosedOrders.TabIndex = 320
        Me.chkViewClosedOrders.Text = "Ukázat uzavřené"
        '
        'UltraLabel3
        '
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance8
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraLabel3.Location = New System.Drawing.Point(206, 2)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Padding = New System.Drawing.Size(5, 0)
        Me.UltraLabel3.Size = New System.Drawing.Size(38, 26)
        Me.UltraLabel3.TabIndex = 322
        Me.UltraLabel3.Text = "Stáří"
        '
        'tbStari_Objednavky
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BackColor2 = System.Drawing.Color.Transparent
        Me.tbStari_Objednavky.Appearance = Appearance9
        Me.tbStari_Objednavky.AutoSize = False
        Me.tbStari_Objednavky.BackColor = System.Drawing.Color.Transparent
        Me.tbStari_Objednavky.BackColorInternal = System.Drawing.Color.Transparent
        Me.tbStari_Objednavky.ButtonSettings.ButtonLocation = CType(3, Infragistics.Win.UltraWinEditors.TrackBarButtonLocation)
        Me.tbStari_Objednavky.ButtonSettings.ButtonSpacing = 0
        Me.tbStari_Objednavky.ButtonSettings.ShowIncrementButtons = Infragistics.Win.DefaultableBoolean.[True]
        Me.tbStari_Objednavky.ButtonSettings.ShowMinMaxButtons = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbStari_Objednavky.Dock = System.Windows.Forms.DockStyle.Right
        Me.tbStari_Objednavky.LargeChange = 30
        Me.tbStari_Objednavky.Location = New System.Drawing.Point(244, 2)
        Me.tbStari_Objednavky.MaxValue = 365
        Me.tbStari_Objednavky.MidpointSettings.Extent = 10
        Me.tbStari_Objednavky.MidpointSettings.Location = CType(1, Infragistics.Win.UltraWinEditors.TickmarkLocation)
        Me.tbStari_Objednavky.MidpointSettings.Visible = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbStari_Objednavky.Name = "tbStari_Objednavky"
        Me.tbStari_Objednavky.Size = New System.Drawing.Size(133, 26)
        Me.tbStari_Objednavky.TabIndex = 321
        Me.tbStari_Objednavky.TrackClickAction = CType(2, Infragistics.Win.UltraWinEditors.TrackClickAction)
        Me.tbStari_Objednavky.Value = 30
        Me.tbStari_Objednavky.ValueObject = 30
        Me.tbStari_Objednavky.ViewStyle = CType(3, Infragistics.Win.UltraWinEditors.TrackBarViewStyle)
        '
        'lblDnyObjednavky
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblDnyObjednavky.Appearance = Appearance10
        Me.lblDnyObjednavky.AutoSize = True
        Me.lblDnyObjednavky.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblDnyObjednavky.Location = New System.Drawing.Point(377, 2)
        Me.lblDnyObjednavky.Name = "lblDnyObjednavky"
        Me.lblDnyObjednavky.Size = New System.Drawing.Size(52, 26)
        Me.lblDnyObjednavky.TabIndex = 323
        Me.lblDnyObjednavky.Text = "365 (dny)"
        '
        'lstResult
        '
        Me.lstResult.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.lstResult.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstResult.GroupHeaderMargins.Bottom = 10
        Me.lstResult.GroupHeaderMargins.Left = 10
        Me.lstResult.GroupHeaderMargins.Right = 10
        Me.lstResult.GroupHeaderMargins.Top = 10
        Me.lstResult.ItemSettings.DefaultImage = My.Resources.Resources.Document1
        Me.lstResult.ItemSettings.SelectionType = CType(2, Infragistics.Win.UltraWinListView.SelectionType)
        Me.lstResult.Location = New System.Drawing.Point(0, 0)
        Me.lstResult.MainColumn.DataType = GetType(Integer)
        Me.lstResult.MainColumn.Key = "KodSkupiny"
        Me.lstResult.MainColumn.ShowSortIndicators = Infragistics.Win.DefaultableBoolean.[True]
        Me.lstResult.MainColumn.Text = "Č. skup. (katalogové)"
        Me.lstResult.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstResult.MainColumn.Width = 140
        Me.lstResult.Name = "lstResult"
        Me.lstResult.Size = New System.Drawing.Size(728, 502)
        UltraListViewSubItemColumn11.DataType = GetType(String)
        UltraListViewSubItemColumn11.Key = "Dodano"
        Appearance11.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn11.SubItemAppearance = Appearance11
        UltraListViewSubItemColumn11.Text = "Dodáno (MJ)"
        UltraListViewSubItemColumn11.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn12.DataType = GetType(String)
        UltraListViewSubItemColumn12.Key = "KodProduktu"
        UltraListViewSubItemColumn12.Text = "Č. prod. (skladové)"
        UltraListViewSubItemColumn12.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn12.Width = 140
        UltraListViewSubItemColumn13.DataType = GetType(String)
        UltraListViewSubItemColumn13.Key = "Znacka"
        UltraListViewSubItemColumn13.Text = "Značka"
        UltraListViewSubItemColumn13.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn14.DataType = GetType(String)
        UltraListViewSubItemColumn14.Key = "Nazev"
        UltraListViewSubItemColumn14.Text = "Název"
        UltraListViewSubItemColumn14.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn15.DataType = GetType(String)
        UltraListViewSubItemColumn15.Key = "Objednano"
        Appearance12.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn15.SubItemAppearance = Appearance12
        UltraListViewSubItemColumn15.Text = "Objednáno (MJ)"
        UltraListViewSubItemColumn15.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn16.Key = "Rozdil"
        Appearance13.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn16.SubItemAppearance = Appearance13
        UltraListViewSubItemColumn16.Text = "Rozdíl (MJ)"
        UltraListViewSubItemColumn17.Key = "IDSkupina"
        UltraListViewSubItemColumn17.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn18.Key = "IDProdukt"
        UltraListViewSubItemColumn18.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstResult.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn11, UltraListViewSubItemColumn12, UltraListViewSubItemColumn13, UltraListViewSubItemColumn14, UltraListViewSubItemColumn15, UltraListViewSubItemColumn16, UltraListViewSubItemColumn17, UltraListViewSubItemColumn18})
        Me.lstResult.TabIndex = 325
        Me.lstResult.Text = "UltraListView1"
        Me.lstResult.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstResult.ViewSettingsDetails.AllowColumnMoving = False
        Me.lstResult.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstResult.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstResult.ViewSettingsDetails.ColumnAutoSizeMode = CType(10, Infragistics.Win.UltraWinListView.ColumnAutoSizeMode)
        Me.lstResult.ViewSettingsDetails.ColumnHeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        Me.lstResult.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel4_Fill_Panel)
        Me.Panel4.Controls.Add(Me._Panel4_Toolbars_Dock_Area_Left)
        Me.Panel4.Controls.Add(Me._Panel4_Toolbars_Dock_Area_Right)
        Me.Panel4.Controls.Add(Me._Panel4_Toolbars_Dock_Area_Bottom)
        Me.Panel4.Controls.Add(Me._Panel4_Toolbars_Dock_Area_Top)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(439, 48)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(728, 554)
        Me.Panel4.TabIndex = 327
        '
        'Panel4_Fill_Panel
        '
        '
        'Panel4_Fill_Panel.ClientArea
        '
        Me.Panel4_Fill_Panel.ClientArea.Controls.Add(Me.lstResult)
        Me.Panel4_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel4_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4_Fill_Panel.Location = New System.Drawing.Point(0, 52)
        Me.Panel4_Fill_Panel.Name = "Panel4_Fill_Panel"
        Me.Panel4_Fill_Panel.Size = New System.Drawing.Size(728, 502)
        Me.Panel4_Fill_Panel.TabIndex = 0
        '
        '_Panel4_Toolbars_Dock_Area_Left
        '
        Me._Panel4_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel4_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel4_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel4_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel4_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 52)
        Me._Panel4_Toolbars_Dock_Area_Left.Name = "_Panel4_Toolbars_Dock_Area_Left"
        Me._Panel4_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 502)
        Me._Panel4_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel4
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.FloatingSize = New System.Drawing.Size(429, 50)
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        ComboBoxTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool5, ComboBoxTool2, LabelTool2, ButtonTool8})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        UltraToolbar1.Settings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance14.Image = My.Resources.Resources.Document_Progress_Green1
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool1.SharedPropsInternal.Caption = "Vytvořit objednávku"
        Appearance15.Image = My.Resources.Resources.expand_16
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool2.SharedPropsInternal.Caption = "Označit vše"
        ButtonTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance16.Image = My.Resources.Resources.collapse_16
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool3.SharedPropsInternal.Caption = "Odznačit vše"
        ButtonTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance17.Image = My.Resources.Resources.Refresh_16
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool4.SharedPropsInternal.Caption = "Aktualizovat"
        LabelTool1.SharedPropsInternal.Spring = True
        ComboBoxTool1.SharedPropsInternal.Caption = "Zobrazení"
        ComboBoxTool1.ValueList = ValueList1
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, LabelTool1, ComboBoxTool1})
        '
        '_Panel4_Toolbars_Dock_Area_Right
        '
        Me._Panel4_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel4_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel4_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel4_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel4_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(728, 52)
        Me._Panel4_Toolbars_Dock_Area_Right.Name = "_Panel4_Toolbars_Dock_Area_Right"
        Me._Panel4_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 502)
        Me._Panel4_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel4_Toolbars_Dock_Area_Top
        '
        Me._Panel4_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel4_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel4_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel4_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel4_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel4_Toolbars_Dock_Area_Top.Name = "_Panel4_Toolbars_Dock_Area_Top"
        Me._Panel4_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(728, 52)
        Me._Panel4_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel4_Toolbars_Dock_Area_Bottom
        '
        Me._Panel4_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel4_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel4_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel4_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel4_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 554)
        Me._Panel4_Toolbars_Dock_Area_Bottom.Name = "_Panel4_Toolbars_Dock_Area_Bottom"
        Me._Panel4_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(728, 0)
        Me._Panel4_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Vyhodnocení objednávek u dodavatele"
        Me.IxlezaCaption1.DateFrom = New Date(2012, 11, 11, 21, 48, 5, 946)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2012, 11, 11, 21, 48, 5, 946)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.PodleData
        Me.IxlezaCaption1.Description = "Nástroj ke srovnání odeslaných objednávek k dodavateli a následně přijatého zboží" & _
    ""
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.ok_32
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(1167, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Tyden
        Me.IxlezaCaption1.TabIndex = 324
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum._5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = True
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'frmVyhodnoceniDodavek
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1167, 602)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.UltraSplitter2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Name = "frmVyhodnoceniDodavek"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vyhodnocení objednávek"
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.lstDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.tbStari_Doklady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.lstObjednavkyOdecet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.chkViewClosedOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbStari_Objednavky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstResult, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel4_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraSplitter2 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lstObjednavkyOdecet As Ixleza.Controls.IListView
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents lstResult As Ixleza.Controls.IListView
    Friend WithEvents lstDoklady As Ixleza.Controls.IListView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel4_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel4_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Panel4_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel4_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel4_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents chkViewClosedOrders As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents tbStari_Objednavky As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents lblDnyObjednavky As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents tbStari_Doklady As Infragistics.Win.UltraWinEditors.UltraTrackBar
    Friend WithEvents lblDnyDoklady As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
End Class
