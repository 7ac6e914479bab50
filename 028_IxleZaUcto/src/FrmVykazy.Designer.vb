<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmVykazy
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Vykaz_Vysledovka1 As Vykaz_Vysledovka
    Friend WithEvents Vykaz_Rozvaha1 As Vykaz_Rozvaha
    Friend WithEvents FrmVykazy_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents NButton1 As Ixleza.Controls.NButton
    Friend WithEvents NButton2 As Ixleza.Controls.NButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.FrmVykazy_Fill_Panel = New System.Windows.Forms.Panel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.NButton1 = New Ixleza.Controls.NButton(Me.components)
        Me.Vykaz_Vysledovka1 = New IxleZa.Ucto.Vykaz_Vysledovka()
        Me.Vykaz_Rozvaha1 = New IxleZa.Ucto.Vykaz_Rozvaha()
        Me.NButton2 = New Ixleza.Controls.NButton(Me.components)
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.FrmVykazy_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Vykaz_Rozvaha1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(576, 169)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Vykaz_Vysledovka1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(576, 169)
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.AutoTranslate = True
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Location = New System.Drawing.Point(42, 24)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(578, 190)
        Me.UltraTabControl1.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 0
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Rozvaha"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Výsledovka"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.UltraTabControl1.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(576, 169)
        '
        'FrmVykazy_Fill_Panel
        '
        Me.FrmVykazy_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.FrmVykazy_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmVykazy_Fill_Panel.Location = New System.Drawing.Point(57, 152)
        Me.FrmVykazy_Fill_Panel.Name = "FrmVykazy_Fill_Panel"
        Me.FrmVykazy_Fill_Panel.Size = New System.Drawing.Size(727, 311)
        Me.FrmVykazy_Fill_Panel.TabIndex = 0
        Me.FrmVykazy_Fill_Panel.Visible = False
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Výkazy"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Nothing
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(840, 42)
        Me.ICaptionEditForm1.TabIndex = 1
        '
        'NButton1
        '
        Appearance7.BackColor = System.Drawing.Color.LightGray
        Appearance7.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance7.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance7.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance7.BorderColor = System.Drawing.Color.DarkGray
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.NButton1.Appearance = Appearance7
        Me.NButton1.AutoTranslate = True
        Me.NButton1.BorderStyleInner = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.NButton1.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.NButton1.Checked = False
        Appearance6.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance6.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance6.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.NButton1.HotTrackAppearance = Appearance6
        Me.NButton1.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton1.Location = New System.Drawing.Point(30, 60)
        Me.NButton1.Name = "NButton1"
        Me.NButton1.Size = New System.Drawing.Size(181, 55)
        Me.NButton1.TabIndex = 7
        Me.NButton1.Text = "Výsledovka"
        Me.NButton1.UseAppStyling = False
        Me.NButton1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Vykaz_Vysledovka1
        '
        Me.Vykaz_Vysledovka1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Vykaz_Vysledovka1.Location = New System.Drawing.Point(0, 0)
        Me.Vykaz_Vysledovka1.Name = "Vykaz_Vysledovka1"
        Me.Vykaz_Vysledovka1.Size = New System.Drawing.Size(576, 169)
        Me.Vykaz_Vysledovka1.TabIndex = 0
        '
        'Vykaz_Rozvaha1
        '
        Me.Vykaz_Rozvaha1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Vykaz_Rozvaha1.Location = New System.Drawing.Point(0, 0)
        Me.Vykaz_Rozvaha1.Name = "Vykaz_Rozvaha1"
        Me.Vykaz_Rozvaha1.Size = New System.Drawing.Size(576, 169)
        Me.Vykaz_Rozvaha1.TabIndex = 0
        '
        'NButton2
        '
        Appearance4.BackColor = System.Drawing.Color.LightGray
        Appearance4.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance4.BackColorAlpha = CType(2, Infragistics.Win.Alpha)
        Appearance4.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.DarkGray
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.NButton2.Appearance = Appearance4
        Me.NButton2.AutoTranslate = True
        Me.NButton2.BorderStyleInner = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.NButton2.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.NButton2.Checked = False
        Appearance5.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance5.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance5.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.NButton2.HotTrackAppearance = Appearance5
        Me.NButton2.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.NButton2.Location = New System.Drawing.Point(30, 121)
        Me.NButton2.Name = "NButton2"
        Me.NButton2.Size = New System.Drawing.Size(181, 55)
        Me.NButton2.TabIndex = 8
        Me.NButton2.Text = "Rozvaha"
        Me.NButton2.UseAppStyling = False
        Me.NButton2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.NButton2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'FrmVykazy
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(840, 493)
        Me.Controls.Add(Me.NButton2)
        Me.Controls.Add(Me.NButton1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.FrmVykazy_Fill_Panel)
        Me.MainTabColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Name = "FrmVykazy"
        Me.Tag = ""
        Me.Text = "Výkazy"
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.FrmVykazy_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
