<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class nextiscustomlistviewitem
    Inherits System.Windows.Forms.UserControl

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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Kliknutím zkopírujete kód do schránky", Infragistics.Win.ToolTipImage.Info, "Zkopírovat do schránky", Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(nextiscustomlistviewitem))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pnHeader = New System.Windows.Forms.Panel()
        Me.lblNazevPolozky = New Ixleza.Controls.ILabel()
        Me.lblZnackaPolozky = New Ixleza.Controls.ILabel()
        Me.btnClipboard = New Ixleza.Controls.IStandardButton()
        Me.btnTailView = New System.Windows.Forms.LinkLabel()
        Me.btnTailViewSpace = New System.Windows.Forms.Label()
        Me.btnTail = New System.Windows.Forms.LinkLabel()
        Me.lblKodPolozky = New Ixleza.Controls.ILabel()
        Me.pnDetail1 = New System.Windows.Forms.Panel()
        Me.imgThumb = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.btnDetail = New Ixleza.Controls.IStandardButton()
        Me.btnManager = New Ixleza.Controls.IStandardButton()
        Me.pnDetail3 = New System.Windows.Forms.Panel()
        Me.btnKarta = New Ixleza.Controls.IStandardButton()
        Me.btnReplacing = New Ixleza.Controls.IStandardButton()
        Me.lblCenaMJPoSleve = New Ixleza.Controls.ILabel()
        Me.lblCenaMJ = New Ixleza.Controls.ILabel()
        Me.lblStavSkladuDodavatel = New Ixleza.Controls.ILabel()
        Me.lblStavSkladu = New Ixleza.Controls.ILabel()
        Me.lblSysInfo_4 = New Ixleza.Controls.ILabel()
        Me.lblSysInfo_3 = New Ixleza.Controls.ILabel()
        Me.lblSysInfo_2 = New Ixleza.Controls.ILabel()
        Me.lblSysInfo_1 = New Ixleza.Controls.ILabel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.pnDetail2 = New System.Windows.Forms.Panel()
        Me.lblInSystem = New Ixleza.Controls.ILabel()
        Me.BorderRight = New Ixleza.Controls.ILabel()
        Me.BorderLeft = New Ixleza.Controls.ILabel()
        Me.BorderTop = New Ixleza.Controls.ILabel()
        Me.BorderBottom = New Ixleza.Controls.ILabel()
        Me.lblSpacer = New Ixleza.Controls.ILabel()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.pnHeader.SuspendLayout()
        Me.pnDetail1.SuspendLayout()
        Me.pnDetail3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnHeader
        '
        Me.pnHeader.Controls.Add(Me.lblNazevPolozky)
        Me.pnHeader.Controls.Add(Me.lblZnackaPolozky)
        Me.pnHeader.Controls.Add(Me.btnClipboard)
        Me.pnHeader.Controls.Add(Me.btnTailView)
        Me.pnHeader.Controls.Add(Me.btnTailViewSpace)
        Me.pnHeader.Controls.Add(Me.btnTail)
        Me.pnHeader.Controls.Add(Me.lblKodPolozky)
        Me.pnHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnHeader.Location = New System.Drawing.Point(9, 5)
        Me.pnHeader.Name = "pnHeader"
        Me.pnHeader.Size = New System.Drawing.Size(639, 22)
        Me.pnHeader.TabIndex = 3
        '
        'lblNazevPolozky
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextTrimming = Infragistics.Win.TextTrimming.Word
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblNazevPolozky.Appearance = Appearance11
        Me.lblNazevPolozky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblNazevPolozky.Location = New System.Drawing.Point(166, 0)
        Me.lblNazevPolozky.Name = "lblNazevPolozky"
        Me.lblNazevPolozky.Padding = New System.Drawing.Size(10, 0)
        Me.lblNazevPolozky.Size = New System.Drawing.Size(371, 22)
        Me.lblNazevPolozky.TabIndex = 2
        Me.lblNazevPolozky.Text = "Název položky"
        Me.lblNazevPolozky.WrapText = False
        '
        'lblZnackaPolozky
        '
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.Gray
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblZnackaPolozky.Appearance = Appearance2
        Me.lblZnackaPolozky.AutoSize = True
        Me.lblZnackaPolozky.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblZnackaPolozky.Location = New System.Drawing.Point(110, 0)
        Me.lblZnackaPolozky.Name = "lblZnackaPolozky"
        Me.lblZnackaPolozky.Padding = New System.Drawing.Size(5, 0)
        Me.lblZnackaPolozky.Size = New System.Drawing.Size(56, 22)
        Me.lblZnackaPolozky.TabIndex = 1
        Me.lblZnackaPolozky.Text = "BOSCH"
        '
        'btnClipboard
        '
        Appearance12.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance12.Image = My.Resources.Resources.Copy
        Me.btnClipboard.Appearance = Appearance12
        Me.btnClipboard.AutoSize = True
        Me.btnClipboard.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.btnClipboard.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnClipboard.Location = New System.Drawing.Point(92, 0)
        Me.btnClipboard.Name = "btnClipboard"
        Me.btnClipboard.ShowFocusRect = False
        Me.btnClipboard.ShowOutline = False
        Me.btnClipboard.Size = New System.Drawing.Size(18, 22)
        Me.btnClipboard.TabIndex = 10
        UltraToolTipInfo1.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        UltraToolTipInfo1.ToolTipText = "Kliknutím zkopírujete kód do schránky"
        UltraToolTipInfo1.ToolTipTitle = "Zkopírovat do schránky"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.btnClipboard, UltraToolTipInfo1)
        Me.btnClipboard.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnClipboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnTailView
        '
        Me.btnTailView.AutoSize = True
        Me.btnTailView.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTailView.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTailView.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.btnTailView.LinkColor = System.Drawing.Color.DodgerBlue
        Me.btnTailView.Location = New System.Drawing.Point(537, 0)
        Me.btnTailView.Name = "btnTailView"
        Me.btnTailView.Size = New System.Drawing.Size(61, 13)
        Me.btnTailView.TabIndex = 4
        Me.btnTailView.TabStop = True
        Me.btnTailView.Tag = "<LS:17#>"
        Me.btnTailView.Text = "Vyobrazení"
        '
        'btnTailViewSpace
        '
        Me.btnTailViewSpace.AutoSize = True
        Me.btnTailViewSpace.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTailViewSpace.Location = New System.Drawing.Point(598, 0)
        Me.btnTailViewSpace.Name = "btnTailViewSpace"
        Me.btnTailViewSpace.Size = New System.Drawing.Size(9, 13)
        Me.btnTailViewSpace.TabIndex = 6
        Me.btnTailViewSpace.Text = "|"
        '
        'btnTail
        '
        Me.btnTail.ActiveLinkColor = System.Drawing.Color.DeepSkyBlue
        Me.btnTail.AutoSize = True
        Me.btnTail.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTail.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnTail.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.btnTail.LinkColor = System.Drawing.Color.DodgerBlue
        Me.btnTail.Location = New System.Drawing.Point(607, 0)
        Me.btnTail.Name = "btnTail"
        Me.btnTail.Size = New System.Drawing.Size(32, 13)
        Me.btnTail.TabIndex = 5
        Me.btnTail.TabStop = True
        Me.btnTail.Tag = "<LS:18#>"
        Me.btnTail.Text = "Sada"
        '
        'lblKodPolozky
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKodPolozky.Appearance = Appearance3
        Me.lblKodPolozky.AutoSize = True
        Me.lblKodPolozky.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblKodPolozky.Location = New System.Drawing.Point(0, 0)
        Me.lblKodPolozky.Name = "lblKodPolozky"
        Me.lblKodPolozky.Padding = New System.Drawing.Size(5, 0)
        Me.lblKodPolozky.Size = New System.Drawing.Size(92, 22)
        Me.lblKodPolozky.TabIndex = 9
        Me.lblKodPolozky.Text = "000 000 00000"
        '
        'pnDetail1
        '
        Me.pnDetail1.Controls.Add(Me.imgThumb)
        Me.pnDetail1.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnDetail1.Location = New System.Drawing.Point(9, 27)
        Me.pnDetail1.Name = "pnDetail1"
        Me.pnDetail1.Size = New System.Drawing.Size(97, 88)
        Me.pnDetail1.TabIndex = 0
        '
        'imgThumb
        '
        Me.imgThumb.BorderShadowColor = System.Drawing.Color.Empty
        Me.imgThumb.Dock = System.Windows.Forms.DockStyle.Fill
        Me.imgThumb.Image = CType(resources.GetObject("imgThumb.Image"), Object)
        Me.imgThumb.Location = New System.Drawing.Point(0, 0)
        Me.imgThumb.Name = "imgThumb"
        Me.imgThumb.Size = New System.Drawing.Size(97, 88)
        Me.imgThumb.TabIndex = 1
        '
        'btnDetail
        '
        Me.btnDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDetail.Location = New System.Drawing.Point(3, 62)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.Size = New System.Drawing.Size(57, 22)
        Me.btnDetail.TabIndex = 0
        Me.btnDetail.Tag = "<LS:23#>"
        Me.btnDetail.Text = "Detail"
        '
        'btnManager
        '
        Me.btnManager.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnManager.Location = New System.Drawing.Point(204, 63)
        Me.btnManager.Name = "btnManager"
        Me.btnManager.Size = New System.Drawing.Size(68, 22)
        Me.btnManager.TabIndex = 1
        Me.btnManager.Tag = "<LS:26#>"
        Me.btnManager.Text = "Do košíku"
        '
        'pnDetail3
        '
        Me.pnDetail3.Controls.Add(Me.btnKarta)
        Me.pnDetail3.Controls.Add(Me.btnReplacing)
        Me.pnDetail3.Controls.Add(Me.lblCenaMJPoSleve)
        Me.pnDetail3.Controls.Add(Me.lblCenaMJ)
        Me.pnDetail3.Controls.Add(Me.lblStavSkladuDodavatel)
        Me.pnDetail3.Controls.Add(Me.lblStavSkladu)
        Me.pnDetail3.Controls.Add(Me.lblSysInfo_4)
        Me.pnDetail3.Controls.Add(Me.lblSysInfo_3)
        Me.pnDetail3.Controls.Add(Me.lblSysInfo_2)
        Me.pnDetail3.Controls.Add(Me.lblSysInfo_1)
        Me.pnDetail3.Controls.Add(Me.btnManager)
        Me.pnDetail3.Controls.Add(Me.btnDetail)
        Me.pnDetail3.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnDetail3.Location = New System.Drawing.Point(374, 27)
        Me.pnDetail3.Name = "pnDetail3"
        Me.pnDetail3.Size = New System.Drawing.Size(274, 88)
        Me.pnDetail3.TabIndex = 1
        '
        'btnKarta
        '
        Me.btnKarta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = My.Resources.Resources.Shortcut_16
        Me.btnKarta.Appearance = Appearance4
        Me.btnKarta.Location = New System.Drawing.Point(145, 63)
        Me.btnKarta.Name = "btnKarta"
        Me.btnKarta.ShowFocusRect = False
        Me.btnKarta.Size = New System.Drawing.Size(59, 22)
        Me.btnKarta.TabIndex = 11
        Me.btnKarta.Tag = "<LS:25#>"
        Me.btnKarta.Text = "Karta"
        '
        'btnReplacing
        '
        Me.btnReplacing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReplacing.Location = New System.Drawing.Point(60, 62)
        Me.btnReplacing.Name = "btnReplacing"
        Me.btnReplacing.Size = New System.Drawing.Size(57, 22)
        Me.btnReplacing.TabIndex = 10
        Me.btnReplacing.Tag = "<LS:24#>"
        Me.btnReplacing.Text = "Záměny"
        '
        'lblCenaMJPoSleve
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.FontData.SizeInPoints = 7.0!
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblCenaMJPoSleve.Appearance = Appearance8
        Me.lblCenaMJPoSleve.Location = New System.Drawing.Point(153, 48)
        Me.lblCenaMJPoSleve.Name = "lblCenaMJPoSleve"
        Me.lblCenaMJPoSleve.Size = New System.Drawing.Size(87, 15)
        Me.lblCenaMJPoSleve.TabIndex = 9
        Me.lblCenaMJPoSleve.Text = "0.00,- Kč"
        '
        'lblCenaMJ
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.FontData.SizeInPoints = 7.0!
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblCenaMJ.Appearance = Appearance9
        Me.lblCenaMJ.Location = New System.Drawing.Point(153, 33)
        Me.lblCenaMJ.Name = "lblCenaMJ"
        Me.lblCenaMJ.Size = New System.Drawing.Size(87, 15)
        Me.lblCenaMJ.TabIndex = 8
        Me.lblCenaMJ.Text = "0.00,- Kč"
        '
        'lblStavSkladuDodavatel
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.FontData.SizeInPoints = 7.0!
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblStavSkladuDodavatel.Appearance = Appearance5
        Me.lblStavSkladuDodavatel.ImageSize = New System.Drawing.Size(14, 14)
        Me.lblStavSkladuDodavatel.Location = New System.Drawing.Point(153, 18)
        Me.lblStavSkladuDodavatel.Name = "lblStavSkladuDodavatel"
        Me.lblStavSkladuDodavatel.Size = New System.Drawing.Size(87, 15)
        Me.lblStavSkladuDodavatel.TabIndex = 7
        Me.lblStavSkladuDodavatel.Text = "0 Ks"
        '
        'lblStavSkladu
        '
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.FontData.SizeInPoints = 7.0!
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblStavSkladu.Appearance = Appearance6
        Me.lblStavSkladu.ImageSize = New System.Drawing.Size(14, 14)
        Me.lblStavSkladu.Location = New System.Drawing.Point(153, 5)
        Me.lblStavSkladu.Name = "lblStavSkladu"
        Me.lblStavSkladu.Size = New System.Drawing.Size(87, 15)
        Me.lblStavSkladu.TabIndex = 6
        Me.lblStavSkladu.Text = "0 Ks"
        '
        'lblSysInfo_4
        '
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.FontData.SizeInPoints = 7.0!
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblSysInfo_4.Appearance = Appearance7
        Me.lblSysInfo_4.Location = New System.Drawing.Point(6, 48)
        Me.lblSysInfo_4.Name = "lblSysInfo_4"
        Me.lblSysInfo_4.Size = New System.Drawing.Size(141, 15)
        Me.lblSysInfo_4.TabIndex = 5
        Me.lblSysInfo_4.Tag = "<LS:22#>"
        Me.lblSysInfo_4.Text = "Cena MJ po slevě:"
        '
        'lblSysInfo_3
        '
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 7.0!
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblSysInfo_3.Appearance = Appearance1
        Me.lblSysInfo_3.Location = New System.Drawing.Point(6, 33)
        Me.lblSysInfo_3.Name = "lblSysInfo_3"
        Me.lblSysInfo_3.Size = New System.Drawing.Size(141, 15)
        Me.lblSysInfo_3.TabIndex = 4
        Me.lblSysInfo_3.Tag = "<LS:21#>"
        Me.lblSysInfo_3.Text = "Cena MJ:"
        '
        'lblSysInfo_2
        '
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.FontData.SizeInPoints = 7.0!
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblSysInfo_2.Appearance = Appearance14
        Me.lblSysInfo_2.Location = New System.Drawing.Point(6, 18)
        Me.lblSysInfo_2.Name = "lblSysInfo_2"
        Me.lblSysInfo_2.Size = New System.Drawing.Size(141, 15)
        Me.lblSysInfo_2.TabIndex = 3
        Me.lblSysInfo_2.Tag = "<LS:20#>"
        Me.lblSysInfo_2.Text = "Stav skladu (dodavatelé):"
        '
        'lblSysInfo_1
        '
        Appearance10.FontData.Name = "Tahoma"
        Appearance10.FontData.SizeInPoints = 7.0!
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblSysInfo_1.Appearance = Appearance10
        Me.lblSysInfo_1.Location = New System.Drawing.Point(6, 4)
        Me.lblSysInfo_1.Name = "lblSysInfo_1"
        Me.lblSysInfo_1.Size = New System.Drawing.Size(141, 15)
        Me.lblSysInfo_1.TabIndex = 2
        Me.lblSysInfo_1.Tag = "<LS:19#>"
        Me.lblSysInfo_1.Text = "Stav skladu:"
        '
        'Panel3
        '
        Me.Panel3.AutoSize = True
        Me.Panel3.Controls.Add(Me.pnDetail2)
        Me.Panel3.Controls.Add(Me.pnDetail3)
        Me.Panel3.Controls.Add(Me.pnDetail1)
        Me.Panel3.Controls.Add(Me.pnHeader)
        Me.Panel3.Controls.Add(Me.lblInSystem)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.MinimumSize = New System.Drawing.Size(0, 120)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel3.Size = New System.Drawing.Size(653, 120)
        Me.Panel3.TabIndex = 4
        '
        'pnDetail2
        '
        Me.pnDetail2.AutoSize = True
        Me.pnDetail2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnDetail2.Location = New System.Drawing.Point(106, 27)
        Me.pnDetail2.Name = "pnDetail2"
        Me.pnDetail2.Padding = New System.Windows.Forms.Padding(2)
        Me.pnDetail2.Size = New System.Drawing.Size(268, 88)
        Me.pnDetail2.TabIndex = 2
        '
        'lblInSystem
        '
        Appearance13.BackColor = System.Drawing.Color.Chartreuse
        Appearance13.BackColor2 = System.Drawing.Color.Lime
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance13.BorderColor = System.Drawing.Color.Gainsboro
        Appearance13.ForeColor = System.Drawing.Color.DimGray
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblInSystem.Appearance = Appearance13
        Me.lblInSystem.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.lblInSystem.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.lblInSystem.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblInSystem.Location = New System.Drawing.Point(5, 5)
        Me.lblInSystem.Name = "lblInSystem"
        Me.lblInSystem.Size = New System.Drawing.Size(4, 110)
        Me.lblInSystem.TabIndex = 4
        '
        'BorderRight
        '
        Appearance15.BackColor = System.Drawing.Color.DarkGray
        Me.BorderRight.Appearance = Appearance15
        Me.BorderRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.BorderRight.Location = New System.Drawing.Point(654, 0)
        Me.BorderRight.Name = "BorderRight"
        Me.BorderRight.Size = New System.Drawing.Size(1, 122)
        Me.BorderRight.TabIndex = 5
        '
        'BorderLeft
        '
        Appearance17.BackColor = System.Drawing.Color.DarkGray
        Me.BorderLeft.Appearance = Appearance17
        Me.BorderLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.BorderLeft.Location = New System.Drawing.Point(0, 0)
        Me.BorderLeft.Name = "BorderLeft"
        Me.BorderLeft.Size = New System.Drawing.Size(1, 122)
        Me.BorderLeft.TabIndex = 6
        '
        'BorderTop
        '
        Appearance18.BackColor = System.Drawing.Color.DarkGray
        Me.BorderTop.Appearance = Appearance18
        Me.BorderTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTop.Location = New System.Drawing.Point(1, 0)
        Me.BorderTop.Name = "BorderTop"
        Me.BorderTop.Size = New System.Drawing.Size(653, 1)
        Me.BorderTop.TabIndex = 7
        '
        'BorderBottom
        '
        Appearance16.BackColor = System.Drawing.Color.DarkGray
        Me.BorderBottom.Appearance = Appearance16
        Me.BorderBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBottom.Location = New System.Drawing.Point(1, 121)
        Me.BorderBottom.Name = "BorderBottom"
        Me.BorderBottom.Size = New System.Drawing.Size(653, 1)
        Me.BorderBottom.TabIndex = 8
        '
        'lblSpacer
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Me.lblSpacer.Appearance = Appearance19
        Me.lblSpacer.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSpacer.Location = New System.Drawing.Point(0, 122)
        Me.lblSpacer.Name = "lblSpacer"
        Me.lblSpacer.Size = New System.Drawing.Size(655, 10)
        Me.lblSpacer.TabIndex = 9
        '
        'UltraToolTipManager1
        '
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.WindowsVista
        Me.UltraToolTipManager1.InitialDelay = 0
        '
        'nextiscustomlistviewitem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.BorderBottom)
        Me.Controls.Add(Me.BorderTop)
        Me.Controls.Add(Me.BorderLeft)
        Me.Controls.Add(Me.BorderRight)
        Me.Controls.Add(Me.lblSpacer)
        Me.MinimumSize = New System.Drawing.Size(450, 122)
        Me.Name = "nextiscustomlistviewitem"
        Me.Size = New System.Drawing.Size(655, 132)
        Me.pnHeader.ResumeLayout(False)
        Me.pnHeader.PerformLayout()
        Me.pnDetail1.ResumeLayout(False)
        Me.pnDetail3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnHeader As System.Windows.Forms.Panel
    Friend WithEvents lblNazevPolozky As Ixleza.Controls.ILabel
    Friend WithEvents lblZnackaPolozky As Ixleza.Controls.ILabel
    Friend WithEvents pnDetail1 As System.Windows.Forms.Panel
    Friend WithEvents btnDetail As Ixleza.Controls.IStandardButton
    Friend WithEvents btnManager As Ixleza.Controls.IStandardButton
    Friend WithEvents pnDetail3 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents pnDetail2 As System.Windows.Forms.Panel
    Friend WithEvents BorderRight As Ixleza.Controls.ILabel
    Friend WithEvents BorderLeft As Ixleza.Controls.ILabel
    Friend WithEvents BorderTop As Ixleza.Controls.ILabel
    Friend WithEvents BorderBottom As Ixleza.Controls.ILabel
    Friend WithEvents lblSysInfo_2 As Ixleza.Controls.ILabel
    Friend WithEvents lblSysInfo_1 As Ixleza.Controls.ILabel
    Friend WithEvents lblCenaMJPoSleve As Ixleza.Controls.ILabel
    Friend WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Friend WithEvents lblStavSkladuDodavatel As Ixleza.Controls.ILabel
    Friend WithEvents lblStavSkladu As Ixleza.Controls.ILabel
    Friend WithEvents lblSysInfo_4 As Ixleza.Controls.ILabel
    Friend WithEvents lblSysInfo_3 As Ixleza.Controls.ILabel
    Friend WithEvents lblSpacer As Ixleza.Controls.ILabel
    Friend WithEvents imgThumb As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents btnReplacing As Ixleza.Controls.IStandardButton
    Friend WithEvents btnTail As System.Windows.Forms.LinkLabel
    Friend WithEvents btnTailView As System.Windows.Forms.LinkLabel
    Friend WithEvents lblInSystem As Ixleza.Controls.ILabel
    Friend WithEvents btnTailViewSpace As System.Windows.Forms.Label
    Friend WithEvents btnKarta As Ixleza.Controls.IStandardButton
    Friend WithEvents lblKodPolozky As Ixleza.Controls.ILabel
    Friend WithEvents btnClipboard As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager

End Class
