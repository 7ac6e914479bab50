<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_Hromadny_Vydejky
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Stav")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Datum")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Odberatel")
        Dim Appearance17 As Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance20 As Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_Hromadny_Vydejky))
        Appearance5 = New Infragistics.Win.Appearance
        Appearance6 = New Infragistics.Win.Appearance
        Appearance7 = New Infragistics.Win.Appearance
        Appearance8 = New Infragistics.Win.Appearance
        Appearance9 = New Infragistics.Win.Appearance
        Appearance11 = New Infragistics.Win.Appearance
        Appearance13 = New Infragistics.Win.Appearance
        Appearance15 = New Infragistics.Win.Appearance
        Appearance16 = New Infragistics.Win.Appearance
        Appearance17 = New Infragistics.Win.Appearance
        Appearance18 = New Infragistics.Win.Appearance
        Appearance19 = New Infragistics.Win.Appearance
        Appearance20 = New Infragistics.Win.Appearance
        Appearance21 = New Infragistics.Win.Appearance
        Appearance22 = New Infragistics.Win.Appearance
        Appearance23 = New Infragistics.Win.Appearance
        Me.BtnZrusitTisk = New Ixleza.Controls.IStandardButton
        Me.BtnTisk = New Ixleza.Controls.IStandardButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.BtnOdeslatEmail = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnNahled = New Ixleza.Controls.IStandardButton
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.chkPouzeEmaily = New Ixleza.Controls.IStandardCheckBox
        Me.PrintEmailAttachment1 = New Core.PrintEmailAttachment
        Me.txtEmailAdress = New Ixleza.Controls.ITextEditor
        Me.chkSendByEmail = New Ixleza.Controls.IStandardCheckBox
        Me.pbStavTisku = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lbStav = New Ixleza.Controls.ILabel
        Me.lstVydejky = New Ixleza.Controls.IListView
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH
        Me.Panel6.SuspendLayout()
        CType(Me.chkPouzeEmaily, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lstVydejky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnZrusitTisk
        '
        Me.BtnZrusitTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = My.Resources.Resources.Delete
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnZrusitTisk.Appearance = Appearance1
        Me.BtnZrusitTisk.AutoTranslate = True
        Me.BtnZrusitTisk.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnZrusitTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnZrusitTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnZrusitTisk.Location = New System.Drawing.Point(262, 10)
        Me.BtnZrusitTisk.Name = "BtnZrusitTisk"
        Me.BtnZrusitTisk.ShowOutline = False
        Me.BtnZrusitTisk.Size = New System.Drawing.Size(104, 25)
        Me.BtnZrusitTisk.TabIndex = 350
        Me.BtnZrusitTisk.Tag = "<LS:61#>"
        Me.BtnZrusitTisk.Text = "Zrušit tisk"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance2
        Me.BtnTisk.AutoTranslate = True
        Me.BtnTisk.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(184, 10)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(72, 25)
        Me.BtnTisk.TabIndex = 349
        Me.BtnTisk.Tag = "<LS:61#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.BtnOdeslatEmail)
        Me.Panel6.Controls.Add(Me.BtnZrusitTisk)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnTisk)
        Me.Panel6.Controls.Add(Me.BtnNahled)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 540)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(531, 44)
        Me.Panel6.TabIndex = 435
        '
        'BtnOdeslatEmail
        '
        Me.BtnOdeslatEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = My.Resources.Resources.Email
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOdeslatEmail.Appearance = Appearance5
        Me.BtnOdeslatEmail.AutoTranslate = True
        Me.BtnOdeslatEmail.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOdeslatEmail.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOdeslatEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnOdeslatEmail.Location = New System.Drawing.Point(65, 10)
        Me.BtnOdeslatEmail.Name = "BtnOdeslatEmail"
        Me.BtnOdeslatEmail.ShowOutline = False
        Me.BtnOdeslatEmail.Size = New System.Drawing.Size(113, 25)
        Me.BtnOdeslatEmail.TabIndex = 351
        Me.BtnOdeslatEmail.Tag = "<LS:61#>"
        Me.BtnOdeslatEmail.Text = "Odeslat email"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(450, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 348
        Me.BtnStorno.Tag = "<LS:63#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnNahled
        '
        Me.BtnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance7
        Me.BtnNahled.AutoTranslate = True
        Me.BtnNahled.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnNahled.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNahled.Location = New System.Drawing.Point(372, 10)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(72, 25)
        Me.BtnNahled.TabIndex = 347
        Me.BtnNahled.Tag = "<LS:62#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'UltraLabel7
        '
        Appearance9.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance9.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance9.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance9
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(531, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPouzeEmaily
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.chkPouzeEmaily.Appearance = Appearance11
        Me.chkPouzeEmaily.AutoTranslate = True
        Me.chkPouzeEmaily.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkPouzeEmaily.Location = New System.Drawing.Point(5, 0)
        Me.chkPouzeEmaily.Name = "chkPouzeEmaily"
        Me.chkPouzeEmaily.Size = New System.Drawing.Size(521, 27)
        Me.chkPouzeEmaily.TabIndex = 464
        Me.chkPouzeEmaily.Tag = ""
        Me.chkPouzeEmaily.Text = "Neprovádět tisk dokumentů, pouze odeslat emailem"
        '
        'PrintEmailAttachment1
        '
        Me.PrintEmailAttachment1.Location = New System.Drawing.Point(24, 408)
        Me.PrintEmailAttachment1.Name = "PrintEmailAttachment1"
        Me.PrintEmailAttachment1.SendApsi = False
        Me.PrintEmailAttachment1.SendEDI = False
        Me.PrintEmailAttachment1.SendItems = False
        Me.PrintEmailAttachment1.SendItemsFormat = Core.NETCore.Exporting.DataExporter.ExportType.Xls
        Me.PrintEmailAttachment1.SendPDF = False
        Me.PrintEmailAttachment1.Size = New System.Drawing.Size(483, 122)
        Me.PrintEmailAttachment1.TabIndex = 463
        '
        'txtEmailAdress
        '
        Me.txtEmailAdress.AutoTranslate = True
        Me.txtEmailAdress.Location = New System.Drawing.Point(24, 381)
        Me.txtEmailAdress.Name = "txtEmailAdress"
        Me.txtEmailAdress.NullText = "Emailová adresa"
        Appearance15.FontData.ItalicAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Me.txtEmailAdress.NullTextAppearance = Appearance15
        Me.txtEmailAdress.Size = New System.Drawing.Size(483, 21)
        Me.txtEmailAdress.TabIndex = 460
        '
        'chkSendByEmail
        '
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.chkSendByEmail.Appearance = Appearance16
        Me.chkSendByEmail.AutoTranslate = True
        Me.chkSendByEmail.Location = New System.Drawing.Point(24, 354)
        Me.chkSendByEmail.Name = "chkSendByEmail"
        Me.chkSendByEmail.Size = New System.Drawing.Size(225, 21)
        Me.chkSendByEmail.TabIndex = 461
        Me.chkSendByEmail.Tag = ""
        Me.chkSendByEmail.Text = "Odeslat tento dokument emailem "
        '
        'pbStavTisku
        '
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.BorderColor2 = System.Drawing.Color.Silver
        Me.pbStavTisku.Appearance = Appearance21
        Me.pbStavTisku.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance20.BackColor = System.Drawing.Color.Green
        Appearance20.BackColor2 = System.Drawing.Color.Lime
        Appearance20.BackGradientStyle = CType(16, Infragistics.Win.GradientStyle)
        Me.pbStavTisku.FillAppearance = Appearance20
        Me.pbStavTisku.Location = New System.Drawing.Point(94, 61)
        Me.pbStavTisku.Name = "pbStavTisku"
        Me.pbStavTisku.Size = New System.Drawing.Size(371, 23)
        Me.pbStavTisku.Style = CType(3, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.pbStavTisku.TabIndex = 459
        Me.pbStavTisku.Text = "[Formatted]"
        Me.pbStavTisku.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pbStavTisku.Visible = False
        '
        'lbStav
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.lbStav.Appearance = Appearance22
        Me.lbStav.AutoTranslate = True
        Me.lbStav.Location = New System.Drawing.Point(9, 66)
        Me.lbStav.Name = "lbStav"
        Me.lbStav.Size = New System.Drawing.Size(78, 18)
        Me.lbStav.TabIndex = 458
        Me.lbStav.Tag = "<LS:58#>"
        Me.lbStav.Text = "Stav :"
        Me.lbStav.Visible = False
        '
        'lstVydejky
        '
        Me.lstVydejky.AutoTranslate = True
        Me.lstVydejky.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstVydejky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstVydejky.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstVydejky.ItemSettings.SelectionType = CType(2, Infragistics.Win.UltraWinListView.SelectionType)
        Me.lstVydejky.Location = New System.Drawing.Point(0, 27)
        Me.lstVydejky.MainColumn.Text = "Číslo dokladu"
        Me.lstVydejky.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstVydejky.MainColumn.Width = 130
        Me.lstVydejky.Name = "lstVydejky"
        Me.lstVydejky.Size = New System.Drawing.Size(531, 161)
        UltraListViewSubItemColumn2.Key = "Stav"
        UltraListViewSubItemColumn2.Text = "Stav"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn3.Key = "Datum"
        UltraListViewSubItemColumn3.Text = "Dat. vystavení"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn3.Width = 128
        UltraListViewSubItemColumn4.Key = "Odberatel"
        UltraListViewSubItemColumn4.Text = "Odběratel"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn4.Width = 115
        Me.lstVydejky.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn2, UltraListViewSubItemColumn3, UltraListViewSubItemColumn4})
        Me.lstVydejky.TabIndex = 457
        Me.lstVydejky.Text = "UltraListView1"
        Me.lstVydejky.View = CType(0, Infragistics.Win.UltraWinListView.UltraListViewStyle)
        Me.lstVydejky.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstVydejky.ViewSettingsDetails.ImageSize = New System.Drawing.Size(0, 0)
        '
        'Label1
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance17
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(9, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 451
        Me.Label1.Tag = "<LS:58#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance18
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(351, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 453
        Me.Label3.Tag = "<LS:60#>"
        Me.Label3.Text = "Kopie :"
        '
        'CboDokument
        '
        Appearance19.BorderColor = System.Drawing.Color.Silver
        Me.CboDokument.Appearance = Appearance19
        Me.CboDokument.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Appearance6.Image = My.Resources.Resources.Options_16
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance6
        Me.CboDokument.ButtonsRight.Add(EditorButton1)
        Me.CboDokument.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboDokument.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDokument.Location = New System.Drawing.Point(93, 9)
        Me.CboDokument.MaxDropDownItems = 16
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(372, 19)
        Me.CboDokument.TabIndex = 455
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance23
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(9, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 452
        Me.Label2.Tag = "<LS:57#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'nm_Kopie
        '
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kopie.Appearance = Appearance8
        Me.nm_Kopie.AutoSize = False
        Me.nm_Kopie.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Kopie.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(401, 34)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Kopie.TabIndex = 456
        Me.nm_Kopie.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'CboTiskarna
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.CboTiskarna.Appearance = Appearance13
        Me.CboTiskarna.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboTiskarna.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboTiskarna.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboTiskarna.Location = New System.Drawing.Point(93, 31)
        Me.CboTiskarna.MaxDropDownItems = 16
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(252, 19)
        Me.CboTiskarna.TabIndex = 454
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.Text = "Hromadný tisk výdejek"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.printer_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(531, 42)
        Me.ICaptionEditForm1.TabIndex = 465
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lstVydejky)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(531, 283)
        Me.Panel1.TabIndex = 466
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pbStavTisku)
        Me.Panel3.Controls.Add(Me.lbStav)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.CboDokument)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.nm_Kopie)
        Me.Panel3.Controls.Add(Me.CboTiskarna)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 188)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(531, 95)
        Me.Panel3.TabIndex = 466
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkPouzeEmaily)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.Panel2.Size = New System.Drawing.Size(531, 27)
        Me.Panel2.TabIndex = 465
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 325)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(531, 2)
        Me.MenuSplitterH1.TabIndex = 467
        '
        'Tisk_Hromadny_Vydejky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(531, 584)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PrintEmailAttachment1)
        Me.Controls.Add(Me.txtEmailAdress)
        Me.Controls.Add(Me.chkSendByEmail)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MaximizeBox = False
        Me.Name = "Tisk_Hromadny_Vydejky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tisk_Hromadny_Vydejky"
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkPouzeEmaily, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lstVydejky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BtnZrusitTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents BtnOdeslatEmail As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents chkPouzeEmaily As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents PrintEmailAttachment1 As Core.PrintEmailAttachment
    Friend WithEvents txtEmailAdress As Ixleza.Controls.ITextEditor
    Friend WithEvents chkSendByEmail As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents pbStavTisku As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lbStav As Ixleza.Controls.ILabel
    Friend WithEvents lstVydejky As Ixleza.Controls.IListView
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

End Class
