Partial Class FrmPrehledPlneniDPH
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents DenikDPH1 As IxleZa.Ucto.DenikDPH
    Friend WithEvents DenikDPH21 As IxleZa.Ucto.DenikDPH2
    Friend WithEvents ITabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.DenikDPH1 = New IxleZa.Ucto.DenikDPH
        Me.DenikDPH21 = New IxleZa.Ucto.DenikDPH2
        Me.ITabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControl1.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.SuspendLayout()
        '
        'DenikDPH1
        '
        Me.DenikDPH1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DenikDPH1.Location = New System.Drawing.Point(0, 0)
        Me.DenikDPH1.Name = "DenikDPH1"
        Me.DenikDPH1.Size = New System.Drawing.Size(884, 496)
        Me.DenikDPH1.TabIndex = 0
        '
        'DenikDPH21
        '
        Me.DenikDPH21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DenikDPH21.Location = New System.Drawing.Point(0, 0)
        Me.DenikDPH21.Name = "DenikDPH21"
        Me.DenikDPH21.Size = New System.Drawing.Size(884, 496)
        Me.DenikDPH21.TabIndex = 0
        '
        'ITabControl1
        '
        Me.ITabControl1.AccessibleName = ""
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BackColor2 = System.Drawing.Color.Transparent
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.ImageBackground = My.Resources.Resources._tab_active_28_B
        Appearance2.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.ITabControl1.ActiveTabAppearance = Appearance2
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.ImageBackground = My.Resources.Resources._tab_inactive_28_C
        Me.ITabControl1.Appearance = Appearance1
        Me.ITabControl1.AutoTranslate = True
        Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.BorderColor = System.Drawing.Color.Transparent
        Appearance4.ImageBackground = My.Resources.Resources._tab_content_28
        Appearance4.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Tiled
        Me.ITabControl1.ClientAreaAppearance = Appearance4
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.ITabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControl1.Location = New System.Drawing.Point(0, 0)
        Me.ITabControl1.Name = "ITabControl1"
        Appearance3.BorderColor = System.Drawing.Color.Transparent
        Me.ITabControl1.SelectedTabAppearance = Appearance3
        Me.ITabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.ITabControl1.Size = New System.Drawing.Size(888, 534)
        Me.ITabControl1.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.ButtonSharedControls
        Appearance5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITabControl1.TabHeaderAreaAppearance = Appearance5
        Me.ITabControl1.TabIndex = 357
        Me.ITabControl1.TabPadding = New System.Drawing.Size(2, 7)
        UltraTab1.Key = "Karty"
        UltraTab1.TabPage = Me.UltraTabPageControl3
        UltraTab1.Text = "Základní přehled (položkově)"
        UltraTab2.Key = "Nahrady"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Souhrnný přehled (kontrolní)"
        Me.ITabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.ITabControl1.UseAppStyling = False
        Me.ITabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(884, 496)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(701, 285)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.DenikDPH1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(2, 36)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(884, 496)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.DenikDPH21)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(884, 496)
        '
        'FrmPrehledPlneniDPH
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(888, 534)
        Me.Controls.Add(Me.ITabControl1)
        Me.Name = "FrmPrehledPlneniDPH"
        Me.Tag = "<LS:85#>"
        Me.Text = "Přehled plnění DPH"
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControl1.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
