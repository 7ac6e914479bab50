<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Objednavky
    Inherits Ixleza.Controls.IForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Objednavky))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.img_PrevodInterni = New System.Windows.Forms.PictureBox()
        Me.img_Prevod = New System.Windows.Forms.PictureBox()
        Me.img_Vydej = New System.Windows.Forms.PictureBox()
        Me.Img_Prijem = New System.Windows.Forms.PictureBox()
        Me.Grd = New Core.IxleZaGrid()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.lblTerminDodani = New Ixleza.Controls.ILabel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.GroupBox1.SuspendLayout()
        CType(Me.img_PrevodInterni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Prevod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Vydej, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Img_Prijem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.img_PrevodInterni)
        Me.GroupBox1.Controls.Add(Me.img_Prevod)
        Me.GroupBox1.Controls.Add(Me.img_Vydej)
        Me.GroupBox1.Controls.Add(Me.Img_Prijem)
        Me.GroupBox1.Location = New System.Drawing.Point(150, 82)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(174, 86)
        Me.GroupBox1.TabIndex = 245
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        Me.GroupBox1.Visible = False
        '
        'img_PrevodInterni
        '
        Me.img_PrevodInterni.Image = CType(resources.GetObject("img_PrevodInterni.Image"), System.Drawing.Image)
        Me.img_PrevodInterni.Location = New System.Drawing.Point(46, 58)
        Me.img_PrevodInterni.Name = "img_PrevodInterni"
        Me.img_PrevodInterni.Size = New System.Drawing.Size(40, 24)
        Me.img_PrevodInterni.TabIndex = 3
        Me.img_PrevodInterni.TabStop = False
        '
        'img_Prevod
        '
        Me.img_Prevod.Image = CType(resources.GetObject("img_Prevod.Image"), System.Drawing.Image)
        Me.img_Prevod.Location = New System.Drawing.Point(102, 54)
        Me.img_Prevod.Name = "img_Prevod"
        Me.img_Prevod.Size = New System.Drawing.Size(40, 24)
        Me.img_Prevod.TabIndex = 2
        Me.img_Prevod.TabStop = False
        '
        'img_Vydej
        '
        Me.img_Vydej.Image = CType(resources.GetObject("img_Vydej.Image"), System.Drawing.Image)
        Me.img_Vydej.Location = New System.Drawing.Point(70, 26)
        Me.img_Vydej.Name = "img_Vydej"
        Me.img_Vydej.Size = New System.Drawing.Size(40, 24)
        Me.img_Vydej.TabIndex = 1
        Me.img_Vydej.TabStop = False
        '
        'Img_Prijem
        '
        Me.Img_Prijem.Image = CType(resources.GetObject("Img_Prijem.Image"), System.Drawing.Image)
        Me.Img_Prijem.Location = New System.Drawing.Point(14, 26)
        Me.Img_Prijem.Name = "Img_Prijem"
        Me.Img_Prijem.Size = New System.Drawing.Size(40, 24)
        Me.Img_Prijem.TabIndex = 0
        Me.Img_Prijem.TabStop = False
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoClipboard = True
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultClipboardColumn = ""
        Me.Grd.DefaultPageSize = 10000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryFind = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 35)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.RowIndicator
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
        Me.Grd.Size = New System.Drawing.Size(808, 419)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 243
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.Grd.ViewAddButton = False
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CommandButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(727, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 246
        Me.BtnStorno.Tag = "<LS:361#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.Controls.Add(Me.lblTerminDodani)
        Me.Panel8.Controls.Add(Me.BtnStorno)
        Me.Panel8.Controls.Add(Me.UltraLabel6)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel8.Location = New System.Drawing.Point(0, 454)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(808, 44)
        Me.Panel8.TabIndex = 368
        '
        'lblTerminDodani
        '
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblTerminDodani.Appearance = Appearance1
        Me.lblTerminDodani.AutoSize = True
        Me.lblTerminDodani.AutoTranslate = True
        Me.lblTerminDodani.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblTerminDodani.Location = New System.Drawing.Point(0, 1)
        Me.lblTerminDodani.Name = "lblTerminDodani"
        Me.lblTerminDodani.Padding = New System.Drawing.Size(10, 0)
        Me.lblTerminDodani.Size = New System.Drawing.Size(178, 43)
        Me.lblTerminDodani.TabIndex = 247
        Me.lblTerminDodani.Text = "Nejbližší termín dodání: ?"
        '
        'UltraLabel6
        '
        Appearance2.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance2.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraLabel6.Appearance = Appearance2
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(808, 1)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 3, 28, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2016, 3, 28, 0, 0, 0, 0)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.All
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(808, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Unknown
        Me.IFormMainBar1.TabIndex = 373
        Me.IFormMainBar1.Text = "Přehled objednávek u dodavatele"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'Frm_Objednavky
        '
        Me.AcceptButton = Me.BtnStorno
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(808, 498)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "Frm_Objednavky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Přehled objednávek u dodavatele"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.img_PrevodInterni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Prevod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Vydej, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Img_Prijem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents lblTerminDodani As Ixleza.Controls.ILabel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents img_PrevodInterni As System.Windows.Forms.PictureBox
    Friend WithEvents img_Prevod As System.Windows.Forms.PictureBox
    Friend WithEvents img_Vydej As System.Windows.Forms.PictureBox
    Friend WithEvents Img_Prijem As System.Windows.Forms.PictureBox
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
End Class
