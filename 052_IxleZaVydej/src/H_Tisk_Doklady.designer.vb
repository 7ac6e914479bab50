<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class H_Tisk_Doklady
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(H_Tisk_Doklady))
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Stav")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Datum")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Odberatel")
        Me.pbStavTisku = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lstVydejky = New Ixleza.Controls.IListView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lbStav = New Ixleza.Controls.ILabel()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkPouzeEmaily = New Ixleza.Controls.IStandardCheckBox()
        Me.BtnZrusitTisk = New Ixleza.Controls.IStandardButton()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.chkSendByEmail = New Ixleza.Controls.IStandardCheckBox()
        Me.txtEmailAdress = New Ixleza.Controls.ITextEditor()
        Me.BtnOdeslatEmail = New Ixleza.Controls.IStandardButton()
        Me.PrintEmailAttachment1 = New Core.PrintEmailAttachment()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.BtnTisk = New Ixleza.Controls.IStandardButton()
        Me.BtnNahled = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1.SuspendLayout()
        CType(Me.lstVydejky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.chkPouzeEmaily, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbStavTisku
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Appearance8.BorderColor2 = System.Drawing.Color.Silver
        Me.pbStavTisku.Appearance = Appearance8
        Me.pbStavTisku.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance7.BackColor = System.Drawing.Color.Green
        Appearance7.BackColor2 = System.Drawing.Color.Lime
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.GlassLeft20
        Me.pbStavTisku.FillAppearance = Appearance7
        Me.pbStavTisku.Location = New System.Drawing.Point(94, 61)
        Me.pbStavTisku.Name = "pbStavTisku"
        Me.pbStavTisku.Size = New System.Drawing.Size(371, 23)
        Me.pbStavTisku.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.pbStavTisku.TabIndex = 459
        Me.pbStavTisku.Text = "[Formatted]"
        Me.pbStavTisku.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pbStavTisku.Visible = False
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
        Me.Panel1.TabIndex = 473
        '
        'lstVydejky
        '
        Me.lstVydejky.AutoTranslate = True
        Me.lstVydejky.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstVydejky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstVydejky.ItemSettings.AllowEdit = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstVydejky.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.[Single]
        Me.lstVydejky.Location = New System.Drawing.Point(0, 27)
        Me.lstVydejky.MainColumn.Text = "Číslo dokladu"
        Me.lstVydejky.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstVydejky.MainColumn.Width = 130
        Me.lstVydejky.Name = "lstVydejky"
        Me.lstVydejky.Size = New System.Drawing.Size(531, 161)
        UltraListViewSubItemColumn1.Key = "Stav"
        UltraListViewSubItemColumn1.Text = "Stav"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn2.Key = "Datum"
        UltraListViewSubItemColumn2.Text = "Dat. vystavení"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn2.Width = 128
        UltraListViewSubItemColumn3.Key = "Odberatel"
        UltraListViewSubItemColumn3.Text = "Odběratel"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn3.Width = 115
        Me.lstVydejky.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3})
        Me.lstVydejky.TabIndex = 457
        Me.lstVydejky.Text = "UltraListView1"
        Me.lstVydejky.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstVydejky.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstVydejky.ViewSettingsDetails.ImageSize = New System.Drawing.Size(0, 0)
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
        'lbStav
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.lbStav.Appearance = Appearance1
        Me.lbStav.AutoTranslate = True
        Me.lbStav.Location = New System.Drawing.Point(9, 66)
        Me.lbStav.Name = "lbStav"
        Me.lbStav.Size = New System.Drawing.Size(78, 18)
        Me.lbStav.TabIndex = 458
        Me.lbStav.Tag = "<LS:58#>"
        Me.lbStav.Text = "Stav :"
        Me.lbStav.Visible = False
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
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
        Appearance17.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance17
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
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.CboDokument.Appearance = Appearance18
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.Image = My.Resources.Resources.Options_16
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance12.TextHAlignAsString = "Center"
        Appearance12.TextVAlignAsString = "Middle"
        EditorButton1.Appearance = Appearance12
        Me.CboDokument.ButtonsRight.Add(EditorButton1)
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDokument.Location = New System.Drawing.Point(93, 9)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(372, 19)
        Me.CboDokument.TabIndex = 455
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance4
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
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kopie.Appearance = Appearance11
        Me.nm_Kopie.AutoSize = False
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kopie.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.Location = New System.Drawing.Point(401, 34)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = CType(10000, Decimal)
        Me.nm_Kopie.MinValue = CType(1, Decimal)
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nm_Kopie.TabIndex = 456
        Me.nm_Kopie.Value = CType(1, Decimal)
        '
        'CboTiskarna
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.CboTiskarna.Appearance = Appearance15
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboTiskarna.Location = New System.Drawing.Point(93, 31)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(252, 19)
        Me.CboTiskarna.TabIndex = 454
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        'chkPouzeEmaily
        '
        Appearance16.TextHAlignAsString = "Left"
        Appearance16.TextVAlignAsString = "Middle"
        Me.chkPouzeEmaily.Appearance = Appearance16
        Me.chkPouzeEmaily.AutoTranslate = True
        Me.chkPouzeEmaily.Dock = System.Windows.Forms.DockStyle.Fill
        Me.chkPouzeEmaily.Location = New System.Drawing.Point(5, 0)
        Me.chkPouzeEmaily.Name = "chkPouzeEmaily"
        Me.chkPouzeEmaily.Size = New System.Drawing.Size(521, 27)
        Me.chkPouzeEmaily.TabIndex = 464
        Me.chkPouzeEmaily.Tag = ""
        Me.chkPouzeEmaily.Text = "Neprovádět tisk dokumentů, pouze odeslat emailem"
        '
        'BtnZrusitTisk
        '
        Me.BtnZrusitTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.Image = My.Resources.Resources.Delete
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnZrusitTisk.Appearance = Appearance13
        Me.BtnZrusitTisk.AutoTranslate = True
        Me.BtnZrusitTisk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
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
        Me.MenuSplitterH1.TabIndex = 474
        '
        'chkSendByEmail
        '
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.chkSendByEmail.Appearance = Appearance14
        Me.chkSendByEmail.AutoTranslate = True
        Me.chkSendByEmail.Location = New System.Drawing.Point(24, 354)
        Me.chkSendByEmail.Name = "chkSendByEmail"
        Me.chkSendByEmail.Size = New System.Drawing.Size(225, 21)
        Me.chkSendByEmail.TabIndex = 470
        Me.chkSendByEmail.Tag = ""
        Me.chkSendByEmail.Text = "Odeslat tento dokument emailem "
        '
        'txtEmailAdress
        '
        Me.txtEmailAdress.AutoTranslate = True
        Me.txtEmailAdress.Location = New System.Drawing.Point(24, 381)
        Me.txtEmailAdress.Name = "txtEmailAdress"
        Me.txtEmailAdress.NullText = "Emailová adresa"
        Appearance9.FontData.ItalicAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Me.txtEmailAdress.NullTextAppearance = Appearance9
        Me.txtEmailAdress.Size = New System.Drawing.Size(483, 21)
        Me.txtEmailAdress.TabIndex = 469
        '
        'BtnOdeslatEmail
        '
        Me.BtnOdeslatEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.Image = My.Resources.Resources.Email
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOdeslatEmail.Appearance = Appearance10
        Me.BtnOdeslatEmail.AutoTranslate = True
        Me.BtnOdeslatEmail.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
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
        'PrintEmailAttachment1
        '
        Me.PrintEmailAttachment1.Location = New System.Drawing.Point(24, 408)
        Me.PrintEmailAttachment1.Name = "PrintEmailAttachment1"
        Me.PrintEmailAttachment1.SendEDI = False
        Me.PrintEmailAttachment1.SendItems = False
        Me.PrintEmailAttachment1.SendItemsFormat = Core.NETCore.Exporting.DataExporter.ExportType.XML
        Me.PrintEmailAttachment1.SendPDF = False
        Me.PrintEmailAttachment1.Size = New System.Drawing.Size(483, 122)
        Me.PrintEmailAttachment1.TabIndex = 471
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(450, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 348
        Me.BtnStorno.Tag = "<LS:63#>"
        Me.BtnStorno.Text = "Zavřít"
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
        Me.Panel6.TabIndex = 468
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = resources.GetObject("Appearance44.Image")
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance6
        Me.BtnTisk.AutoTranslate = True
        Me.BtnTisk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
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
        'BtnNahled
        '
        Me.BtnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = resources.GetObject("Appearance45.Image")
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance5
        Me.BtnNahled.AutoTranslate = True
        Me.BtnNahled.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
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
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance3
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
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.Text = "Hromadný tisk dokladů"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.printer_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(531, 42)
        Me.ICaptionEditForm1.TabIndex = 472
        '
        'H_Tisk_Doklady
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(531, 584)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkSendByEmail)
        Me.Controls.Add(Me.txtEmailAdress)
        Me.Controls.Add(Me.PrintEmailAttachment1)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "H_Tisk_Doklady"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Hromadný tisk dokladů"
        Me.Panel1.ResumeLayout(False)
        CType(Me.lstVydejky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.chkPouzeEmaily, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSendByEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmailAdress, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pbStavTisku As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstVydejky As Ixleza.Controls.IListView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lbStav As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkPouzeEmaily As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents BtnZrusitTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents chkSendByEmail As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtEmailAdress As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnOdeslatEmail As Ixleza.Controls.IStandardButton
    Friend WithEvents PrintEmailAttachment1 As Core.PrintEmailAttachment
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar

End Class
