<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_Hromadny_Prijemka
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_Hromadny_Prijemka))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Stav")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 1")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 2")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Tisk_PrejimProtokol_Fill_Panel = New System.Windows.Forms.Panel
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.BtnZrusitTisk = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnTisk = New Ixleza.Controls.IStandardButton
        Me.BtnNahled = New Ixleza.Controls.IStandardButton
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.pbStavTisku = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lbStav = New Ixleza.Controls.ILabel
        Me.lvFaktury = New Ixleza.Controls.IListView
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Tisk_PrejimProtokol_Fill_Panel.SuspendLayout()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.lvFaktury, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance1
        Me.Label1.Location = New System.Drawing.Point(3, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:58#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Tisk_PrejimProtokol_Fill_Panel
        '
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.lvFaktury)
        Me.Tisk_PrejimProtokol_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Tisk_PrejimProtokol_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_PrejimProtokol_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_PrejimProtokol_Fill_Panel.Location = New System.Drawing.Point(0, 48)
        Me.Tisk_PrejimProtokol_Fill_Panel.Name = "Tisk_PrejimProtokol_Fill_Panel"
        Me.Tisk_PrejimProtokol_Fill_Panel.Size = New System.Drawing.Size(533, 350)
        Me.Tisk_PrejimProtokol_Fill_Panel.TabIndex = 1
        '
        'nm_Kopie
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kopie.Appearance = Appearance15
        Me.nm_Kopie.AutoSize = False
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kopie.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(457, 33)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = CType(10000, Decimal)
        Me.nm_Kopie.MinValue = CType(1, Decimal)
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kopie.TabIndex = 442
        Me.nm_Kopie.Value = CType(1, Decimal)
        '
        'CboTiskarna
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.CboTiskarna.Appearance = Appearance3
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboTiskarna.Location = New System.Drawing.Point(87, 34)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(314, 19)
        Me.CboTiskarna.TabIndex = 441
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboDokument
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.CboDokument.Appearance = Appearance10
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.Image = My.Resources.Resources.Options_161
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance4
        Me.CboDokument.ButtonsRight.Add(EditorButton1)
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDokument.Location = New System.Drawing.Point(87, 12)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(434, 19)
        Me.CboDokument.TabIndex = 440
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.BtnZrusitTisk)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnTisk)
        Me.Panel6.Controls.Add(Me.BtnNahled)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 398)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(533, 44)
        Me.Panel6.TabIndex = 430
        '
        'BtnZrusitTisk
        '
        Me.BtnZrusitTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = My.Resources.Resources.close_16_a
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnZrusitTisk.Appearance = Appearance2
        Me.BtnZrusitTisk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.BtnZrusitTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnZrusitTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnZrusitTisk.Location = New System.Drawing.Point(262, 10)
        Me.BtnZrusitTisk.Name = "BtnZrusitTisk"
        Me.BtnZrusitTisk.ShowOutline = False
        Me.BtnZrusitTisk.Size = New System.Drawing.Size(104, 25)
        Me.BtnZrusitTisk.TabIndex = 346
        Me.BtnZrusitTisk.Tag = "<LS:61#>"
        Me.BtnZrusitTisk.Text = "Zrušit tisk"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(450, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 344
        Me.BtnStorno.Tag = "<LS:63#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance13
        Me.BtnTisk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(184, 10)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(72, 25)
        Me.BtnTisk.TabIndex = 345
        Me.BtnTisk.Tag = "<LS:61#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'BtnNahled
        '
        Me.BtnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance14
        Me.BtnNahled.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.BtnNahled.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNahled.Location = New System.Drawing.Point(372, 10)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(72, 25)
        Me.BtnNahled.TabIndex = 343
        Me.BtnNahled.Tag = "<LS:62#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'UltraLabel7
        '
        Appearance9.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance9.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance9
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(533, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pbStavTisku
        '
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Appearance16.BorderColor2 = System.Drawing.Color.Silver
        Me.pbStavTisku.Appearance = Appearance16
        Me.pbStavTisku.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BackColor = System.Drawing.Color.Green
        Appearance11.BackColor2 = System.Drawing.Color.Lime
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal3D
        Me.pbStavTisku.FillAppearance = Appearance11
        Me.pbStavTisku.Location = New System.Drawing.Point(87, 66)
        Me.pbStavTisku.Name = "pbStavTisku"
        Me.pbStavTisku.Size = New System.Drawing.Size(434, 23)
        Me.pbStavTisku.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.pbStavTisku.TabIndex = 341
        Me.pbStavTisku.Text = "[Formatted]"
        Me.pbStavTisku.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pbStavTisku.Visible = False
        '
        'lbStav
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.lbStav.Appearance = Appearance12
        Me.lbStav.Location = New System.Drawing.Point(12, 66)
        Me.lbStav.Name = "lbStav"
        Me.lbStav.Size = New System.Drawing.Size(69, 23)
        Me.lbStav.TabIndex = 340
        Me.lbStav.Tag = "<LS:58#>"
        Me.lbStav.Text = "Stav :"
        Me.lbStav.Visible = False
        '
        'lvFaktury
        '
        Me.lvFaktury.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lvFaktury.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvFaktury.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lvFaktury.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.[Single]
        Me.lvFaktury.Location = New System.Drawing.Point(0, 0)
        Me.lvFaktury.MainColumn.Text = "Doklad dodavatele"
        Me.lvFaktury.MainColumn.VisiblePositionInDetailsView = 0
        Me.lvFaktury.MainColumn.Width = 130
        Me.lvFaktury.Name = "lvFaktury"
        Me.lvFaktury.Size = New System.Drawing.Size(533, 250)
        UltraListViewSubItemColumn1.Key = "Stav"
        UltraListViewSubItemColumn1.Text = "Stav"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn2.Key = "SubItemColumn 1"
        UltraListViewSubItemColumn2.Text = "Interni cislo"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn2.Width = 128
        UltraListViewSubItemColumn3.Key = "SubItemColumn 2"
        UltraListViewSubItemColumn3.Text = "Dodavatel"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn3.Width = 115
        Me.lvFaktury.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3})
        Me.lvFaktury.TabIndex = 337
        Me.lvFaktury.Text = "UltraListView1"
        Me.lvFaktury.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lvFaktury.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lvFaktury.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.Standard
        Me.lvFaktury.ViewSettingsDetails.ImageSize = New System.Drawing.Size(0, 0)
        '
        'Label3
        '
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance17
        Me.Label3.Location = New System.Drawing.Point(407, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:60#>"
        Me.Label3.Text = "Kopie :"
        '
        'Label2
        '
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance18
        Me.Label2.Location = New System.Drawing.Point(3, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:57#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.Caption = "Hromadný tisk"
        Me.IxlezaCaption1.DateFrom = New Date(2012, 10, 12, 17, 23, 16, 446)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2012, 10, 12, 17, 23, 16, 446)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.[Do]
        Me.IxlezaCaption1.Description = "Tisk více dokumentů na tiskárnu"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.printer_32
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(533, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Dnes
        Me.IxlezaCaption1.TabIndex = 433
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Max5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.nm_Kopie)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.CboTiskarna)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.CboDokument)
        Me.Panel1.Controls.Add(Me.lbStav)
        Me.Panel1.Controls.Add(Me.pbStavTisku)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 250)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(533, 100)
        Me.Panel1.TabIndex = 443
        '
        'UltraLabel1
        '
        Appearance8.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance8.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel1.Appearance = Appearance8
        Me.UltraLabel1.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(533, 1)
        Me.UltraLabel1.TabIndex = 443
        Me.UltraLabel1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Tisk_Hromadny_Prijemka
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(533, 442)
        Me.Controls.Add(Me.Tisk_PrejimProtokol_Fill_Panel)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "Tisk_Hromadny_Prijemka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hromadný tisk"
        Me.Tisk_PrejimProtokol_Fill_Panel.ResumeLayout(False)
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.lvFaktury, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Tisk_PrejimProtokol_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents lvFaktury As Ixleza.Controls.IListView
    Friend WithEvents lbStav As Ixleza.Controls.ILabel
    Friend WithEvents pbStavTisku As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents BtnZrusitTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel

End Class
