<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmGeneratorCenDodavatel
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
        Dim Appearance23 As Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance23 = New Infragistics.Win.Appearance()
        Appearance24 = New Infragistics.Win.Appearance()
        Appearance25 = New Infragistics.Win.Appearance()
        Appearance26 = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmGeneratorCenDodavatel))
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.chkPrepsatZamcene = New Ixleza.Controls.IStandardCheckBox()
        Me.nmKurz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel16 = New Ixleza.Controls.ILabel()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.lblMenaCenik = New Ixleza.Controls.ILabel()
        Me.lblMenaHlavni = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.cboRegionalniCenik = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkJenVybranyRegionalniCenik = New Ixleza.Controls.IStandardCheckBox()
        Me.chkAktualizovatCenik = New Ixleza.Controls.IStandardCheckBox()
        Me.chkResetPrices = New Ixleza.Controls.IStandardCheckBox()
        Me.lblOmezeni = New Ixleza.Controls.ILabel()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.chkNavrhnoutMOC = New Ixleza.Controls.IStandardCheckBox()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.IxlezaCaption1 = New Core.IxlezaCaption()
        Me.Panel2.SuspendLayout()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJenVybranyRegionalniCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkAktualizovatCenik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkResetPrices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNavrhnoutMOC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.BtnCancel)
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 410)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(583, 44)
        Me.Panel2.TabIndex = 370
        Me.Panel2.Tag = ""
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(583, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(501, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Tag = ""
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(423, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 5
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Spustit"
        '
        'chkPrepsatZamcene
        '
        Appearance2.ForeColor = System.Drawing.Color.Crimson
        Me.chkPrepsatZamcene.Appearance = Appearance2
        Me.chkPrepsatZamcene.AutoTranslate = True
        Me.chkPrepsatZamcene.Location = New System.Drawing.Point(21, 282)
        Me.chkPrepsatZamcene.Name = "chkPrepsatZamcene"
        Me.chkPrepsatZamcene.Size = New System.Drawing.Size(550, 27)
        Me.chkPrepsatZamcene.TabIndex = 395
        Me.chkPrepsatZamcene.Tag = ""
        Me.chkPrepsatZamcene.Text = "Přepsat karty se zamčeným nastavením cen"
        '
        'nmKurz
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.nmKurz.Appearance = Appearance3
        Me.nmKurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmKurz.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.nmKurz.FormatString = "#0.0000"
        Me.nmKurz.Location = New System.Drawing.Point(153, 125)
        Me.nmKurz.MaskInput = "nn.nnnn"
        Me.nmKurz.MaxValue = 999999
        Me.nmKurz.MinValue = -99999
        Me.nmKurz.Name = "nmKurz"
        Me.nmKurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmKurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmKurz.Size = New System.Drawing.Size(85, 19)
        Me.nmKurz.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmKurz.TabIndex = 377
        Me.nmKurz.Tag = ""
        Me.nmKurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel16
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance4
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.Location = New System.Drawing.Point(1, 125)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(146, 19)
        Me.UltraLabel16.TabIndex = 376
        Me.UltraLabel16.Tag = ""
        Me.UltraLabel16.Text = "Přepočítací kurz:"
        '
        'UltraLabel1
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(1, 100)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(146, 19)
        Me.UltraLabel1.TabIndex = 378
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Kurz ceníku dodavatele:"
        '
        'UltraLabel3
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance6
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(1, 150)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(146, 19)
        Me.UltraLabel3.TabIndex = 379
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Obchodní kurz:"
        '
        'lblMenaCenik
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblMenaCenik.Appearance = Appearance7
        Me.lblMenaCenik.AutoTranslate = True
        Me.lblMenaCenik.Location = New System.Drawing.Point(153, 100)
        Me.lblMenaCenik.Name = "lblMenaCenik"
        Me.lblMenaCenik.Size = New System.Drawing.Size(85, 19)
        Me.lblMenaCenik.TabIndex = 380
        Me.lblMenaCenik.Tag = ""
        Me.lblMenaCenik.Text = "---"
        '
        'lblMenaHlavni
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMenaHlavni.Appearance = Appearance8
        Me.lblMenaHlavni.AutoTranslate = True
        Me.lblMenaHlavni.Location = New System.Drawing.Point(153, 150)
        Me.lblMenaHlavni.Name = "lblMenaHlavni"
        Me.lblMenaHlavni.Size = New System.Drawing.Size(85, 19)
        Me.lblMenaHlavni.TabIndex = 381
        Me.lblMenaHlavni.Tag = ""
        Me.lblMenaHlavni.Text = "---"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.UltraLabel8)
        Me.Panel1.Controls.Add(Me.chkPrepsatZamcene)
        Me.Panel1.Controls.Add(Me.cboRegionalniCenik)
        Me.Panel1.Controls.Add(Me.chkJenVybranyRegionalniCenik)
        Me.Panel1.Controls.Add(Me.chkAktualizovatCenik)
        Me.Panel1.Controls.Add(Me.chkResetPrices)
        Me.Panel1.Controls.Add(Me.lblOmezeni)
        Me.Panel1.Controls.Add(Me.UltraLabel6)
        Me.Panel1.Controls.Add(Me.chkNavrhnoutMOC)
        Me.Panel1.Controls.Add(Me.lblMenaHlavni)
        Me.Panel1.Controls.Add(Me.lblMenaCenik)
        Me.Panel1.Controls.Add(Me.UltraLabel16)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Controls.Add(Me.nmKurz)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.UltraLabel9)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(583, 362)
        Me.Panel1.TabIndex = 382
        Me.Panel1.Tag = ""
        '
        'UltraLabel8
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance9
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.Location = New System.Drawing.Point(27, 15)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(808, 19)
        Me.UltraLabel8.TabIndex = 400
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Nákupní ceny (NC)"
        '
        'cboRegionalniCenik
        '
        Me.cboRegionalniCenik.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboRegionalniCenik.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboRegionalniCenik.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboRegionalniCenik.Enabled = False
        Me.cboRegionalniCenik.Location = New System.Drawing.Point(200, 241)
        Me.cboRegionalniCenik.Name = "cboRegionalniCenik"
        Me.cboRegionalniCenik.Size = New System.Drawing.Size(371, 19)
        Me.cboRegionalniCenik.TabIndex = 391
        Me.cboRegionalniCenik.Tag = ""
        Me.cboRegionalniCenik.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkJenVybranyRegionalniCenik
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.chkJenVybranyRegionalniCenik.Appearance = Appearance23
        Me.chkJenVybranyRegionalniCenik.AutoTranslate = True
        Me.chkJenVybranyRegionalniCenik.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkJenVybranyRegionalniCenik.Location = New System.Drawing.Point(14, 241)
        Me.chkJenVybranyRegionalniCenik.Name = "chkJenVybranyRegionalniCenik"
        Me.chkJenVybranyRegionalniCenik.Size = New System.Drawing.Size(182, 19)
        Me.chkJenVybranyRegionalniCenik.TabIndex = 390
        Me.chkJenVybranyRegionalniCenik.Tag = ""
        Me.chkJenVybranyRegionalniCenik.Text = "Jen vybraný regionální ceník"
        '
        'chkAktualizovatCenik
        '
        Me.chkAktualizovatCenik.AutoTranslate = True
        Me.chkAktualizovatCenik.Location = New System.Drawing.Point(27, 43)
        Me.chkAktualizovatCenik.Name = "chkAktualizovatCenik"
        Me.chkAktualizovatCenik.Size = New System.Drawing.Size(347, 27)
        Me.chkAktualizovatCenik.TabIndex = 389
        Me.chkAktualizovatCenik.Tag = ""
        Me.chkAktualizovatCenik.Text = "Aktualizovat pevné nákupní ceny z ceníku dodavatele"
        '
        'chkResetPrices
        '
        Me.chkResetPrices.AutoTranslate = True
        Me.chkResetPrices.Location = New System.Drawing.Point(27, 67)
        Me.chkResetPrices.Name = "chkResetPrices"
        Me.chkResetPrices.Size = New System.Drawing.Size(497, 27)
        Me.chkResetPrices.TabIndex = 388
        Me.chkResetPrices.Tag = ""
        Me.chkResetPrices.Text = "Vynulovat pevné nákupní ceny v kartách produktů (které nejsou v ceníku dodavatele)" & _
    ""
        '
        'lblOmezeni
        '
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.Name = "Tahoma"
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblOmezeni.Appearance = Appearance24
        Me.lblOmezeni.AutoTranslate = True
        Me.lblOmezeni.Location = New System.Drawing.Point(288, 183)
        Me.lblOmezeni.Name = "lblOmezeni"
        Me.lblOmezeni.Size = New System.Drawing.Size(292, 19)
        Me.lblOmezeni.TabIndex = 387
        Me.lblOmezeni.Tag = ""
        Me.lblOmezeni.Text = "---"
        '
        'UltraLabel6
        '
        Appearance25.TextHAlignAsString = "Right"
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance25
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(185, 183)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(97, 19)
        Me.UltraLabel6.TabIndex = 386
        Me.UltraLabel6.Tag = ""
        Me.UltraLabel6.Text = "Omezení:"
        '
        'chkNavrhnoutMOC
        '
        Me.chkNavrhnoutMOC.AutoTranslate = True
        Me.chkNavrhnoutMOC.Location = New System.Drawing.Point(27, 212)
        Me.chkNavrhnoutMOC.Name = "chkNavrhnoutMOC"
        Me.chkNavrhnoutMOC.Size = New System.Drawing.Size(475, 30)
        Me.chkNavrhnoutMOC.TabIndex = 384
        Me.chkNavrhnoutMOC.Tag = ""
        Me.chkNavrhnoutMOC.Text = "Vytvořit maloobchodní ceny dle nákupního ceníku a přepočítat ceny v cenových hladi" & _
    "nách"
        '
        'UltraLabel9
        '
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.TextHAlignAsString = "Left"
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance26
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.Location = New System.Drawing.Point(27, 183)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(199, 19)
        Me.UltraLabel9.TabIndex = 401
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Maloobchodní ceny (MOC)"
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Vytvoření prodejních cen"
        Me.IxlezaCaption1.DateFrom = New Date(2014, 7, 20, 14, 52, 26, 915)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2014, 7, 20, 14, 52, 26, 915)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Normal
        Me.IxlezaCaption1.Description = "Nástroj k vytvoření prodejních cen dle nastavených parametrů"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = CType(resources.GetObject("IxlezaCaption1.Image"), System.Drawing.Image)
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(583, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Pocatek_prace_v_ixleza
        Me.IxlezaCaption1.TabIndex = 383
        Me.IxlezaCaption1.Tag = ""
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.Take5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = False
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'FrmGeneratorCenDodavatel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(583, 454)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FrmGeneratorCenDodavatel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Vytvoření prodejních cen - vybraný dodavatel"
        Me.Panel2.ResumeLayout(False)
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJenVybranyRegionalniCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkAktualizovatCenik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkResetPrices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNavrhnoutMOC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nmKurz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblMenaCenik As Ixleza.Controls.ILabel
    Friend WithEvents lblMenaHlavni As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkNavrhnoutMOC As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents lblOmezeni As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents chkResetPrices As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkAktualizovatCenik As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkJenVybranyRegionalniCenik As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboRegionalniCenik As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents chkPrepsatZamcene As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
End Class
