Partial Class frmList_ObjednavkyVydane
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents CtlObjednavkyDodavatelP1 As IxleZa.Objednavky.ctlObjednavkyDodavatelP
    Friend WithEvents ITabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlObjednavkyDodavatelByItems1 As IxleZa.Objednavky.ctlObjednavkyDodavatelByItems
    Friend WithEvents Synaptic_Objednavky_Vydane1 As IxleZa.Objednavky.Synaptic_Objednavky_Vydane

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Objednavky_Vydane1 = New IxleZa.Objednavky.Synaptic_Objednavky_Vydane()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlObjednavkyDodavatelP1 = New IxleZa.Objednavky.ctlObjednavkyDodavatelP()
        Me.ITabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlObjednavkyDodavatelByItems1 = New IxleZa.Objednavky.ctlObjednavkyDodavatelByItems()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Synaptic_Objednavky_Vydane1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(880, 456)
        '
        'Synaptic_Objednavky_Vydane1
        '
        Me.Synaptic_Objednavky_Vydane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Objednavky_Vydane1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Objednavky_Vydane1.Name = "Synaptic_Objednavky_Vydane1"
        Me.Synaptic_Objednavky_Vydane1.Size = New System.Drawing.Size(880, 456)
        Me.Synaptic_Objednavky_Vydane1.TabIndex = 0
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.CtlObjednavkyDodavatelP1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(880, 456)
        '
        'CtlObjednavkyDodavatelP1
        '
        Me.CtlObjednavkyDodavatelP1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlObjednavkyDodavatelP1.Location = New System.Drawing.Point(0, 0)
        Me.CtlObjednavkyDodavatelP1.Name = "CtlObjednavkyDodavatelP1"
        Me.CtlObjednavkyDodavatelP1.Size = New System.Drawing.Size(880, 456)
        Me.CtlObjednavkyDodavatelP1.TabIndex = 0
        '
        'ITabControl1
        '
        Me.ITabControl1.AccessibleName = ""
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BackColor2 = System.Drawing.Color.Transparent
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.ImageBackground = Global.IxleZa.Objednavky.My.Resources.Resources._tab_active_28_B
        Appearance9.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Centered
        Me.ITabControl1.ActiveTabAppearance = Appearance9
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.ImageBackground = Global.IxleZa.Objednavky.My.Resources.Resources._tab_inactive_28_B
        Me.ITabControl1.Appearance = Appearance1
        Me.ITabControl1.AutoTranslate = True
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Appearance2.ImageBackground = Global.IxleZa.Objednavky.My.Resources.Resources._tab_content_28
        Appearance2.ImageBackgroundStyle = Infragistics.Win.ImageBackgroundStyle.Stretched
        Me.ITabControl1.ClientAreaAppearance = Appearance2
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.ITabControl1.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.ITabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControl1.Location = New System.Drawing.Point(0, 0)
        Me.ITabControl1.Name = "ITabControl1"
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Me.ITabControl1.SelectedTabAppearance = Appearance8
        Me.ITabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.ITabControl1.Size = New System.Drawing.Size(884, 494)
        Me.ITabControl1.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.ITabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.ButtonSharedControls
        Appearance10.BackColor = System.Drawing.Color.White
        Me.ITabControl1.TabHeaderAreaAppearance = Appearance10
        Me.ITabControl1.TabIndex = 439
        Me.ITabControl1.TabPadding = New System.Drawing.Size(2, 7)
        UltraTab1.Key = "Karty"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Objednávky - sumární zobrazení"
        UltraTab2.Key = "Nahrady"
        UltraTab2.TabPage = Me.UltraTabPageControl4
        UltraTab2.Text = "Objednávky - položkové zobrazení"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "Kontrola objednávek"
        Me.ITabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab4})
        Me.ITabControl1.UseAppStyling = False
        Me.ITabControl1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(880, 456)
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(701, 285)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlObjednavkyDodavatelByItems1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(2, 36)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(880, 456)
        '
        'CtlObjednavkyDodavatelByItems1
        '
        Me.CtlObjednavkyDodavatelByItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlObjednavkyDodavatelByItems1.Location = New System.Drawing.Point(0, 0)
        Me.CtlObjednavkyDodavatelByItems1.Name = "CtlObjednavkyDodavatelByItems1"
        Me.CtlObjednavkyDodavatelByItems1.Size = New System.Drawing.Size(880, 456)
        Me.CtlObjednavkyDodavatelByItems1.TabIndex = 0
        '
        'frmList_ObjednavkyVydane
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(884, 494)
        Me.Controls.Add(Me.ITabControl1)
        Me.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Name = "frmList_ObjednavkyVydane"
        Me.Text = "Objednávky u dodavatelů"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.ITabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
