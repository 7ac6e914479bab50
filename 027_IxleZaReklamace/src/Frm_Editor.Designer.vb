<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Editor
    Inherits Ixleza.Controls.IForm

    Friend WithEvents pn_Find As System.Windows.Forms.Panel
    Friend WithEvents TxtFind As Ixleza.Controls.ITextEditor

    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents dt_ToDokl As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents dt_FromDokl As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents Label2 As Ixleza.Controls.ILabel

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents img_Info As System.Windows.Forms.PictureBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents pn_Pol_Dobropis As System.Windows.Forms.Panel
    Friend WithEvents pn_Find2 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Grd_Polozky_Doklad As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TxtFind2 As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand7 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Editor))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.img_Info = New System.Windows.Forms.PictureBox
        Me.Grd_Polozky_Doklad = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.pn_Find = New System.Windows.Forms.Panel
        Me.TxtFind = New Ixleza.Controls.ITextEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.dt_ToDokl = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.dt_FromDokl = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.pn_Pol_Dobropis = New System.Windows.Forms.Panel
        Me.pn_Find2 = New System.Windows.Forms.Panel
        Me.TxtFind2 = New Ixleza.Controls.ITextEditor
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd_Polozky_Doklad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.pn_Find.SuspendLayout()
        CType(Me.TxtFind, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_ToDokl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dt_FromDokl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_Pol_Dobropis.SuspendLayout()
        Me.pn_Find2.SuspendLayout()
        CType(Me.TxtFind2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grd
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Appearance = Appearance13
        UltraGridBand7.Override.DefaultRowHeight = 10
        UltraGridBand7.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        UltraGridBand7.SummaryFooterCaption = ""
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand7)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.GroupByBox.ButtonConnectorColor = System.Drawing.Color.LightGray
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowMoving)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleRow = CType(16, Infragistics.Win.UIElementBorderStyle)
        Me.Grd.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleTemplateAddRow = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
        Me.Grd.DisplayLayout.Override.CellPadding = 0
        Me.Grd.DisplayLayout.Override.CellSpacing = 0
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = CType(2, Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode)
        Appearance14.BackColor = System.Drawing.Color.Gainsboro
        Appearance14.BorderColor = System.Drawing.Color.Gainsboro
        Appearance14.BorderColor2 = System.Drawing.Color.Transparent
        Appearance14.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance14.FontData.BoldAsString = "False"
        Appearance14.FontData.ItalicAsString = "False"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.Grd.DisplayLayout.Override.HeaderStyle = CType(4, Infragistics.Win.HeaderStyle)
        Appearance15.BackColor = System.Drawing.Color.Azure
        Appearance15.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance15.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance15.BorderColor2 = System.Drawing.Color.Transparent
        Appearance15.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BorderColor = System.Drawing.Color.White
        Appearance16.BorderColor2 = System.Drawing.Color.Transparent
        Appearance16.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance17
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = CType(1, Infragistics.Win.HeaderStyle)
        Me.Grd.DisplayLayout.Override.RowSizing = CType(4, Infragistics.Win.UltraWinGrid.RowSizing)
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance18.BackColor = System.Drawing.Color.LightCyan
        Appearance18.BackColor2 = System.Drawing.Color.LightBlue
        Appearance18.BackColorAlpha = CType(1, Infragistics.Win.Alpha)
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance18.BorderColor2 = System.Drawing.Color.White
        Appearance18.BorderColor3DBase = System.Drawing.Color.White
        Appearance18.FontData.Name = "Tahoma"
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Override.SummaryValueAppearance = Appearance21
        Me.Grd.DisplayLayout.PriorityScrolling = True
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 31)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(939, 289)
        Me.Grd.TabIndex = 250
        Me.Grd.Tag = "<LS:47#>"
        Me.Grd.Text = "Seznam dokladů zákazníka :"
        Me.Grd.UpdateMode = CType(3, Infragistics.Win.UltraWinGrid.UpdateMode)
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.img_Info)
        Me.GroupBox2.Location = New System.Drawing.Point(92, 168)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(130, 78)
        Me.GroupBox2.TabIndex = 255
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "GroupBox2"
        Me.GroupBox2.Visible = False
        '
        'img_Info
        '
        Me.img_Info.Image = CType(resources.GetObject("img_Info.Image"), System.Drawing.Image)
        Me.img_Info.Location = New System.Drawing.Point(14, 28)
        Me.img_Info.Name = "img_Info"
        Me.img_Info.Size = New System.Drawing.Size(32, 24)
        Me.img_Info.TabIndex = 0
        Me.img_Info.TabStop = False
        '
        'Grd_Polozky_Doklad
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.FontData.Name = "Tahoma"
        Me.Grd_Polozky_Doklad.DisplayLayout.Appearance = Appearance1
        UltraGridBand1.Override.DefaultRowHeight = 10
        UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.Grd_Polozky_Doklad.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Grd_Polozky_Doklad.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.AllowRowLayoutCellSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.AllowRowLayoutColMoving = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowMoving)
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.AllowRowLayoutLabelSizing = CType(1, Infragistics.Win.UltraWinGrid.RowLayoutSizing)
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = CType(1, Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing)
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.BorderStyleRow = CType(16, Infragistics.Win.UIElementBorderStyle)
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.BorderStyleRowSelector = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.BorderStyleTemplateAddRow = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.False
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.CellPadding = 0
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.CellSpacing = 0
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.ColumnAutoSizeMode = CType(2, Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode)
        Appearance2.BackColor = System.Drawing.Color.Gainsboro
        Appearance2.BorderColor = System.Drawing.Color.Gainsboro
        Appearance2.BorderColor2 = System.Drawing.Color.Transparent
        Appearance2.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.ItalicAsString = "False"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.HeaderStyle = CType(4, Infragistics.Win.HeaderStyle)
        Appearance3.BackColor = System.Drawing.Color.Azure
        Appearance3.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance3.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance3.BorderColor2 = System.Drawing.Color.Transparent
        Appearance3.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.HotTrackRowAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.Color.White
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Appearance4.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.RowAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.RowSelectorAppearance = Appearance5
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.RowSelectorStyle = CType(1, Infragistics.Win.HeaderStyle)
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.RowSizing = CType(4, Infragistics.Win.UltraWinGrid.RowSizing)
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.RowSpacingBefore = 0
        Appearance6.BackColor = System.Drawing.Color.LightCyan
        Appearance6.BackColor2 = System.Drawing.Color.LightBlue
        Appearance6.BackColorAlpha = CType(1, Infragistics.Win.Alpha)
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderColor = System.Drawing.Color.DeepSkyBlue
        Appearance6.BorderColor2 = System.Drawing.Color.White
        Appearance6.BorderColor3DBase = System.Drawing.Color.White
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.SelectedRowAppearance = Appearance6
        Appearance8.BackColor = System.Drawing.Color.White
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.SummaryFooterAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.White
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.Name = "Tahoma"
        Me.Grd_Polozky_Doklad.DisplayLayout.Override.SummaryValueAppearance = Appearance10
        Me.Grd_Polozky_Doklad.DisplayLayout.PriorityScrolling = True
        Me.Grd_Polozky_Doklad.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd_Polozky_Doklad.Location = New System.Drawing.Point(0, 32)
        Me.Grd_Polozky_Doklad.Name = "Grd_Polozky_Doklad"
        Me.Grd_Polozky_Doklad.Size = New System.Drawing.Size(939, 221)
        Me.Grd_Polozky_Doklad.TabIndex = 239
        Me.Grd_Polozky_Doklad.Tag = "<LS:48#>"
        Me.Grd_Polozky_Doklad.Text = "Seznam položek vybraného dokladu :"
        Me.Grd_Polozky_Doklad.UpdateMode = CType(3, Infragistics.Win.UltraWinGrid.UpdateMode)
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Grd)
        Me.Panel4.Controls.Add(Me.pn_Find)
        Me.Panel4.Controls.Add(Me.GroupBox2)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(939, 320)
        Me.Panel4.TabIndex = 256
        '
        'pn_Find
        '
        Me.pn_Find.Controls.Add(Me.TxtFind)
        Me.pn_Find.Controls.Add(Me.Label1)
        Me.pn_Find.Controls.Add(Me.dt_ToDokl)
        Me.pn_Find.Controls.Add(Me.Label3)
        Me.pn_Find.Controls.Add(Me.dt_FromDokl)
        Me.pn_Find.Controls.Add(Me.Label2)
        Me.pn_Find.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_Find.Location = New System.Drawing.Point(0, 0)
        Me.pn_Find.Name = "pn_Find"
        Me.pn_Find.Padding = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.pn_Find.Size = New System.Drawing.Size(939, 31)
        Me.pn_Find.TabIndex = 251
        '
        'TxtFind
        '
        Me.TxtFind.AutoTranslate = True
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.TxtFind.Appearance = Appearance11
        Me.TxtFind.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtFind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFind.Location = New System.Drawing.Point(387, 5)
        Me.TxtFind.Name = "TxtFind"
        Me.TxtFind.NullText = "Zadejte číslo hledaného dokladu nebo jeho část..."
        Appearance23.FontData.ItalicAsString = "True"
        Appearance23.FontData.Name = "Tahoma"
        Appearance23.ForeColor = System.Drawing.Color.DarkGray
        Me.TxtFind.NullTextAppearance = Appearance23
        Me.TxtFind.Size = New System.Drawing.Size(549, 19)
        Me.TxtFind.TabIndex = 239
        '
        'Label1
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance12
        Me.Label1.AutoTranslate = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.Location = New System.Drawing.Point(311, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 21)
        Me.Label1.TabIndex = 238
        Me.Label1.Tag = "<LS:46#>"
        Me.Label1.Text = "Hledaný text :"
        '
        'dt_ToDokl
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.dt_ToDokl.Appearance = Appearance7
        Me.dt_ToDokl.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dt_ToDokl.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.dt_ToDokl.DateButtons.Add(DateButton3)
        Me.dt_ToDokl.Dock = System.Windows.Forms.DockStyle.Left
        Me.dt_ToDokl.Location = New System.Drawing.Point(229, 5)
        Me.dt_ToDokl.Name = "dt_ToDokl"
        Me.dt_ToDokl.NonAutoSizeHeight = 23
        Me.dt_ToDokl.Size = New System.Drawing.Size(82, 21)
        Me.dt_ToDokl.TabIndex = 237
        Me.dt_ToDokl.Value = New Date(2003, 10, 11, 0, 0, 0, 0)
        '
        'Label3
        '
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance25
        Me.Label3.AutoTranslate = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.Location = New System.Drawing.Point(199, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 21)
        Me.Label3.TabIndex = 236
        Me.Label3.Tag = "<LS:45#>"
        Me.Label3.Text = "Do :"
        '
        'dt_FromDokl
        '
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.dt_FromDokl.Appearance = Appearance26
        Me.dt_FromDokl.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.dt_FromDokl.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.dt_FromDokl.DateButtons.Add(DateButton4)
        Me.dt_FromDokl.Dock = System.Windows.Forms.DockStyle.Left
        Me.dt_FromDokl.Location = New System.Drawing.Point(117, 5)
        Me.dt_FromDokl.Name = "dt_FromDokl"
        Me.dt_FromDokl.NonAutoSizeHeight = 23
        Me.dt_FromDokl.Size = New System.Drawing.Size(82, 21)
        Me.dt_FromDokl.TabIndex = 235
        Me.dt_FromDokl.Value = New Date(2003, 10, 11, 0, 0, 0, 0)
        '
        'Label2
        '
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance24
        Me.Label2.AutoTranslate = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.Location = New System.Drawing.Point(3, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(114, 21)
        Me.Label2.TabIndex = 231
        Me.Label2.Tag = "<LS:44#>"
        Me.Label2.Text = "Datum splatnosti od :"
        '
        'pn_Pol_Dobropis
        '
        Me.pn_Pol_Dobropis.Controls.Add(Me.Grd_Polozky_Doklad)
        Me.pn_Pol_Dobropis.Controls.Add(Me.pn_Find2)
        Me.pn_Pol_Dobropis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pn_Pol_Dobropis.Location = New System.Drawing.Point(0, 320)
        Me.pn_Pol_Dobropis.Name = "pn_Pol_Dobropis"
        Me.pn_Pol_Dobropis.Size = New System.Drawing.Size(939, 253)
        Me.pn_Pol_Dobropis.TabIndex = 258
        '
        'pn_Find2
        '
        Me.pn_Find2.Controls.Add(Me.TxtFind2)
        Me.pn_Find2.Controls.Add(Me.Label4)
        Me.pn_Find2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_Find2.Location = New System.Drawing.Point(0, 0)
        Me.pn_Find2.Name = "pn_Find2"
        Me.pn_Find2.Padding = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.pn_Find2.Size = New System.Drawing.Size(939, 32)
        Me.pn_Find2.TabIndex = 252
        '
        'TxtFind2
        '
        Me.TxtFind2.AutoTranslate = True
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.TxtFind2.Appearance = Appearance27
        Me.TxtFind2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtFind2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtFind2.Location = New System.Drawing.Point(91, 5)
        Me.TxtFind2.Name = "TxtFind2"
        Me.TxtFind2.NullText = "Zadejte kód hledané položky nebo její část..."
        Appearance28.FontData.ItalicAsString = "True"
        Appearance28.FontData.Name = "Tahoma"
        Appearance28.ForeColor = System.Drawing.Color.Gray
        Me.TxtFind2.NullTextAppearance = Appearance28
        Me.TxtFind2.Size = New System.Drawing.Size(845, 19)
        Me.TxtFind2.TabIndex = 239
        '
        'Label4
        '
        Appearance29.TextHAlignAsString = "Right"
        Appearance29.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance29
        Me.Label4.AutoTranslate = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Location = New System.Drawing.Point(3, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 22)
        Me.Label4.TabIndex = 238
        Me.Label4.Tag = "<LS:49#>"
        Me.Label4.Text = "Hledané číslo :"
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.BtnOK)
        Me.Panel8.Controls.Add(Me.BtnStorno)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 573)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(939, 43)
        Me.Panel8.TabIndex = 244
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance22
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(778, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 318
        Me.BtnOK.Tag = "<LS:50#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(856, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 7
        Me.BtnStorno.Tag = "<LS:51#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Frm_Editor
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(939, 616)
        Me.Controls.Add(Me.pn_Pol_Dobropis)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel8)
        Me.Name = "Frm_Editor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:43#>"
        Me.Text = "Editor položek dobropisu"
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.img_Info, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd_Polozky_Doklad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.pn_Find.ResumeLayout(False)
        Me.pn_Find.PerformLayout()
        CType(Me.TxtFind, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_ToDokl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dt_FromDokl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_Pol_Dobropis.ResumeLayout(False)
        Me.pn_Find2.ResumeLayout(False)
        Me.pn_Find2.PerformLayout()
        CType(Me.TxtFind2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
