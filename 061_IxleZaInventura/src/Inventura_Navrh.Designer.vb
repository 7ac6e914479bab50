<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Inventura_Navrh
    Inherits Ixleza.Controls.NForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents CboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaCaptionForm1 As Core.IxlezaCaptionForm
    Friend WithEvents chkZapisPodleUzaverky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Inventura_Navrh_Fill_Panel As System.Windows.Forms.Panel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Inventura_Navrh))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.CboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Inventura_Navrh_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lblOmezeni = New Ixleza.Controls.ILabel
        Me.chkZapisPodleUzaverky = New Ixleza.Controls.IStandardCheckBox
        Me.chkOmezitPozici = New Ixleza.Controls.IStandardCheckBox
        Me.txtPoziceOd = New Ixleza.Controls.ITextEditor
        Me.txtPoziceDo = New Ixleza.Controls.ITextEditor
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.optPoSkupinach = New Ixleza.Controls.IStandardOption
        Me.optPoDodavatelich = New Ixleza.Controls.IStandardOption
        Me.btnGetEndPos = New Ixleza.Controls.NButton(Me.components)
        Me.btnGetStartPos = New Ixleza.Controls.NButton(Me.components)
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH
        Me.IxlezaCaptionForm1 = New Core.IxlezaCaptionForm
        Me.chkPositionsOnlyOnStock = New Ixleza.Controls.IStandardCheckBox
        CType(Me.CboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Inventura_Navrh_Fill_Panel.SuspendLayout()
        CType(Me.chkZapisPodleUzaverky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOmezitPozici, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoziceOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoziceDo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkPositionsOnlyOnStock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CboSklad
        '
        Appearance1.FontData.SizeInPoints = 14.0!
        Me.CboSklad.Appearance = Appearance1
        Me.CboSklad.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboSklad.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboSklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboSklad.Location = New System.Drawing.Point(39, 85)
        Me.CboSklad.Name = "CboSklad"
        Me.CboSklad.Size = New System.Drawing.Size(383, 29)
        Me.CboSklad.TabIndex = 0
        Me.CboSklad.TabStop = False
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance2
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(39, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(370, 18)
        Me.Label1.TabIndex = 244
        Me.Label1.Tag = ""
        Me.Label1.Text = "Zvolte sklad pro vytvoření inventury"
        '
        'Inventura_Navrh_Fill_Panel
        '
        Me.Inventura_Navrh_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Inventura_Navrh_Fill_Panel.Controls.Add(Me.lblOmezeni)
        Me.Inventura_Navrh_Fill_Panel.Controls.Add(Me.CboSklad)
        Me.Inventura_Navrh_Fill_Panel.Controls.Add(Me.Label1)
        Me.Inventura_Navrh_Fill_Panel.Controls.Add(Me.chkZapisPodleUzaverky)
        Me.Inventura_Navrh_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Inventura_Navrh_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Inventura_Navrh_Fill_Panel.Location = New System.Drawing.Point(0, 35)
        Me.Inventura_Navrh_Fill_Panel.Name = "Inventura_Navrh_Fill_Panel"
        Me.Inventura_Navrh_Fill_Panel.Size = New System.Drawing.Size(452, 181)
        Me.Inventura_Navrh_Fill_Panel.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(39, 23)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(122, 18)
        Me.UltraLabel1.TabIndex = 247
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Omezení na skupinu:"
        '
        'lblOmezeni
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblOmezeni.Appearance = Appearance4
        Me.lblOmezeni.AutoTranslate = True
        Me.lblOmezeni.Location = New System.Drawing.Point(167, 23)
        Me.lblOmezeni.Name = "lblOmezeni"
        Me.lblOmezeni.Size = New System.Drawing.Size(255, 18)
        Me.lblOmezeni.TabIndex = 246
        Me.lblOmezeni.Tag = ""
        Me.lblOmezeni.Text = "Zvolte sklad pro vytvoření inventury"
        '
        'chkZapisPodleUzaverky
        '
        Me.chkZapisPodleUzaverky.AutoTranslate = True
        Me.chkZapisPodleUzaverky.Location = New System.Drawing.Point(39, 120)
        Me.chkZapisPodleUzaverky.Name = "chkZapisPodleUzaverky"
        Me.chkZapisPodleUzaverky.Size = New System.Drawing.Size(377, 20)
        Me.chkZapisPodleUzaverky.TabIndex = 245
        Me.chkZapisPodleUzaverky.Text = "Nastavit zápis položek podle uzávěrky skladu (zapsat pouze rozdíly)"
        '
        'chkOmezitPozici
        '
        Me.chkOmezitPozici.AutoTranslate = True
        Me.chkOmezitPozici.Location = New System.Drawing.Point(42, 26)
        Me.chkOmezitPozici.Name = "chkOmezitPozici"
        Me.chkOmezitPozici.Size = New System.Drawing.Size(374, 24)
        Me.chkOmezitPozici.TabIndex = 248
        Me.chkOmezitPozici.Text = "Omezit inventuru na vybrané pozice"
        '
        'txtPoziceOd
        '
        Me.txtPoziceOd.AutoTranslate = True
        Me.txtPoziceOd.Location = New System.Drawing.Point(42, 56)
        Me.txtPoziceOd.Name = "txtPoziceOd"
        Me.txtPoziceOd.NullText = "(pozice od)"
        Appearance5.ForeColor = System.Drawing.Color.DarkGray
        Me.txtPoziceOd.NullTextAppearance = Appearance5
        Me.txtPoziceOd.Size = New System.Drawing.Size(187, 21)
        Me.txtPoziceOd.TabIndex = 249
        '
        'txtPoziceDo
        '
        Me.txtPoziceDo.AutoTranslate = True
        Me.txtPoziceDo.Location = New System.Drawing.Point(235, 56)
        Me.txtPoziceDo.Name = "txtPoziceDo"
        Me.txtPoziceDo.NullText = "(pozice do)"
        Appearance6.ForeColor = System.Drawing.Color.DarkGray
        Me.txtPoziceDo.NullTextAppearance = Appearance6
        Me.txtPoziceDo.Size = New System.Drawing.Size(187, 21)
        Me.txtPoziceDo.TabIndex = 250
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkPositionsOnlyOnStock)
        Me.Panel1.Controls.Add(Me.optPoSkupinach)
        Me.Panel1.Controls.Add(Me.optPoDodavatelich)
        Me.Panel1.Controls.Add(Me.btnGetEndPos)
        Me.Panel1.Controls.Add(Me.btnGetStartPos)
        Me.Panel1.Controls.Add(Me.txtPoziceDo)
        Me.Panel1.Controls.Add(Me.chkOmezitPozici)
        Me.Panel1.Controls.Add(Me.txtPoziceOd)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 218)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(452, 255)
        Me.Panel1.TabIndex = 430
        '
        'optPoSkupinach
        '
        Me.optPoSkupinach.AutoTranslate = True
        Me.optPoSkupinach.Location = New System.Drawing.Point(42, 200)
        Me.optPoSkupinach.Name = "optPoSkupinach"
        Me.optPoSkupinach.Size = New System.Drawing.Size(380, 24)
        Me.optPoSkupinach.TabIndex = 253
        Me.optPoSkupinach.Text = "Inventury podle skupin"
        Me.optPoSkupinach.UseVisualStyleBackColor = True
        '
        'optPoDodavatelich
        '
        Me.optPoDodavatelich.AutoTranslate = True
        Me.optPoDodavatelich.Checked = True
        Me.optPoDodavatelich.Location = New System.Drawing.Point(42, 170)
        Me.optPoDodavatelich.Name = "optPoDodavatelich"
        Me.optPoDodavatelich.Size = New System.Drawing.Size(380, 24)
        Me.optPoDodavatelich.TabIndex = 252
        Me.optPoDodavatelich.TabStop = True
        Me.optPoDodavatelich.Text = "Inventura podle dodavatelu (podrobna)"
        Me.optPoDodavatelich.UseVisualStyleBackColor = True
        '
        'btnGetEndPos
        '
        Appearance7.BackColor = System.Drawing.Color.LightGray
        Appearance7.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.[Opaque]
        Appearance7.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance7.BorderColor = System.Drawing.Color.DarkGray
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.btnGetEndPos.Appearance = Appearance7
        Me.btnGetEndPos.AutoTranslate = True
        Me.btnGetEndPos.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnGetEndPos.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnGetEndPos.Checked = False
        Appearance8.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance8.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.btnGetEndPos.HotTrackAppearance = Appearance8
        Me.btnGetEndPos.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnGetEndPos.Location = New System.Drawing.Point(235, 83)
        Me.btnGetEndPos.Name = "btnGetEndPos"
        Me.btnGetEndPos.Size = New System.Drawing.Size(187, 29)
        Me.btnGetEndPos.TabIndex = 251
        Me.btnGetEndPos.Text = "Vybrat konečnou pozici"
        Me.btnGetEndPos.UseAppStyling = False
        Me.btnGetEndPos.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnGetEndPos.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnGetStartPos
        '
        Appearance9.BackColor = System.Drawing.Color.LightGray
        Appearance9.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance9.BackColorAlpha = Infragistics.Win.Alpha.[Opaque]
        Appearance9.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance9.BorderColor = System.Drawing.Color.DarkGray
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.btnGetStartPos.Appearance = Appearance9
        Me.btnGetStartPos.AutoTranslate = True
        Me.btnGetStartPos.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnGetStartPos.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnGetStartPos.Checked = False
        Appearance10.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance10.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.btnGetStartPos.HotTrackAppearance = Appearance10
        Me.btnGetStartPos.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnGetStartPos.Location = New System.Drawing.Point(42, 83)
        Me.btnGetStartPos.Name = "btnGetStartPos"
        Me.btnGetStartPos.Size = New System.Drawing.Size(187, 29)
        Me.btnGetStartPos.TabIndex = 7
        Me.btnGetStartPos.Text = "Vybrat počáteční pozici"
        Me.btnGetStartPos.UseAppStyling = False
        Me.btnGetStartPos.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnGetStartPos.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 216)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(452, 2)
        Me.MenuSplitterH1.TabIndex = 431
        '
        'IxlezaCaptionForm1
        '
        Me.IxlezaCaptionForm1.AutoTranslate = True
        Me.IxlezaCaptionForm1.Caption = "INVENTURA"
        Me.IxlezaCaptionForm1.Description = "Nová inventura"
        Me.IxlezaCaptionForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionForm1.Image = My.Resources.Resources._1_030
        Me.IxlezaCaptionForm1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionForm1.Name = "IxlezaCaptionForm1"
        Me.IxlezaCaptionForm1.OptionsToolbarManager = Nothing
        Me.IxlezaCaptionForm1.OptionsToolbarMenuKey = ""
        Me.IxlezaCaptionForm1.OptionsVisible = False
        Me.IxlezaCaptionForm1.Size = New System.Drawing.Size(452, 35)
        Me.IxlezaCaptionForm1.TabIndex = 429
        Me.IxlezaCaptionForm1.ViewBackButtonControl = False
        Me.IxlezaCaptionForm1.ViewCaption = True
        Me.IxlezaCaptionForm1.ViewImage = True
        '
        'chkPositionsOnlyOnStock
        '
        Me.chkPositionsOnlyOnStock.AutoTranslate = True
        Me.chkPositionsOnlyOnStock.Location = New System.Drawing.Point(56, 120)
        Me.chkPositionsOnlyOnStock.Name = "chkPositionsOnlyOnStock"
        Me.chkPositionsOnlyOnStock.Size = New System.Drawing.Size(249, 24)
        Me.chkPositionsOnlyOnStock.TabIndex = 254
        Me.chkPositionsOnlyOnStock.Text = "Pouze neprázdné pozice"
        '
        'Inventura_Navrh
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(452, 517)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.Inventura_Navrh_Fill_Panel)
        Me.Controls.Add(Me.IxlezaCaptionForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Inventura_Navrh"
        Me.Tag = "<LS:64#>"
        Me.Text = "Vytvoření nové inventury skladu"
        Me.Controls.SetChildIndex(Me.IxlezaCaptionForm1, 0)
        Me.Controls.SetChildIndex(Me.Inventura_Navrh_Fill_Panel, 0)
        Me.Controls.SetChildIndex(Me.MenuSplitterH1, 0)
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        CType(Me.CboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Inventura_Navrh_Fill_Panel.ResumeLayout(False)
        Me.Inventura_Navrh_Fill_Panel.PerformLayout()
        CType(Me.chkZapisPodleUzaverky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOmezitPozici, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoziceOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoziceDo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkPositionsOnlyOnStock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblOmezeni As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents chkOmezitPozici As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents txtPoziceDo As Ixleza.Controls.ITextEditor
    Friend WithEvents txtPoziceOd As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents btnGetEndPos As Ixleza.Controls.NButton
    Friend WithEvents btnGetStartPos As Ixleza.Controls.NButton
    Friend WithEvents optPoSkupinach As Ixleza.Controls.IStandardOption
    Friend WithEvents optPoDodavatelich As Ixleza.Controls.IStandardOption
    Friend WithEvents chkPositionsOnlyOnStock As Ixleza.Controls.IStandardCheckBox
End Class
