<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pv_Detail
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkUpdatePrice = New Ixleza.Controls.IStandardCheckBox
        Me.BtnPrevzit = New Ixleza.Controls.IStandardButton
        Me.UltraButton1 = New Ixleza.Controls.IStandardButton
        Me.chkNabizetTiskVydejky = New Ixleza.Controls.IStandardCheckBox
        Me.BtnTisk = New Ixleza.Controls.IStandardButton
        Me.BtnVydejka = New Ixleza.Controls.IStandardButton
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LblPrjStat = New Ixleza.Controls.ILabel
        Me.LblPrjMesto = New Ixleza.Controls.ILabel
        Me.LblPrjUlice = New Ixleza.Controls.ILabel
        Me.LblPrjNazev = New Ixleza.Controls.ILabel
        Me.LblOdbStat = New Ixleza.Controls.ILabel
        Me.LblOdbMesto = New Ixleza.Controls.ILabel
        Me.LblOdbUlice = New Ixleza.Controls.ILabel
        Me.LblOdbNazev = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.LblDatumExpedice = New Ixleza.Controls.ILabel
        Me.LblDatum = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.LblPoznamka = New Ixleza.Controls.ILabel
        Me.pnNoItems = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.InfoLabel1 = New Core.InfoLabel
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me.lblZavedl = New Ixleza.Controls.ILabel
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkUpdatePrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNabizetTiskVydejky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pnNoItems.SuspendLayout()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Appearance27.BackColor = System.Drawing.Color.LightGray
        Appearance27.FontData.Name = "Calibri"
        Appearance27.FontData.SizeInPoints = 8.0!
        Me.Grd.DisplayLayout.Appearance = Appearance27
        Me.Grd.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Appearance28.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.EmptyRowSettings.EmptyAreaAppearance = Appearance28
        Me.Grd.DisplayLayout.EmptyRowSettings.ShowEmptyRows = True
        Me.Grd.DisplayLayout.InterBandSpacing = 0
        Me.Grd.DisplayLayout.MaxRowScrollRegions = 1
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.BorderColor2 = System.Drawing.Color.Transparent
        Appearance1.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.ActiveRowAppearance = Appearance1
        Me.Grd.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.Grd.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.Grd.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.Grd.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
        Me.Grd.DisplayLayout.Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
        Me.Grd.DisplayLayout.Override.AllowGroupMoving = Infragistics.Win.UltraWinGrid.AllowGroupMoving.NotAllowed
        Me.Grd.DisplayLayout.Override.AllowGroupSwapping = Infragistics.Win.UltraWinGrid.AllowGroupSwapping.NotAllowed
        Me.Grd.DisplayLayout.Override.AllowMultiCellOperations = Infragistics.Win.UltraWinGrid.AllowMultiCellOperation.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutCellSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutColMoving = Infragistics.Win.Layout.GridBagLayoutAllowMoving.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSizing = Infragistics.Win.UltraWinGrid.RowLayoutSizing.None
        Me.Grd.DisplayLayout.Override.AllowRowLayoutLabelSpanSizing = Infragistics.Win.Layout.GridBagLayoutAllowSpanSizing.None
        Me.Grd.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Grd.DisplayLayout.Override.BorderStyleTemplateAddRow = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.Override.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BackColor2 = System.Drawing.Color.Transparent
        Appearance2.BackColorDisabled = System.Drawing.Color.Transparent
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.Grd.DisplayLayout.Override.CellAppearance = Appearance2
        Me.Grd.DisplayLayout.Override.CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        Me.Grd.DisplayLayout.Override.CellPadding = 1
        Me.Grd.DisplayLayout.Override.CellSpacing = 1
        Me.Grd.DisplayLayout.Override.ColumnAutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.VisibleRows
        Me.Grd.DisplayLayout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.Never
        Me.Grd.DisplayLayout.Override.FilterClearButtonLocation = Infragistics.Win.UltraWinGrid.FilterClearButtonLocation.RowAndCell
        Me.Grd.DisplayLayout.Override.FilterComparisonType = Infragistics.Win.UltraWinGrid.FilterComparisonType.CaseInsensitive
        Appearance3.BackColor = System.Drawing.Color.Gainsboro
        Appearance3.BorderColor = System.Drawing.Color.Gainsboro
        Appearance3.BorderColor2 = System.Drawing.Color.Transparent
        Appearance3.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.Grd.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Appearance4.BackColor = System.Drawing.Color.Azure
        Appearance4.BackColor2 = System.Drawing.Color.AliceBlue
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Opaque
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.Color.PaleTurquoise
        Appearance4.BorderColor2 = System.Drawing.Color.Transparent
        Appearance4.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance4.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance4.FontData.UnderlineAsString = "False"
        Me.Grd.DisplayLayout.Override.HotTrackRowAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BorderColor = System.Drawing.Color.Gainsboro
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.Grd.DisplayLayout.Override.RowAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BackColor2 = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.RowPreviewAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.Grd.DisplayLayout.Override.RowSelectorAppearance = Appearance7
        Me.Grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
        Me.Grd.DisplayLayout.Override.RowSelectorStyle = Infragistics.Win.HeaderStyle.Standard
        Me.Grd.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.Grd.DisplayLayout.Override.RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 1
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.BackColor2 = System.Drawing.Color.Transparent
        Me.Grd.DisplayLayout.Override.SelectedCellAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(3, Byte), Integer), CType(CType(130, Byte), Integer), CType(CType(244, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(82, Byte), Integer), CType(CType(227, Byte), Integer))
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.BorderColor2 = System.Drawing.Color.Transparent
        Appearance9.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance9.FontData.Name = "Calibri"
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SelectedRowAppearance = Appearance9
        Me.Grd.DisplayLayout.Override.SpecialRowSeparator = Infragistics.Win.UltraWinGrid.SpecialRowSeparator.None
        Appearance10.BackColor = System.Drawing.Color.Red
        Me.Grd.DisplayLayout.Override.SpecialRowSeparatorAppearance = Appearance10
        Me.Grd.DisplayLayout.Override.SpecialRowSeparatorHeight = 1
        Appearance11.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.Color.White
        Me.Grd.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Tahoma"
        Me.Grd.DisplayLayout.Override.SummaryValueAppearance = Appearance13
        ScrollBarLook1.ScrollBarArrowStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarArrowStyle.BothAtRightBottom
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.VisualStudio2005
        Me.Grd.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.Grd.DisplayLayout.Scrollbars = Infragistics.Win.UltraWinGrid.Scrollbars.Vertical
        Me.Grd.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Appearance30.BackColor = System.Drawing.Color.Red
        Me.Grd.DisplayLayout.SplitterBarVerticalAppearance = Appearance30
        Me.Grd.DisplayLayout.ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.SingleBand
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 148)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(694, 210)
        Me.Grd.TabIndex = 251
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.Grd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.chkUpdatePrice)
        Me.Panel1.Controls.Add(Me.BtnPrevzit)
        Me.Panel1.Controls.Add(Me.UltraButton1)
        Me.Panel1.Controls.Add(Me.chkNabizetTiskVydejky)
        Me.Panel1.Controls.Add(Me.BtnTisk)
        Me.Panel1.Controls.Add(Me.BtnVydejka)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 443)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(10)
        Me.Panel1.Size = New System.Drawing.Size(694, 110)
        Me.Panel1.TabIndex = 253
        '
        'chkUpdatePrice
        '
        Me.chkUpdatePrice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.ForeColor = System.Drawing.Color.DeepPink
        Me.chkUpdatePrice.Appearance = Appearance25
        Me.chkUpdatePrice.Location = New System.Drawing.Point(347, 42)
        Me.chkUpdatePrice.Name = "chkUpdatePrice"
        Me.chkUpdatePrice.Size = New System.Drawing.Size(221, 23)
        Me.chkUpdatePrice.TabIndex = 16
        Me.chkUpdatePrice.Tag = ""
        Me.chkUpdatePrice.Text = "Aktualizovat prodejní cenu na zákazníka"
        Me.chkUpdatePrice.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        '
        'BtnPrevzit
        '
        Appearance24.BackColor = System.Drawing.Color.White
        Appearance24.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.BorderColor3DBase = System.Drawing.Color.LightGray
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.Name = "Calibri"
        Appearance24.FontData.SizeInPoints = 8.0!
        Appearance24.FontData.StrikeoutAsString = "False"
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Bottom"
        Me.BtnPrevzit.Appearance = Appearance24
        Me.BtnPrevzit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnPrevzit.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPrevzit.ImageSize = New System.Drawing.Size(48, 48)
        Me.BtnPrevzit.Location = New System.Drawing.Point(230, 10)
        Me.BtnPrevzit.Name = "BtnPrevzit"
        Me.BtnPrevzit.ShowOutline = False
        Me.BtnPrevzit.Size = New System.Drawing.Size(110, 90)
        Me.BtnPrevzit.TabIndex = 2
        Me.BtnPrevzit.Tag = "<LS:310#>"
        Me.BtnPrevzit.Text = "Převzít"
        Me.BtnPrevzit.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.BtnPrevzit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.BtnPrevzit.Visible = False
        '
        'UltraButton1
        '
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance26.BorderColor3DBase = System.Drawing.Color.LightGray
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.FontData.Name = "Calibri"
        Appearance26.FontData.SizeInPoints = 8.25!
        Appearance26.FontData.StrikeoutAsString = "False"
        Appearance26.Image = Global.IxleZa.Sklad.My.Resources.Resources.Refresh_48
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Bottom"
        Me.UltraButton1.Appearance = Appearance26
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.UltraButton1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraButton1.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton1.Location = New System.Drawing.Point(120, 10)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.ShowOutline = False
        Me.UltraButton1.Size = New System.Drawing.Size(110, 90)
        Me.UltraButton1.TabIndex = 4
        Me.UltraButton1.Tag = "<LS:384#>"
        Me.UltraButton1.Text = "Aktualizovat"
        Me.UltraButton1.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkNabizetTiskVydejky
        '
        Me.chkNabizetTiskVydejky.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkNabizetTiskVydejky.Location = New System.Drawing.Point(347, 16)
        Me.chkNabizetTiskVydejky.Name = "chkNabizetTiskVydejky"
        Me.chkNabizetTiskVydejky.Size = New System.Drawing.Size(221, 20)
        Me.chkNabizetTiskVydejky.TabIndex = 3
        Me.chkNabizetTiskVydejky.Tag = "<LS:311#>"
        Me.chkNabizetTiskVydejky.Text = "Nabízet tisk výdejky/dodacího listu"
        '
        'BtnTisk
        '
        Appearance32.BackColor = System.Drawing.Color.White
        Appearance32.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance32.BorderColor3DBase = System.Drawing.Color.LightGray
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.FontData.Name = "Calibri"
        Appearance32.FontData.SizeInPoints = 8.0!
        Appearance32.FontData.StrikeoutAsString = "False"
        Appearance32.Image = Global.IxleZa.Sklad.My.Resources.Resources.Printer_48
        Appearance32.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance32.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Bottom"
        Me.BtnTisk.Appearance = Appearance32
        Me.BtnTisk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnTisk.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnTisk.ImageSize = New System.Drawing.Size(48, 48)
        Me.BtnTisk.Location = New System.Drawing.Point(10, 10)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(110, 90)
        Me.BtnTisk.TabIndex = 1
        Me.BtnTisk.Tag = "<LS:309#>"
        Me.BtnTisk.Text = "Tisk"
        Me.BtnTisk.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.BtnTisk.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnVydejka
        '
        Appearance33.BackColor = System.Drawing.Color.White
        Appearance33.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.BorderColor3DBase = System.Drawing.Color.LightGray
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.FontData.Name = "Calibri"
        Appearance33.FontData.SizeInPoints = 8.0!
        Appearance33.FontData.StrikeoutAsString = "False"
        Appearance33.ForeColor = System.Drawing.Color.Black
        Appearance33.Image = Global.IxleZa.Sklad.My.Resources.Resources.StockOut_48
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Bottom"
        Me.BtnVydejka.Appearance = Appearance33
        Me.BtnVydejka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnVydejka.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnVydejka.ImageSize = New System.Drawing.Size(48, 48)
        Me.BtnVydejka.Location = New System.Drawing.Point(574, 10)
        Me.BtnVydejka.Name = "BtnVydejka"
        Me.BtnVydejka.ShowFocusRect = False
        Me.BtnVydejka.ShowOutline = False
        Me.BtnVydejka.Size = New System.Drawing.Size(110, 90)
        Me.BtnVydejka.TabIndex = 0
        Me.BtnVydejka.Tag = "<LS:312#>"
        Me.BtnVydejka.Text = "Výdejka"
        Me.BtnVydejka.TextRenderingMode = Infragistics.Win.TextRenderingMode.Default
        Me.BtnVydejka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.lblZavedl)
        Me.Panel2.Controls.Add(Me.UltraLabel6)
        Me.Panel2.Controls.Add(Me.LblPrjStat)
        Me.Panel2.Controls.Add(Me.LblPrjMesto)
        Me.Panel2.Controls.Add(Me.LblPrjUlice)
        Me.Panel2.Controls.Add(Me.LblPrjNazev)
        Me.Panel2.Controls.Add(Me.LblOdbStat)
        Me.Panel2.Controls.Add(Me.LblOdbMesto)
        Me.Panel2.Controls.Add(Me.LblOdbUlice)
        Me.Panel2.Controls.Add(Me.LblOdbNazev)
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Controls.Add(Me.UltraLabel7)
        Me.Panel2.Controls.Add(Me.LblDatumExpedice)
        Me.Panel2.Controls.Add(Me.LblDatum)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.LblCislo)
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(694, 126)
        Me.Panel2.TabIndex = 254
        '
        'LblPrjStat
        '
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Tahoma"
        Me.LblPrjStat.Appearance = Appearance14
        Me.LblPrjStat.Location = New System.Drawing.Point(382, 100)
        Me.LblPrjStat.Name = "LblPrjStat"
        Me.LblPrjStat.Size = New System.Drawing.Size(218, 23)
        Me.LblPrjStat.TabIndex = 15
        Me.LblPrjStat.Text = "---"
        Me.LblPrjStat.WrapText = False
        '
        'LblPrjMesto
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.Name = "Tahoma"
        Me.LblPrjMesto.Appearance = Appearance15
        Me.LblPrjMesto.Location = New System.Drawing.Point(382, 80)
        Me.LblPrjMesto.Name = "LblPrjMesto"
        Me.LblPrjMesto.Size = New System.Drawing.Size(218, 23)
        Me.LblPrjMesto.TabIndex = 14
        Me.LblPrjMesto.Text = "---"
        Me.LblPrjMesto.WrapText = False
        '
        'LblPrjUlice
        '
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.FontData.Name = "Tahoma"
        Me.LblPrjUlice.Appearance = Appearance16
        Me.LblPrjUlice.Location = New System.Drawing.Point(382, 61)
        Me.LblPrjUlice.Name = "LblPrjUlice"
        Me.LblPrjUlice.Size = New System.Drawing.Size(218, 23)
        Me.LblPrjUlice.TabIndex = 13
        Me.LblPrjUlice.Text = "---"
        Me.LblPrjUlice.WrapText = False
        '
        'LblPrjNazev
        '
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.FontData.Name = "Tahoma"
        Me.LblPrjNazev.Appearance = Appearance17
        Me.LblPrjNazev.Location = New System.Drawing.Point(382, 42)
        Me.LblPrjNazev.Name = "LblPrjNazev"
        Me.LblPrjNazev.Size = New System.Drawing.Size(218, 23)
        Me.LblPrjNazev.TabIndex = 12
        Me.LblPrjNazev.Text = "---"
        Me.LblPrjNazev.WrapText = False
        '
        'LblOdbStat
        '
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.Name = "Tahoma"
        Me.LblOdbStat.Appearance = Appearance18
        Me.LblOdbStat.Location = New System.Drawing.Point(64, 100)
        Me.LblOdbStat.Name = "LblOdbStat"
        Me.LblOdbStat.Size = New System.Drawing.Size(251, 23)
        Me.LblOdbStat.TabIndex = 11
        Me.LblOdbStat.Text = "---"
        Me.LblOdbStat.WrapText = False
        '
        'LblOdbMesto
        '
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.Name = "Tahoma"
        Me.LblOdbMesto.Appearance = Appearance19
        Me.LblOdbMesto.Location = New System.Drawing.Point(64, 80)
        Me.LblOdbMesto.Name = "LblOdbMesto"
        Me.LblOdbMesto.Size = New System.Drawing.Size(251, 23)
        Me.LblOdbMesto.TabIndex = 10
        Me.LblOdbMesto.Text = "---"
        Me.LblOdbMesto.WrapText = False
        '
        'LblOdbUlice
        '
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.Name = "Tahoma"
        Me.LblOdbUlice.Appearance = Appearance20
        Me.LblOdbUlice.Location = New System.Drawing.Point(64, 61)
        Me.LblOdbUlice.Name = "LblOdbUlice"
        Me.LblOdbUlice.Size = New System.Drawing.Size(251, 23)
        Me.LblOdbUlice.TabIndex = 9
        Me.LblOdbUlice.Text = "---"
        Me.LblOdbUlice.WrapText = False
        '
        'LblOdbNazev
        '
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.Name = "Tahoma"
        Me.LblOdbNazev.Appearance = Appearance21
        Me.LblOdbNazev.Location = New System.Drawing.Point(64, 42)
        Me.LblOdbNazev.Name = "LblOdbNazev"
        Me.LblOdbNazev.Size = New System.Drawing.Size(251, 23)
        Me.LblOdbNazev.TabIndex = 8
        Me.LblOdbNazev.Text = "---"
        Me.LblOdbNazev.WrapText = False
        '
        'UltraLabel8
        '
        Me.UltraLabel8.Location = New System.Drawing.Point(320, 42)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel8.TabIndex = 7
        Me.UltraLabel8.Tag = "<LS:306#>"
        Me.UltraLabel8.Text = "Příjemce :"
        '
        'UltraLabel7
        '
        Me.UltraLabel7.Location = New System.Drawing.Point(3, 42)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel7.TabIndex = 6
        Me.UltraLabel7.Tag = "<LS:305#>"
        Me.UltraLabel7.Text = "Odběratel :"
        Me.UltraLabel7.WrapText = False
        '
        'LblDatumExpedice
        '
        Me.LblDatumExpedice.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.Name = "Tahoma"
        Me.LblDatumExpedice.Appearance = Appearance23
        Me.LblDatumExpedice.Location = New System.Drawing.Point(585, 22)
        Me.LblDatumExpedice.Name = "LblDatumExpedice"
        Me.LblDatumExpedice.Size = New System.Drawing.Size(103, 14)
        Me.LblDatumExpedice.TabIndex = 5
        Me.LblDatumExpedice.Text = "00.00.0000 00:00"
        '
        'LblDatum
        '
        Me.LblDatum.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.Name = "Tahoma"
        Me.LblDatum.Appearance = Appearance22
        Me.LblDatum.Location = New System.Drawing.Point(585, 3)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(103, 14)
        Me.LblDatum.TabIndex = 4
        Me.LblDatum.Text = "00.00.0000 00:00"
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel4.Location = New System.Drawing.Point(505, 22)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(74, 14)
        Me.UltraLabel4.TabIndex = 3
        Me.UltraLabel4.Tag = "<LS:308#>"
        Me.UltraLabel4.Text = "k expedici :"
        '
        'UltraLabel3
        '
        Me.UltraLabel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraLabel3.Location = New System.Drawing.Point(530, 3)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(49, 14)
        Me.UltraLabel3.TabIndex = 2
        Me.UltraLabel3.Tag = "<LS:307#>"
        Me.UltraLabel3.Text = "ze dne :"
        '
        'LblCislo
        '
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.FontData.Name = "Tahoma"
        Me.LblCislo.Appearance = Appearance34
        Me.LblCislo.Location = New System.Drawing.Point(109, 3)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(136, 33)
        Me.LblCislo.TabIndex = 1
        Me.LblCislo.Text = "0000000000"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.Location = New System.Drawing.Point(3, 3)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel1.TabIndex = 0
        Me.UltraLabel1.Tag = "<LS:304#>"
        Me.UltraLabel1.Text = "Objednávka číslo :"
        '
        'LblPoznamka
        '
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.FontData.Name = "Tahoma"
        Appearance35.FontData.SizeInPoints = 10.0!
        Me.LblPoznamka.Appearance = Appearance35
        Me.LblPoznamka.BackColorInternal = System.Drawing.Color.White
        Me.LblPoznamka.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblPoznamka.Location = New System.Drawing.Point(0, 358)
        Me.LblPoznamka.Name = "LblPoznamka"
        Me.LblPoznamka.Size = New System.Drawing.Size(694, 67)
        Me.LblPoznamka.TabIndex = 259
        '
        'pnNoItems
        '
        Me.pnNoItems.BackColor = System.Drawing.Color.White
        Me.pnNoItems.Controls.Add(Me.UltraLabel2)
        Me.pnNoItems.Location = New System.Drawing.Point(196, 241)
        Me.pnNoItems.Name = "pnNoItems"
        Me.pnNoItems.Size = New System.Drawing.Size(303, 70)
        Me.pnNoItems.TabIndex = 384
        Me.pnNoItems.Visible = False
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance29.TextHAlignAsString = "Center"
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance29
        Me.UltraLabel2.Location = New System.Drawing.Point(101, 24)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 23)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "No items...."
        Me.UltraLabel2.WrapText = False
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.info
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 126)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(694, 22)
        Me.InfoLabel1.TabIndex = 383
        Me.InfoLabel1.UnlockButton = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 425)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Padding = New System.Windows.Forms.Padding(0, 0, 0, 1)
        Me.AxGridInfo1.Size = New System.Drawing.Size(694, 18)
        Me.AxGridInfo1.TabIndex = 252
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = True
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'lblZavedl
        '
        Me.lblZavedl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.Name = "Tahoma"
        Me.lblZavedl.Appearance = Appearance31
        Me.lblZavedl.Location = New System.Drawing.Point(301, 2)
        Me.lblZavedl.Name = "lblZavedl"
        Me.lblZavedl.Size = New System.Drawing.Size(184, 23)
        Me.lblZavedl.TabIndex = 17
        Me.lblZavedl.Text = "0000000000"
        '
        'UltraLabel6
        '
        Me.UltraLabel6.Location = New System.Drawing.Point(243, 2)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(52, 23)
        Me.UltraLabel6.TabIndex = 16
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Zavedl:"
        '
        'pv_Detail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pnNoItems)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.InfoLabel1)
        Me.Controls.Add(Me.LblPoznamka)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.AxGridInfo1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "pv_Detail"
        Me.Size = New System.Drawing.Size(694, 553)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkUpdatePrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNabizetTiskVydejky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pnNoItems.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnVydejka As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPrevzit As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents LblDatumExpedice As Ixleza.Controls.ILabel
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents LblPrjStat As Ixleza.Controls.ILabel
    Friend WithEvents LblPrjMesto As Ixleza.Controls.ILabel
    Friend WithEvents LblPrjUlice As Ixleza.Controls.ILabel
    Friend WithEvents LblPrjNazev As Ixleza.Controls.ILabel
    Friend WithEvents LblOdbStat As Ixleza.Controls.ILabel
    Friend WithEvents LblOdbMesto As Ixleza.Controls.ILabel
    Friend WithEvents LblOdbUlice As Ixleza.Controls.ILabel
    Friend WithEvents LblOdbNazev As Ixleza.Controls.ILabel
    Friend WithEvents LblPoznamka As Ixleza.Controls.ILabel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents chkNabizetTiskVydejky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents pnNoItems As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents chkUpdatePrice As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblZavedl As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel

End Class
