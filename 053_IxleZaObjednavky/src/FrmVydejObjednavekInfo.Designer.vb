Partial Public Class FrmVydejObjednavekInfo
    Inherits Ixleza.Controls.IForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Nazev")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Marze")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Znacka")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.ChkZrusitCoChybi = New Ixleza.Controls.IStandardCheckBox()
        Me.FrmVydejObjednavekInfo_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lstOvereni = New Ixleza.Controls.IListView()
        Me.MenuSplitterV1 = New Ixleza.Controls.MenuSplitterV()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboZasilkovnaBranch = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnPridatDoDokladu = New Ixleza.Controls.IStandardButton()
        Me.lblZakaznikPreferuje = New Ixleza.Controls.ILabel()
        Me.chkNezbozoveKarty = New Ixleza.Controls.IStandardCheckBox()
        Me.lblProgressInfo = New Ixleza.Controls.ILabel()
        Me.pgProgress = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.CboPrijemce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboDoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.btnExpedice = New Ixleza.Controls.IStandardButton()
        Me.chkOpen = New Ixleza.Controls.IStandardCheckBox()
        Me.chkUpdatePrice = New Ixleza.Controls.IStandardCheckBox()
        Me.btnVydejka = New Ixleza.Controls.IStandardButton()
        Me.btnFaktura = New Ixleza.Controls.IStandardButton()
        Me.chkPrint = New Ixleza.Controls.IStandardCheckBox()
        Me.btnParagon = New Ixleza.Controls.IStandardButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.ChkZrusitCoChybi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmVydejObjednavekInfo_Fill_Panel.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.lstOvereni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.cboZasilkovnaBranch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNezbozoveKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPrijemce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUpdatePrice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(940, 9)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 5
        Me.BtnCancel.Tag = ""
        Me.BtnCancel.Text = "Zavřít"
        '
        'ChkZrusitCoChybi
        '
        Me.ChkZrusitCoChybi.AutoTranslate = True
        Me.ChkZrusitCoChybi.ForeColor = System.Drawing.Color.Red
        Me.ChkZrusitCoChybi.Location = New System.Drawing.Point(128, 470)
        Me.ChkZrusitCoChybi.Name = "ChkZrusitCoChybi"
        Me.ChkZrusitCoChybi.Size = New System.Drawing.Size(262, 22)
        Me.ChkZrusitCoChybi.TabIndex = 33
        Me.ChkZrusitCoChybi.Text = "Chybějící množství neobjednávat"
        '
        'FrmVydejObjednavekInfo_Fill_Panel
        '
        Me.FrmVydejObjednavekInfo_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.FrmVydejObjednavekInfo_Fill_Panel.Controls.Add(Me.ChkZrusitCoChybi)
        Me.FrmVydejObjednavekInfo_Fill_Panel.Controls.Add(Me.Panel1)
        Me.FrmVydejObjednavekInfo_Fill_Panel.Controls.Add(Me.MenuSplitterV1)
        Me.FrmVydejObjednavekInfo_Fill_Panel.Controls.Add(Me.Panel2)
        Me.FrmVydejObjednavekInfo_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmVydejObjednavekInfo_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmVydejObjednavekInfo_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.FrmVydejObjednavekInfo_Fill_Panel.Name = "FrmVydejObjednavekInfo_Fill_Panel"
        Me.FrmVydejObjednavekInfo_Fill_Panel.Size = New System.Drawing.Size(1022, 561)
        Me.FrmVydejObjednavekInfo_Fill_Panel.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lstOvereni)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(617, 561)
        Me.Panel1.TabIndex = 434
        '
        'lstOvereni
        '
        Me.lstOvereni.AutoTranslate = True
        Me.lstOvereni.BorderStyle = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.lstOvereni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstOvereni.Location = New System.Drawing.Point(0, 0)
        Me.lstOvereni.MainColumn.Text = "Položka"
        Me.lstOvereni.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstOvereni.MainColumn.Width = 100
        Me.lstOvereni.Name = "lstOvereni"
        Me.lstOvereni.Size = New System.Drawing.Size(617, 561)
        UltraListViewSubItemColumn1.Key = "Nazev"
        Appearance3.ForeColor = System.Drawing.Color.Gray
        UltraListViewSubItemColumn1.SubItemAppearance = Appearance3
        UltraListViewSubItemColumn1.Text = "Stav"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn1.Width = 130
        UltraListViewSubItemColumn2.Key = "Marze"
        Appearance9.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn2.SubItemAppearance = Appearance9
        UltraListViewSubItemColumn2.Text = "Marže (%)"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn2.Width = 60
        UltraListViewSubItemColumn3.Key = "Znacka"
        UltraListViewSubItemColumn3.Text = "Značka"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 1
        Me.lstOvereni.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3})
        Me.lstOvereni.TabIndex = 0
        Me.lstOvereni.Text = "UltraListView1"
        Me.lstOvereni.View = CType(0, Infragistics.Win.UltraWinListView.UltraListViewStyle)
        Me.lstOvereni.ViewSettingsDetails.AutoFitColumns = CType(2, Infragistics.Win.UltraWinListView.AutoFitColumns)
        Me.lstOvereni.ViewSettingsDetails.ColumnHeaderStyle = CType(3, Infragistics.Win.HeaderStyle)
        '
        'MenuSplitterV1
        '
        Me.MenuSplitterV1.BackColor = System.Drawing.Color.Transparent
        Me.MenuSplitterV1.Dock = System.Windows.Forms.DockStyle.Right
        Me.MenuSplitterV1.Location = New System.Drawing.Point(617, 0)
        Me.MenuSplitterV1.Name = "MenuSplitterV1"
        Me.MenuSplitterV1.PaddingBottom = 0
        Me.MenuSplitterV1.PaddingTop = 0
        Me.MenuSplitterV1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterV1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterV1.Size = New System.Drawing.Size(2, 561)
        Me.MenuSplitterV1.TabIndex = 435
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cboZasilkovnaBranch)
        Me.Panel2.Controls.Add(Me.btnPridatDoDokladu)
        Me.Panel2.Controls.Add(Me.lblZakaznikPreferuje)
        Me.Panel2.Controls.Add(Me.chkNezbozoveKarty)
        Me.Panel2.Controls.Add(Me.lblProgressInfo)
        Me.Panel2.Controls.Add(Me.pgProgress)
        Me.Panel2.Controls.Add(Me.CboPrijemce)
        Me.Panel2.Controls.Add(Me.CboDoprava)
        Me.Panel2.Controls.Add(Me.UltraLabel3)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.btnExpedice)
        Me.Panel2.Controls.Add(Me.chkOpen)
        Me.Panel2.Controls.Add(Me.chkUpdatePrice)
        Me.Panel2.Controls.Add(Me.btnVydejka)
        Me.Panel2.Controls.Add(Me.btnFaktura)
        Me.Panel2.Controls.Add(Me.chkPrint)
        Me.Panel2.Controls.Add(Me.btnParagon)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(619, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(403, 561)
        Me.Panel2.TabIndex = 431
        '
        'cboZasilkovnaBranch
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance1.BackColorDisabled2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.cboZasilkovnaBranch.Appearance = Appearance1
        Me.cboZasilkovnaBranch.BackColor = System.Drawing.Color.White
        Me.cboZasilkovnaBranch.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.cboZasilkovnaBranch.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboZasilkovnaBranch.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboZasilkovnaBranch.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboZasilkovnaBranch.Location = New System.Drawing.Point(102, 70)
        Me.cboZasilkovnaBranch.Name = "cboZasilkovnaBranch"
        Me.cboZasilkovnaBranch.Size = New System.Drawing.Size(281, 19)
        Me.cboZasilkovnaBranch.TabIndex = 350
        Me.cboZasilkovnaBranch.TabStop = False
        Me.cboZasilkovnaBranch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnPridatDoDokladu
        '
        Appearance2.Image = My.Resources.Resources.expand_16
        Appearance2.ImageHAlign = CType(1, Infragistics.Win.HAlign)
        Me.btnPridatDoDokladu.Appearance = Appearance2
        Me.btnPridatDoDokladu.AutoTranslate = True
        Me.btnPridatDoDokladu.Location = New System.Drawing.Point(23, 296)
        Me.btnPridatDoDokladu.Name = "btnPridatDoDokladu"
        Me.btnPridatDoDokladu.Size = New System.Drawing.Size(360, 35)
        Me.btnPridatDoDokladu.TabIndex = 349
        Me.btnPridatDoDokladu.Text = "Přidat do dokladu (objednávka,výdejka,doklad)"
        '
        'lblZakaznikPreferuje
        '
        Appearance4.BackColor = System.Drawing.Color.LemonChiffon
        Appearance4.BorderColor = System.Drawing.Color.Gold
        Appearance4.Image = My.Resources.Resources.Info_16
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblZakaznikPreferuje.Appearance = Appearance4
        Me.lblZakaznikPreferuje.AutoTranslate = True
        Me.lblZakaznikPreferuje.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.lblZakaznikPreferuje.Location = New System.Drawing.Point(23, 138)
        Me.lblZakaznikPreferuje.Name = "lblZakaznikPreferuje"
        Me.lblZakaznikPreferuje.Padding = New System.Drawing.Size(5, 0)
        Me.lblZakaznikPreferuje.Size = New System.Drawing.Size(360, 26)
        Me.lblZakaznikPreferuje.TabIndex = 348
        Me.lblZakaznikPreferuje.Text = "Zákazník prefereuje DOKLAD"
        '
        'chkNezbozoveKarty
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.chkNezbozoveKarty.Appearance = Appearance10
        Me.chkNezbozoveKarty.AutoTranslate = True
        Me.chkNezbozoveKarty.BackColor = System.Drawing.Color.Transparent
        Me.chkNezbozoveKarty.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkNezbozoveKarty.Location = New System.Drawing.Point(23, 399)
        Me.chkNezbozoveKarty.Name = "chkNezbozoveKarty"
        Me.chkNezbozoveKarty.Size = New System.Drawing.Size(299, 20)
        Me.chkNezbozoveKarty.TabIndex = 347
        Me.chkNezbozoveKarty.Tag = ""
        Me.chkNezbozoveKarty.Text = "Nabízet dialog s přidáním služeb (nezbožových karet)"
        '
        'lblProgressInfo
        '
        Me.lblProgressInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.FontData.SizeInPoints = 8.0!
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblProgressInfo.Appearance = Appearance5
        Me.lblProgressInfo.AutoTranslate = True
        Me.lblProgressInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblProgressInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblProgressInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblProgressInfo.Location = New System.Drawing.Point(19, 462)
        Me.lblProgressInfo.Name = "lblProgressInfo"
        Me.lblProgressInfo.Size = New System.Drawing.Size(365, 23)
        Me.lblProgressInfo.TabIndex = 346
        Me.lblProgressInfo.Tag = ""
        Me.lblProgressInfo.Text = "---"
        Me.lblProgressInfo.Visible = False
        '
        'pgProgress
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Gray
        Me.pgProgress.Appearance = Appearance6
        Me.pgProgress.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
        Appearance14.BackColor = System.Drawing.Color.MidnightBlue
        Appearance14.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance14.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.pgProgress.FillAppearance = Appearance14
        Me.pgProgress.Location = New System.Drawing.Point(19, 491)
        Me.pgProgress.Name = "pgProgress"
        Me.pgProgress.Size = New System.Drawing.Size(290, 23)
        Me.pgProgress.TabIndex = 345
        Me.pgProgress.Text = "[Formatted]"
        Me.pgProgress.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.pgProgress.Value = 70
        Me.pgProgress.Visible = False
        '
        'CboPrijemce
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance8.BackColorDisabled2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance8.BorderColor = System.Drawing.Color.Silver
        Me.CboPrijemce.Appearance = Appearance8
        Me.CboPrijemce.BackColor = System.Drawing.Color.White
        Me.CboPrijemce.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboPrijemce.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboPrijemce.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.CboPrijemce.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboPrijemce.Location = New System.Drawing.Point(102, 18)
        Me.CboPrijemce.Name = "CboPrijemce"
        Me.CboPrijemce.Size = New System.Drawing.Size(281, 19)
        Me.CboPrijemce.TabIndex = 269
        Me.CboPrijemce.TabStop = False
        Me.CboPrijemce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboDoprava
        '
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BackColorDisabled = System.Drawing.Color.WhiteSmoke
        Appearance11.BackColorDisabled2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance11.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava.Appearance = Appearance11
        Me.CboDoprava.BackColor = System.Drawing.Color.White
        Me.CboDoprava.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        Me.CboDoprava.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.CboDoprava.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.CboDoprava.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDoprava.Location = New System.Drawing.Point(102, 43)
        Me.CboDoprava.Name = "CboDoprava"
        Me.CboDoprava.Size = New System.Drawing.Size(281, 19)
        Me.CboDoprava.TabIndex = 268
        Me.CboDoprava.TabStop = False
        Me.CboDoprava.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance13.ImageHAlign = CType(1, Infragistics.Win.HAlign)
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance13
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(18, 43)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(78, 19)
        Me.UltraLabel3.TabIndex = 267
        Me.UltraLabel3.Text = "Doprava:"
        '
        'UltraLabel2
        '
        Appearance12.ImageHAlign = CType(1, Infragistics.Win.HAlign)
        Appearance12.TextHAlignAsString = "Left"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance12
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(18, 18)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(78, 19)
        Me.UltraLabel2.TabIndex = 266
        Me.UltraLabel2.Text = "Příjemce:"
        '
        'btnExpedice
        '
        Me.btnExpedice.AutoTranslate = True
        Me.btnExpedice.Location = New System.Drawing.Point(23, 98)
        Me.btnExpedice.Name = "btnExpedice"
        Me.btnExpedice.Size = New System.Drawing.Size(360, 35)
        Me.btnExpedice.TabIndex = 5
        Me.btnExpedice.Text = "Expediční příkaz"
        '
        'chkOpen
        '
        Me.chkOpen.AutoTranslate = True
        Me.chkOpen.Location = New System.Drawing.Point(23, 371)
        Me.chkOpen.Name = "chkOpen"
        Me.chkOpen.Size = New System.Drawing.Size(312, 25)
        Me.chkOpen.TabIndex = 265
        Me.chkOpen.Text = "Otevřít nový doklad/doklady"
        '
        'chkUpdatePrice
        '
        Appearance7.ForeColor = System.Drawing.Color.DeepPink
        Me.chkUpdatePrice.Appearance = Appearance7
        Me.chkUpdatePrice.AutoTranslate = True
        Me.chkUpdatePrice.Location = New System.Drawing.Point(23, 422)
        Me.chkUpdatePrice.Name = "chkUpdatePrice"
        Me.chkUpdatePrice.Size = New System.Drawing.Size(312, 23)
        Me.chkUpdatePrice.TabIndex = 15
        Me.chkUpdatePrice.Tag = ""
        Me.chkUpdatePrice.Text = "Aktualizovat prodejní cenu na zákazníka"
        '
        'btnVydejka
        '
        Me.btnVydejka.AutoTranslate = True
        Me.btnVydejka.Location = New System.Drawing.Point(23, 170)
        Me.btnVydejka.Name = "btnVydejka"
        Me.btnVydejka.Size = New System.Drawing.Size(360, 35)
        Me.btnVydejka.TabIndex = 0
        Me.btnVydejka.Text = "Výdejka/dodací list"
        '
        'btnFaktura
        '
        Me.btnFaktura.AutoTranslate = True
        Me.btnFaktura.Location = New System.Drawing.Point(23, 212)
        Me.btnFaktura.Name = "btnFaktura"
        Me.btnFaktura.Size = New System.Drawing.Size(360, 35)
        Me.btnFaktura.TabIndex = 0
        Me.btnFaktura.Text = "Faktura (objednávka,výdejka,faktura)"
        '
        'chkPrint
        '
        Me.chkPrint.AutoTranslate = True
        Me.chkPrint.Checked = True
        Me.chkPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrint.Location = New System.Drawing.Point(23, 343)
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Size = New System.Drawing.Size(312, 25)
        Me.chkPrint.TabIndex = 264
        Me.chkPrint.Text = "Tisknout nový doklad/doklady"
        '
        'btnParagon
        '
        Me.btnParagon.AutoTranslate = True
        Me.btnParagon.Location = New System.Drawing.Point(23, 254)
        Me.btnParagon.Name = "btnParagon"
        Me.btnParagon.Size = New System.Drawing.Size(360, 35)
        Me.btnParagon.TabIndex = 1
        Me.btnParagon.Text = "Paragon (objednávka,výdejka,paragon)"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnCancel)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 603)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(1022, 44)
        Me.Panel6.TabIndex = 429
        '
        'UltraLabel7
        '
        Appearance15.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance15.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance15.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance15
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(1022, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Realizace objednávek"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.upload
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1022, 42)
        Me.ICaptionEditForm1.TabIndex = 431
        '
        'FrmVydejObjednavekInfo
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(1022, 647)
        Me.Controls.Add(Me.FrmVydejObjednavekInfo_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmVydejObjednavekInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:299#>"
        Me.Text = "Realizace objednávek zákazníka"
        CType(Me.ChkZrusitCoChybi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmVydejObjednavekInfo_Fill_Panel.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.lstOvereni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cboZasilkovnaBranch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNezbozoveKarty, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPrijemce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUpdatePrice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrint, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FrmVydejObjednavekInfo_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents chkUpdatePrice As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnExpedice As Ixleza.Controls.IStandardButton
    Friend WithEvents chkOpen As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnVydejka As Ixleza.Controls.IStandardButton
    Friend WithEvents btnFaktura As Ixleza.Controls.IStandardButton
    Friend WithEvents chkPrint As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnParagon As Ixleza.Controls.IStandardButton
    Public WithEvents CboPrijemce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboDoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblProgressInfo As Ixleza.Controls.ILabel
    Friend WithEvents pgProgress As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkNezbozoveKarty As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblZakaznikPreferuje As Ixleza.Controls.ILabel
    Friend WithEvents lstOvereni As Ixleza.Controls.IListView
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents btnPridatDoDokladu As Ixleza.Controls.IStandardButton
    Public WithEvents cboZasilkovnaBranch As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents MenuSplitterV1 As Ixleza.Controls.MenuSplitterV
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkZrusitCoChybi As Ixleza.Controls.IStandardCheckBox

End Class
