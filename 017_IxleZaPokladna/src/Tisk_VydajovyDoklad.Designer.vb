<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Tisk_VydajovyDoklad
    Inherits Ixleza.Controls.NPrintForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Tisk_VydajovyDoklad))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.FT40001 = New Ixleza.FiskalniModul.FT4000()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Bowa1 = New Ixleza.FiskalniModul.BOWA()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.PosNetHD1 = New Ixleza.FiskalniModul.PosNetHD()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboDokument = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.nm_Kopie = New Ixleza.Controls.INumericEditor()
        Me.CboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkPrintViaFiskal = New Ixleza.Controls.IStandardCheckBox()
        Me.Tisk_VydajovyDoklad_Fill_Panel = New System.Windows.Forms.Panel()
        Me.btnNastavit = New Ixleza.Controls.NButton(Me.components)
        Me.chkPrintOnPrinter = New Ixleza.Controls.IStandardCheckBox()
        Me.tbFiskals = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrintViaFiskal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Tisk_VydajovyDoklad_Fill_Panel.SuspendLayout()
        CType(Me.chkPrintOnPrinter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tbFiskals, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbFiskals.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.FT40001)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(513, 430)
        '
        'FT40001
        '
        Me.FT40001.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FT40001.Location = New System.Drawing.Point(0, 0)
        Me.FT40001.MinimumSize = New System.Drawing.Size(377, 215)
        Me.FT40001.Name = "FT40001"
        Me.FT40001.Size = New System.Drawing.Size(513, 430)
        Me.FT40001.TabIndex = 1
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Bowa1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(513, 430)
        '
        'Bowa1
        '
        Me.Bowa1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bowa1.iTypPokladnihoDokladu = Ixleza.FiskalniModul.BOWA.TypPokladnihoDokladu.VydajovyPokladniDoklad
        Me.Bowa1.Location = New System.Drawing.Point(0, 0)
        Me.Bowa1.MinimumSize = New System.Drawing.Size(377, 215)
        Me.Bowa1.Name = "Bowa1"
        Me.Bowa1.Size = New System.Drawing.Size(513, 430)
        Me.Bowa1.TabIndex = 0
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.PosNetHD1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(513, 430)
        '
        'PosNetHD1
        '
        Me.PosNetHD1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PosNetHD1.iTypPokladnihoDokladu = Ixleza.FiskalniModul.PosNetHD.TypPokladnihoDokladu.VydajovyPokladniDoklad
        Me.PosNetHD1.Location = New System.Drawing.Point(0, 0)
        Me.PosNetHD1.MinimumSize = New System.Drawing.Size(377, 215)
        Me.PosNetHD1.Name = "PosNetHD1"
        Me.PosNetHD1.Size = New System.Drawing.Size(513, 430)
        Me.PosNetHD1.TabIndex = 0
        '
        'Label1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance1
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(12, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(119, 19)
        Me.Label1.TabIndex = 0
        Me.Label1.Tag = "<LS:202#>"
        Me.Label1.Text = "Tiskárna :"
        '
        'Label3
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance2
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(12, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 20)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:204#>"
        Me.Label3.Text = "Kopie :"
        '
        'CboDokument
        '
        Me.CboDokument.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokument.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.CboDokument.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDokument.Location = New System.Drawing.Point(133, 36)
        Me.CboDokument.Name = "CboDokument"
        Me.CboDokument.Size = New System.Drawing.Size(355, 19)
        Me.CboDokument.TabIndex = 1
        Me.CboDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance3
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(12, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 19)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:201#>"
        Me.Label2.Text = "Tiskopis :"
        '
        'nm_Kopie
        '
        Me.nm_Kopie.AcceptNegative = False
        Me.nm_Kopie.AutoSize = False
        Me.nm_Kopie.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Kopie.FormatString = "#0"
        Me.nm_Kopie.IsCurrencyEditor = False
        Me.nm_Kopie.Location = New System.Drawing.Point(133, 78)
        Me.nm_Kopie.MaskInput = "nnnn"
        Me.nm_Kopie.MaxValue = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.nm_Kopie.MinValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nm_Kopie.Name = "nm_Kopie"
        Me.nm_Kopie.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nm_Kopie.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kopie.Size = New System.Drawing.Size(64, 20)
        Me.nm_Kopie.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nm_Kopie.TabIndex = 3
        Me.nm_Kopie.Value = 1.0R
        '
        'CboTiskarna
        '
        Me.CboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboTiskarna.ButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Me.CboTiskarna.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboTiskarna.Location = New System.Drawing.Point(133, 57)
        Me.CboTiskarna.Name = "CboTiskarna"
        Me.CboTiskarna.Size = New System.Drawing.Size(355, 19)
        Me.CboTiskarna.TabIndex = 2
        Me.CboTiskarna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPrintViaFiskal
        '
        Me.chkPrintViaFiskal.AutoTranslate = True
        Me.chkPrintViaFiskal.Location = New System.Drawing.Point(133, 123)
        Me.chkPrintViaFiskal.Name = "chkPrintViaFiskal"
        Me.chkPrintViaFiskal.Size = New System.Drawing.Size(324, 16)
        Me.chkPrintViaFiskal.TabIndex = 5
        Me.chkPrintViaFiskal.Tag = ""
        Me.chkPrintViaFiskal.Text = "Vytisknout přes fiskální modul"
        '
        'Tisk_VydajovyDoklad_Fill_Panel
        '
        Me.Tisk_VydajovyDoklad_Fill_Panel.Controls.Add(Me.btnNastavit)
        Me.Tisk_VydajovyDoklad_Fill_Panel.Controls.Add(Me.chkPrintOnPrinter)
        Me.Tisk_VydajovyDoklad_Fill_Panel.Controls.Add(Me.chkPrintViaFiskal)
        Me.Tisk_VydajovyDoklad_Fill_Panel.Controls.Add(Me.Label1)
        Me.Tisk_VydajovyDoklad_Fill_Panel.Controls.Add(Me.tbFiskals)
        Me.Tisk_VydajovyDoklad_Fill_Panel.Controls.Add(Me.Label3)
        Me.Tisk_VydajovyDoklad_Fill_Panel.Controls.Add(Me.CboDokument)
        Me.Tisk_VydajovyDoklad_Fill_Panel.Controls.Add(Me.Label2)
        Me.Tisk_VydajovyDoklad_Fill_Panel.Controls.Add(Me.nm_Kopie)
        Me.Tisk_VydajovyDoklad_Fill_Panel.Controls.Add(Me.CboTiskarna)
        Me.Tisk_VydajovyDoklad_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Tisk_VydajovyDoklad_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tisk_VydajovyDoklad_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.Tisk_VydajovyDoklad_Fill_Panel.Name = "Tisk_VydajovyDoklad_Fill_Panel"
        Me.Tisk_VydajovyDoklad_Fill_Panel.Size = New System.Drawing.Size(513, 567)
        Me.Tisk_VydajovyDoklad_Fill_Panel.TabIndex = 0
        '
        'btnNastavit
        '
        Appearance4.BackColor = System.Drawing.Color.LightGray
        Appearance4.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.DarkGray
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.Image = Global.IxleZa.Pokladna.My.Resources.Resources.Options_16
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.btnNastavit.Appearance = Appearance4
        Me.btnNastavit.AutoTranslate = True
        Me.btnNastavit.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnNastavit.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnNastavit.Checked = False
        Appearance5.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance5.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.btnNastavit.HotTrackAppearance = Appearance5
        Me.btnNastavit.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnNastavit.Location = New System.Drawing.Point(398, 79)
        Me.btnNastavit.Name = "btnNastavit"
        Me.btnNastavit.Size = New System.Drawing.Size(89, 27)
        Me.btnNastavit.TabIndex = 4
        Me.btnNastavit.Text = "Nastavení"
        Me.btnNastavit.UseAppStyling = False
        Me.btnNastavit.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNastavit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPrintOnPrinter
        '
        Me.chkPrintOnPrinter.AutoTranslate = True
        Me.chkPrintOnPrinter.Checked = True
        Me.chkPrintOnPrinter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrintOnPrinter.Location = New System.Drawing.Point(133, 17)
        Me.chkPrintOnPrinter.Name = "chkPrintOnPrinter"
        Me.chkPrintOnPrinter.Size = New System.Drawing.Size(324, 16)
        Me.chkPrintOnPrinter.TabIndex = 0
        Me.chkPrintOnPrinter.Tag = "<LS:174#>"
        Me.chkPrintOnPrinter.Text = "Vytisknout pokladní doklad na tiskárnu"
        '
        'tbFiskals
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.tbFiskals.Appearance = Appearance6
        Me.tbFiskals.AutoTranslate = True
        Me.tbFiskals.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbFiskals.Controls.Add(Me.UltraTabPageControl3)
        Me.tbFiskals.Controls.Add(Me.UltraTabPageControl4)
        Me.tbFiskals.Controls.Add(Me.UltraTabPageControl1)
        Me.tbFiskals.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.tbFiskals.Location = New System.Drawing.Point(0, 137)
        Me.tbFiskals.Name = "tbFiskals"
        Me.tbFiskals.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbFiskals.Size = New System.Drawing.Size(513, 430)
        Me.tbFiskals.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.tbFiskals.TabIndex = 336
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
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(513, 430)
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
        Me.IxlezaInfoPanel1.TabIndex = 435
        Me.IxlezaInfoPanel1.Visible = False
        '
        'Tisk_VydajovyDoklad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(513, 637)
        Me.Controls.Add(Me.Tisk_VydajovyDoklad_Fill_Panel)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Tisk_VydajovyDoklad"
        Me.OnKeyPressEnter = Ixleza.Controls.NPrintForm.KeyPressActions_Enter.PrintGroup
        Me.Tag = ""
        Me.Text = "Tisk"
        Me.Controls.SetChildIndex(Me.IxlezaInfoPanel1, 0)
        Me.Controls.SetChildIndex(Me.Tisk_VydajovyDoklad_Fill_Panel, 0)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.CboDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Kopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrintViaFiskal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Tisk_VydajovyDoklad_Fill_Panel.ResumeLayout(False)
        Me.Tisk_VydajovyDoklad_Fill_Panel.PerformLayout()
        CType(Me.chkPrintOnPrinter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tbFiskals, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbFiskals.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents Tisk_VydajovyDoklad_Fill_Panel As System.Windows.Forms.Panel
End Class
