Partial Class Karta_Sidlo
    Inherits Ixleza.Controls.NForm

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponentPart4()
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
    Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("SpringLabel")
    Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Karta")
    Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Karta")
    Dim LabelTool7 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Informace :")
    Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Stat_Obrat")
    Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DodSlevy")
    Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zavazky")
    Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CenAkce_Odber")
    Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CenAkce_Dodav")
    Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Stat_Obrat")
    Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zavazky")
    Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CenAkce_Odber")
    Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CenAkce_Dodav")
    Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetDodavatel")
    Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetEshop")
    Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetOdberatel")
    Dim LabelTool57 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Informace :")
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim LabelTool58 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Nastavení :")
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Minicross")
    Dim LabelTool59 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("SpringLabel")
    Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DodSlevy")
    Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
    Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Karta_Sidlo))
    '
    'btnKarta
    '
    Me.btnKarta.ImageSize = New System.Drawing.Size(24, 24)
    Me.btnKarta.Location = New System.Drawing.Point(850, 5)
    Me.btnKarta.Name = "btnKarta"
    Me.btnKarta.Padding = New System.Drawing.Size(5, 0)
    Me.btnKarta.PopupItemKey = "Karta"
    Me.btnKarta.PopupItemProvider = Me.UltraToolbarsManager1
    Me.btnKarta.ShowFocusRect = False
    Me.btnKarta.ShowOutline = False
    Me.btnKarta.Size = New System.Drawing.Size(115, 39)
    Me.btnKarta.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
    Me.btnKarta.TabIndex = 357
    Me.btnKarta.TabStop = False
    Me.btnKarta.Tag = ""
    Me.btnKarta.Text = "Informace"
    Me.btnKarta.UseAppStyling = False
    Me.btnKarta.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraToolbarsManager1
    '
    Appearance8.BackColor = System.Drawing.Color.White
    Appearance8.BackColor2 = System.Drawing.Color.White
    Me.UltraToolbarsManager1.Appearance = Appearance8
    Me.UltraToolbarsManager1.AutoTranslate = True
    Me.UltraToolbarsManager1.DesignerFlags = 1
    Me.UltraToolbarsManager1.DockWithinContainer = Me
    Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
    Me.UltraToolbarsManager1.MdiMergeable = False
    Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
    Appearance14.ForeColor = System.Drawing.Color.Black
    Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance14
    Appearance16.ForeColor = System.Drawing.Color.Black
    Me.UltraToolbarsManager1.MenuSettings.ToolAppearance = Appearance16
    Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
    Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
    Me.UltraToolbarsManager1.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[True]
    Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
    Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
    '
    'UltraToolbar1
    '
    UltraToolbar1.DockedColumn = 0
    UltraToolbar1.DockedRow = 0
    PopupMenuTool1.InstanceProps.IsFirstInGroup = True
    UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool1, PopupMenuTool1})
    UltraToolbar1.Text = "Tools"
    UltraToolbar1.Visible = False
    Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
    Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
    Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Single]
    Me.UltraToolbarsManager1.ToolbarSettings.PaddingBottom = 0
    Me.UltraToolbarsManager1.ToolbarSettings.PaddingLeft = 0
    Me.UltraToolbarsManager1.ToolbarSettings.PaddingRight = 0
    Me.UltraToolbarsManager1.ToolbarSettings.PaddingTop = 0
    Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
    '
    'PopupMenuTool2
    '
    PopupMenuTool2.Settings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.[False]
    PopupMenuTool2.Settings.SideStripImagePadding = 0
    PopupMenuTool2.Settings.SideStripText = "Adresní karta"
    PopupMenuTool2.Settings.SideStripWidth = 18
    PopupMenuTool2.SharedProps.Caption = "Karta"
    PopupMenuTool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
    PopupMenuTool2.SharedProps.Tag = "<LS:799#>"
    LabelTool7.InstanceProps.IsFirstInGroup = True
    ButtonTool4.InstanceProps.IsFirstInGroup = True
    PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LabelTool7, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
    ButtonTool6.SharedProps.Caption = "Statistika vývoje obratu"
    ButtonTool6.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlO
    ButtonTool6.SharedProps.Tag = "<LS:800#>"
    ButtonTool11.SharedProps.Caption = "Závazky a pohledávky"
    ButtonTool11.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlZ
    ButtonTool11.SharedProps.Tag = "<LS:801#>"
    ButtonTool12.SharedProps.Caption = "Povolit/zakázat cenové akce u odběratele"
    ButtonTool12.SharedProps.Tag = "<LS:803#>"
    ButtonTool13.SharedProps.Caption = "Povolit/zakázat cenové akce u dodavatele"
    ButtonTool13.SharedProps.Tag = "<LS:804#>"
    ButtonTool21.SharedProps.Caption = "Nastavení dodavatele"
    ButtonTool21.SharedProps.Tag = "<LS:805#>"
    ButtonTool22.SharedProps.Caption = "Elektronická komunikace"
    ButtonTool22.SharedProps.Tag = "<LS:806#>"
    ButtonTool23.SharedProps.Caption = "Nastavení odběratele"
    ButtonTool23.SharedProps.Tag = "<LS:807#>"
    Appearance1.ForeColor = System.Drawing.Color.Gray
    LabelTool57.SharedProps.AppearancesSmall.Appearance = Appearance1
    LabelTool57.SharedProps.Caption = "Informace :"
    LabelTool57.SharedProps.Tag = "<LS:808#>"
    Appearance2.FontData.ItalicAsString = "False"
    Appearance2.ForeColor = System.Drawing.Color.Gray
    LabelTool58.SharedProps.AppearancesSmall.Appearance = Appearance2
    LabelTool58.SharedProps.Caption = "Nastavení :"
    LabelTool58.SharedProps.Tag = "<LS:809#>"
    ButtonTool20.SharedProps.Caption = "Převodník dodavatele (minicross)"
    ButtonTool20.SharedProps.Tag = "<LS:810#>"
    LabelTool59.SharedProps.MinWidth = 0
    LabelTool59.SharedProps.Spring = True
    ButtonTool24.SharedProps.Caption = "Přehled dodatečných slev"
    ButtonTool24.SharedProps.Tag = "<LS:811#>"
    Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, ButtonTool6, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool21, ButtonTool22, ButtonTool23, LabelTool57, LabelTool58, ButtonTool20, LabelTool59, ButtonTool24})
    '
    'txtNazev
    '
    Appearance18.BackColor = System.Drawing.Color.White
    Appearance18.BackColor2 = System.Drawing.Color.WhiteSmoke
    Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.None
    Appearance18.BorderColor = System.Drawing.Color.Gray
    Appearance18.FontData.BoldAsString = "True"
    Appearance18.FontData.Name = "Tahoma"
    Appearance18.FontData.SizeInPoints = 14.0!
    Me.txtNazev.Appearance = Appearance18
    Me.txtNazev.AutoSize = False
    Me.txtNazev.AutoTranslate = True
    Me.txtNazev.BackColor = System.Drawing.Color.White
    Me.txtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Me.txtNazev.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007Search
    Me.txtNazev.Dock = System.Windows.Forms.DockStyle.Fill
    Me.txtNazev.Location = New System.Drawing.Point(60, 5)
    Me.txtNazev.MaxLength = 255
    Me.txtNazev.Name = "txtNazev"
    Me.txtNazev.Size = New System.Drawing.Size(790, 39)
    Me.txtNazev.TabIndex = 0
    Me.txtNazev.Text = "Petr Ukázkový"
    Me.txtNazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'UltraTabPageControl29
    '
    Me.UltraTabPageControl29.Location = New System.Drawing.Point(-10000, -10000)
    Me.UltraTabPageControl29.Name = "UltraTabPageControl29"
    Me.UltraTabPageControl29.Size = New System.Drawing.Size(446, 189)
    '
    'UltraTabPageControl31
    '
    Me.UltraTabPageControl31.Location = New System.Drawing.Point(-10000, -10000)
    Me.UltraTabPageControl31.Name = "UltraTabPageControl31"
    Me.UltraTabPageControl31.Size = New System.Drawing.Size(446, 189)
    '
    'UltraTabPageControl18
    '
    Me.UltraTabPageControl18.Location = New System.Drawing.Point(-10000, -10000)
    Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
    Me.UltraTabPageControl18.Size = New System.Drawing.Size(998, 350)
    '
    'UltraTabPageControl3
    '
    Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
    Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
    Me.UltraTabPageControl3.Size = New System.Drawing.Size(912, 439)
    '
    '_Karta_Sidlo_Toolbars_Dock_Area_Left
    '
    Me._Karta_Sidlo_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Karta_Sidlo_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
    Me._Karta_Sidlo_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
    Me._Karta_Sidlo_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Karta_Sidlo_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
    Me._Karta_Sidlo_Toolbars_Dock_Area_Left.Name = "_Karta_Sidlo_Toolbars_Dock_Area_Left"
    Me._Karta_Sidlo_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 615)
    Me._Karta_Sidlo_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_Karta_Sidlo_Toolbars_Dock_Area_Right
    '
    Me._Karta_Sidlo_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Karta_Sidlo_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
    Me._Karta_Sidlo_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
    Me._Karta_Sidlo_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Karta_Sidlo_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(970, 0)
    Me._Karta_Sidlo_Toolbars_Dock_Area_Right.Name = "_Karta_Sidlo_Toolbars_Dock_Area_Right"
    Me._Karta_Sidlo_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 615)
    Me._Karta_Sidlo_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_Karta_Sidlo_Toolbars_Dock_Area_Top
    '
    Me._Karta_Sidlo_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Karta_Sidlo_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
    Me._Karta_Sidlo_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
    Me._Karta_Sidlo_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Karta_Sidlo_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
    Me._Karta_Sidlo_Toolbars_Dock_Area_Top.Name = "_Karta_Sidlo_Toolbars_Dock_Area_Top"
    Me._Karta_Sidlo_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(970, 0)
    Me._Karta_Sidlo_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_Karta_Sidlo_Toolbars_Dock_Area_Bottom
    '
    Me._Karta_Sidlo_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._Karta_Sidlo_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
    Me._Karta_Sidlo_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
    Me._Karta_Sidlo_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
    Me._Karta_Sidlo_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 615)
    Me._Karta_Sidlo_Toolbars_Dock_Area_Bottom.Name = "_Karta_Sidlo_Toolbars_Dock_Area_Bottom"
    Me._Karta_Sidlo_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(970, 0)
    Me._Karta_Sidlo_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
    '
    'InboxControlStyler1
    '
    Me.InboxControlStyler1.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.[False]
    '
    'PictureBox1
    '
    Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Left
    Me.PictureBox1.Image = My.Resources.Resources.Business_Partners_Blue_Female_Blue_Male
    Me.PictureBox1.Location = New System.Drawing.Point(5, 5)
    Me.PictureBox1.Name = "PictureBox1"
    Me.PictureBox1.Size = New System.Drawing.Size(55, 39)
    Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
    Me.InboxControlStyler1.SetStyleSettings(Me.PictureBox1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
    Me.PictureBox1.TabIndex = 350
    Me.PictureBox1.TabStop = False
    '
    'Panel2
    '
    Me.Panel2.BackColor = System.Drawing.Color.LightSteelBlue
    Me.Panel2.Controls.Add(Me.txtNazev)
    Me.Panel2.Controls.Add(Me.PictureBox1)
    Me.Panel2.Controls.Add(Me.btnKarta)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel2.Location = New System.Drawing.Point(0, 30)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Padding = New System.Windows.Forms.Padding(5)
    Me.Panel2.Size = New System.Drawing.Size(970, 49)
    Me.InboxControlStyler1.SetStyleSettings(Me.Panel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
    Me.Panel2.TabIndex = 0
    '
    'Panel3
    '
    Me.Panel3.BackColor = System.Drawing.Color.White
    Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel3.Location = New System.Drawing.Point(0, 53)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(909, 1)
    Me.InboxControlStyler1.SetStyleSettings(Me.Panel3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
    Me.Panel3.TabIndex = 351
    '
    'Panel5
    '
    Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Panel5.Location = New System.Drawing.Point(0, 0)
    Me.Panel5.Name = "Panel5"
    Me.Panel5.Padding = New System.Windows.Forms.Padding(5)
    Me.Panel5.Size = New System.Drawing.Size(909, 52)
    Me.Panel5.TabIndex = 0
    '
    'Panel4
    '
    Me.Panel4.BackColor = System.Drawing.Color.Silver
    Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel4.Location = New System.Drawing.Point(0, 52)
    Me.Panel4.Name = "Panel4"
    Me.Panel4.Size = New System.Drawing.Size(909, 1)
    Me.Panel4.TabIndex = 352
    '
    'MenuSplitterH1
    '
    Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
    Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 79)
    Me.MenuSplitterH1.Name = "MenuSplitterH1"
    Me.MenuSplitterH1.PaddingLeft = 0
    Me.MenuSplitterH1.PaddingRight = 0
    Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
    Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
    Me.MenuSplitterH1.Size = New System.Drawing.Size(970, 2)
    Me.MenuSplitterH1.TabIndex = 10007
    '
    'IxlezaInfoPanel1
    '
    Me.IxlezaInfoPanel1.CloseButton = True
    Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
    Me.IxlezaInfoPanel1.Key = ""
    Me.IxlezaInfoPanel1.LinkButtonEnabled = False
    Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
    Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
    Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(970, 30)
    Me.IxlezaInfoPanel1.TabIndex = 2
    Me.IxlezaInfoPanel1.Visible = False
    '
    'TxtDIC_1
    '
    Appearance23.BorderColor = System.Drawing.Color.Silver
    Me.TxtDIC_1.Appearance = Appearance23
    Me.TxtDIC_1.AutoTranslate = True
    Me.TxtDIC_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
    Appearance61.Image = My.Resources.Resources.Go_16
    Appearance61.TextHAlignAsString = "Center"
    Appearance61.TextVAlignAsString = "Middle"
    EditorButton2.Appearance = Appearance61
    EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatAlternate
    EditorButton2.Key = "Get"
    EditorButton2.Text = "VIES"
    Me.TxtDIC_1.ButtonsRight.Add(EditorButton2)
    Me.TxtDIC_1.Location = New System.Drawing.Point(105, 188)
    Me.TxtDIC_1.MaxLength = 20
    Me.TxtDIC_1.Name = "TxtDIC_1"
    Me.TxtDIC_1.Size = New System.Drawing.Size(204, 19)
    Me.TxtDIC_1.TabIndex = 430
    Me.TxtDIC_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'Karta_Sidlo
    '
    Me.ApproveButtonVisible = True
    Me.ArchivButtonVisible = True
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoTranslate = False
    Me.BackColor = System.Drawing.Color.WhiteSmoke
    Me.CancelButtonText = "Storno"
    Me.ClientSize = New System.Drawing.Size(970, 659)
    Me.Controls.Add(Me.pnBack)
    Me.Controls.Add(Me.MenuSplitterH1)
    Me.Controls.Add(Me.Panel2)
    Me.Controls.Add(Me.IxlezaInfoPanel1)
    Me.Controls.Add(Me._Karta_Sidlo_Toolbars_Dock_Area_Left)
    Me.Controls.Add(Me._Karta_Sidlo_Toolbars_Dock_Area_Right)
    Me.Controls.Add(Me._Karta_Sidlo_Toolbars_Dock_Area_Bottom)
    Me.Controls.Add(Me._Karta_Sidlo_Toolbars_Dock_Area_Top)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.Name = "Karta_Sidlo"
    Me.PrintButtonVisible = True
    Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[True]))
    Me.Text = "Karta partnera"
    Me.Controls.SetChildIndex(Me._Karta_Sidlo_Toolbars_Dock_Area_Top, 0)
    Me.Controls.SetChildIndex(Me._Karta_Sidlo_Toolbars_Dock_Area_Bottom, 0)
    Me.Controls.SetChildIndex(Me._Karta_Sidlo_Toolbars_Dock_Area_Right, 0)
    Me.Controls.SetChildIndex(Me._Karta_Sidlo_Toolbars_Dock_Area_Left, 0)
    Me.Controls.SetChildIndex(Me.IxlezaInfoPanel1, 0)
    Me.Controls.SetChildIndex(Me.Panel2, 0)
    Me.Controls.SetChildIndex(Me.MenuSplitterH1, 0)
    Me.Controls.SetChildIndex(Me.pnBack, 0)
    Me.UltraTabPageControl6.ResumeLayout(False)
    Me.UltraTabPageControl6.PerformLayout()
    CType(Me.chkSaveBackORder, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkGlobalniCeny, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel9.ResumeLayout(False)
    Me.Panel9.PerformLayout()
    CType(Me.txtOkres, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtOsloveni, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtZaraditJako, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDic_2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cboMena, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtKraj, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtIco, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtStat, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtPsc, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtSpisovaZnacka, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtMesto, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtUlice, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChkJeOdberatel, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChkJeDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChkIndivOrders, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.TxtDodZkratka, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cboSkupinaObjednavek, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkJeKonkurence, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraTabPageControl8.ResumeLayout(False)
    Me.Panel6.ResumeLayout(False)
    Me.UltraTabPageControl5.ResumeLayout(False)
    Me.UltraTabPageControl10.ResumeLayout(False)
    Me.UltraTabPageControl4.ResumeLayout(False)
    Me.UltraTabPageControl14.ResumeLayout(False)
    Me.UltraTabPageControl11.ResumeLayout(False)
    Me.UltraTabPageControl24.ResumeLayout(False)
    Me.UltraTabPageControl13.ResumeLayout(False)
    Me.UltraTabPageControl7.ResumeLayout(False)
    Me.UltraTabPageControl7.PerformLayout()
    Me.UltraTabPageControl1.ResumeLayout(False)
    CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraGroupBox2.ResumeLayout(False)
    CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraGroupBox1.ResumeLayout(False)
    Me.UltraGroupBox1.PerformLayout()
    CType(Me.txtPredkontace, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkUsePredkontace, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtExtID, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkUseExtID, System.ComponentModel.ISupportInitialize).EndInit()
    Me.UltraTabPageControl2.ResumeLayout(False)
    Me.pnBack.ResumeLayout(False)
    CType(Me.tbMain, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tbMain.ResumeLayout(False)
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    CType(Me.TxtDIC_1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
