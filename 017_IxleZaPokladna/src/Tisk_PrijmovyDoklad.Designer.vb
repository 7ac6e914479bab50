Partial Class Tisk_PrijmovyDoklad
    Inherits Ixleza.Controls.NPrintForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tbFiskals As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents FT40001 As Ixleza.FiskalniModul.FT4000

    Friend WithEvents chkPrintViaFiskal As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Bowa1 As Ixleza.FiskalniModul.BOWA
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents btnNastavit As Ixleza.Controls.NButton
    Friend WithEvents chkPrintOnPrinter As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents PosNetHD1 As Ixleza.FiskalniModul.PosNetHD

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents Tisk_PrijmovyDoklad_Fill_Panel As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_PrijmovyDoklad))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkPrintViaFiskal = New Ixleza.Controls.IStandardCheckBox
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnTisk = New Ixleza.Controls.IStandardButton
        Me.BtnNahled = New Ixleza.Controls.IStandardButton
        Me.Tisk_PrijmovyDoklad_Fill_Panel = New System.Windows.Forms.Panel
        Me.btnNastavit = New Ixleza.Controls.NButton(Me.components)
        Me.chkPrintOnPrinter = New Ixleza.Controls.IStandardCheckBox
        Me.tbFiskals = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.FT40001 = New Ixleza.FiskalniModul.FT4000
        Me.Bowa1 = New Ixleza.FiskalniModul.BOWA
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.PosNetHD1 = New Ixleza.FiskalniModul.PosNetHD
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintViaFiskal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tisk_PrijmovyDoklad_Fill_Panel.SuspendLayout()
        CType(Me.chkPrintOnPrinter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbFiskals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbFiskals.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.FT40001)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(513, 431)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Bowa1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(513, 431)
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(51, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:171#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance8
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(85, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:173#>"
        Me.Label3.Text = "Kopie :"
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokument.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboDokument.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDokument.Location = New System.Drawing.Point(131, 34)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(351, 19)
        Me.CboDokument.TabIndex = 1
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance5
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(51, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:170#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AcceptNegative = False
        Me.nm_Kopie.AutoSize = False
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.IsCurrencyEditor = False
        Me.nm_Kopie.Location = New System.Drawing.Point(131, 77)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = CType(10000D, Decimal)
        Me.nm_Kopie.MinValue = CType(1D, Decimal)
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Kopie.TabIndex = 3
        Me.nm_Kopie.Value = 1.0R
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.CboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboTiskarna.Location = New System.Drawing.Point(131, 56)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(351, 19)
        Me.CboTiskarna.TabIndex = 2
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPrintViaFiskal
        '
        Me.chkPrintViaFiskal.AutoTranslate = True
        Me.chkPrintViaFiskal.Location = New System.Drawing.Point(131, 114)
        Me.chkPrintViaFiskal.Name = "chkPrintViaFiskal"
        Me.chkPrintViaFiskal.Size = New System.Drawing.Size(324, 16)
        Me.chkPrintViaFiskal.TabIndex = 5
        Me.chkPrintViaFiskal.Tag = ""
        Me.chkPrintViaFiskal.Text = "Vytisknout přes fiskální modul"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(417, 530)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 280
        Me.BtnStorno.Tag = "<LS:179#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnTisk
        '
        Me.BtnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnTisk.Appearance = Appearance4
        Me.BtnTisk.AutoTranslate = True
        Me.BtnTisk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.BtnTisk.Location = New System.Drawing.Point(231, 530)
        Me.BtnTisk.Name = "BtnTisk"
        Me.BtnTisk.ShowOutline = False
        Me.BtnTisk.Size = New System.Drawing.Size(88, 28)
        Me.BtnTisk.TabIndex = 281
        Me.BtnTisk.Tag = "<LS:177#>"
        Me.BtnTisk.Text = "Tisk"
        '
        'BtnNahled
        '
        Me.BtnNahled.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnNahled.Appearance = Appearance6
        Me.BtnNahled.AutoTranslate = True
        Me.BtnNahled.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnNahled.Location = New System.Drawing.Point(325, 530)
        Me.BtnNahled.Name = "BtnNahled"
        Me.BtnNahled.ShowOutline = False
        Me.BtnNahled.Size = New System.Drawing.Size(88, 28)
        Me.BtnNahled.TabIndex = 279
        Me.BtnNahled.Tag = "<LS:178#>"
        Me.BtnNahled.Text = "Náhled"
        '
        'Tisk_PrijmovyDoklad_Fill_Panel
        '
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.btnNastavit)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.chkPrintOnPrinter)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.chkPrintViaFiskal)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.Label1)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.tbFiskals)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.Label3)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.CboDokument)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.Label2)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.nm_Kopie)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.BtnTisk)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.CboTiskarna)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.BtnNahled)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Name = "Tisk_PrijmovyDoklad_Fill_Panel"
        Me.Tisk_PrijmovyDoklad_Fill_Panel.Size = New System.Drawing.Size(513, 567)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.TabIndex = 0
        '
        'btnNastavit
        '
        Appearance7.BackColor = System.Drawing.Color.LightGray
        Appearance7.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance7.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassLeft50
        Appearance7.BorderColor = System.Drawing.Color.DarkGray
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.Image = My.Resources.Resources.Options_16
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.btnNastavit.Appearance = Appearance7
        Me.btnNastavit.AutoTranslate = True
        Me.btnNastavit.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnNastavit.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnNastavit.Checked = False
        Appearance1.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance1.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.btnNastavit.HotTrackAppearance = Appearance1
        Me.btnNastavit.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnNastavit.Location = New System.Drawing.Point(393, 79)
        Me.btnNastavit.Name = "btnNastavit"
        Me.btnNastavit.Size = New System.Drawing.Size(89, 27)
        Me.btnNastavit.TabIndex = 4
        Me.btnNastavit.Text = "Nastavení"
        Me.btnNastavit.UseAppStyling = False
        Me.btnNastavit.UseHotTracking = Infragistics.Win.DefaultableBoolean.True
        Me.btnNastavit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPrintOnPrinter
        '
        Me.chkPrintOnPrinter.AutoTranslate = True
        Me.chkPrintOnPrinter.Checked = True
        Me.chkPrintOnPrinter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintOnPrinter.Location = New System.Drawing.Point(131, 15)
        Me.chkPrintOnPrinter.Name = "chkPrintOnPrinter"
        Me.chkPrintOnPrinter.Size = New System.Drawing.Size(351, 16)
        Me.chkPrintOnPrinter.TabIndex = 0
        Me.chkPrintOnPrinter.Tag = "<LS:174#>"
        Me.chkPrintOnPrinter.Text = "Vytisknout pokladní doklad na tiskárnu"
        '
        'tbFiskals
        '
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Me.tbFiskals.Appearance = Appearance9
        Me.tbFiskals.AutoTranslate = True
        Me.tbFiskals.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbFiskals.Controls.Add(Me.UltraTabPageControl3)
        Me.tbFiskals.Controls.Add(Me.UltraTabPageControl4)
        Me.tbFiskals.Controls.Add(Me.UltraTabPageControl1)
        Me.tbFiskals.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tbFiskals.Location = New System.Drawing.Point(0, 136)
        Me.tbFiskals.Name = "tbFiskals"
        Me.tbFiskals.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbFiskals.Size = New System.Drawing.Size(513, 431)
        Me.tbFiskals.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.tbFiskals.TabIndex = 335
        UltraTab1.Key = "varos"
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Fiskální modul"
        UltraTab2.Key = "bowa"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Fiskální modul"
        UltraTab3.Key = "posnet"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Fiskální modul"
        Me.tbFiskals.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.tbFiskals.UseAppStyling = False
        Me.tbFiskals.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(513, 431)
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(513, 30)
        Me.IxlezaInfoPanel1.TabIndex = 436
        Me.IxlezaInfoPanel1.Visible = False
        '
        'FT40001
        '
        Me.FT40001.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FT40001.Location = New System.Drawing.Point(0, 0)
        Me.FT40001.MinimumSize = New System.Drawing.Size(377, 215)
        Me.FT40001.Name = "FT40001"
        Me.FT40001.Size = New System.Drawing.Size(513, 431)
        Me.FT40001.TabIndex = 0
        '
        'Bowa1
        '
        Me.Bowa1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bowa1.iTypPokladnihoDokladu = Ixleza.FiskalniModul.BOWA.TypPokladnihoDokladu.PrijmovyPokladniDoklad
        Me.Bowa1.Location = New System.Drawing.Point(0, 0)
        Me.Bowa1.MinimumSize = New System.Drawing.Size(377, 215)
        Me.Bowa1.Name = "Bowa1"
        Me.Bowa1.Size = New System.Drawing.Size(513, 431)
        Me.Bowa1.TabIndex = 3
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PosNetHD1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(513, 431)
        '
        'PosNetHD1
        '
        Me.PosNetHD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PosNetHD1.iTypPokladnihoDokladu = Ixleza.FiskalniModul.PosNetHD.TypPokladnihoDokladu.PrijmovyPokladniDoklad
        Me.PosNetHD1.Location = New System.Drawing.Point(0, 0)
        Me.PosNetHD1.MinimumSize = New System.Drawing.Size(377, 215)
        Me.PosNetHD1.Name = "PosNetHD1"
        Me.PosNetHD1.Size = New System.Drawing.Size(513, 431)
        Me.PosNetHD1.TabIndex = 0
        '
        'Tisk_PrijmovyDoklad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(513, 637)
        Me.Controls.Add(Me.Tisk_PrijmovyDoklad_Fill_Panel)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_PrijmovyDoklad"
        Me.OnKeyPressEnter = Ixleza.Controls.NPrintForm.KeyPressActions_Enter.Tab
        Me.Tag = ""
        Me.Text = "Tisk"
        Me.Controls.SetChildIndex(Me.IxlezaInfoPanel1, 0)
        Me.Controls.SetChildIndex(Me.Tisk_PrijmovyDoklad_Fill_Panel, 0)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintViaFiskal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tisk_PrijmovyDoklad_Fill_Panel.ResumeLayout(False)
        Me.Tisk_PrijmovyDoklad_Fill_Panel.PerformLayout()
        CType(Me.chkPrintOnPrinter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbFiskals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbFiskals.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
