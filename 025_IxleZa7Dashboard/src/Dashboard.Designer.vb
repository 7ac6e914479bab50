<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Dashboard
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
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Dashboard))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnCreate = New Ixleza.Controls.IStandardButton()
        Me.TabSestavy = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.btnConfigure = New Ixleza.Controls.IStandardButton()
        Me.btnEdit = New Ixleza.Controls.IStandardButton()
        Me.btnRemove = New Ixleza.Controls.IStandardButton()
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel()
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel5.SuspendLayout()
        CType(Me.TabSestavy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSestavy.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1068, 466)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1068, 453)
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Panel5.Controls.Add(Me.btnCreate)
        Me.Panel5.Controls.Add(Me.TabSestavy)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(0, 35)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel5.Size = New System.Drawing.Size(1078, 509)
        Me.Panel5.TabIndex = 11
        '
        'btnCreate
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.Image = My.Resources.Resources.pridat_profil
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btnCreate.Appearance = Appearance19
        Me.btnCreate.AutoTranslate = True
        Me.btnCreate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.btnCreate.HotTrackAppearance = Appearance1
        Me.btnCreate.ImageSize = New System.Drawing.Size(19, 19)
        Me.btnCreate.Location = New System.Drawing.Point(10, 5)
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.ShowFocusRect = False
        Me.btnCreate.ShowOutline = False
        Me.btnCreate.Size = New System.Drawing.Size(109, 30)
        Me.btnCreate.TabIndex = 18
        Me.btnCreate.TabStop = False
        Me.btnCreate.Text = "Přidat profil"
        Me.btnCreate.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnCreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabSestavy
        '
        Me.TabSestavy.AccessibleName = ""
        Appearance8.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.Color.DarkGray
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Tahoma"
        Me.TabSestavy.ActiveTabAppearance = Appearance8
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Me.TabSestavy.Appearance = Appearance13
        Me.TabSestavy.AutoTranslate = True
        Appearance7.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.BorderColor = System.Drawing.Color.DarkGray
        Me.TabSestavy.ClientAreaAppearance = Appearance7
        Me.TabSestavy.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TabSestavy.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.TabSestavy.Controls.Add(Me.UltraTabPageControl1)
        Me.TabSestavy.Controls.Add(Me.UltraTabPageControl2)
        Me.TabSestavy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabSestavy.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.TabSestavy.Location = New System.Drawing.Point(4, 4)
        Me.TabSestavy.Name = "TabSestavy"
        Me.TabSestavy.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TabSestavy.Size = New System.Drawing.Size(1070, 501)
        Me.TabSestavy.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabSestavy.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(120)
        Me.TabSestavy.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010
        Me.TabSestavy.TabCloseButtonAlignment = Infragistics.Win.UltraWinTabs.TabCloseButtonAlignment.TabLeft
        Me.TabSestavy.TabCloseButtonVisibility = Infragistics.Win.UltraWinTabs.TabCloseButtonVisibility.Always
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.TabSestavy.TabHeaderAreaAppearance = Appearance12
        Me.TabSestavy.TabIndex = 414
        Me.TabSestavy.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Profil design"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Profil basic"
        Me.TabSestavy.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.TabSestavy.UseAppStyling = False
        Me.TabSestavy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TabSestavy.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(1068, 466)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'btnConfigure
        '
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance16.BackColor2 = System.Drawing.Color.Silver
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance16.FontData.SizeInPoints = 8.0!
        Appearance16.Image = My.Resources.Resources.konfigurovat
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.btnConfigure.Appearance = Appearance16
        Me.btnConfigure.AutoTranslate = True
        Me.btnConfigure.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnConfigure.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnConfigure.ImageSize = New System.Drawing.Size(44, 43)
        Me.btnConfigure.Location = New System.Drawing.Point(1, 0)
        Me.btnConfigure.Name = "btnConfigure"
        Me.btnConfigure.Padding = New System.Drawing.Size(4, 8)
        Me.btnConfigure.ShowFocusRect = False
        Me.btnConfigure.ShowOutline = False
        Me.btnConfigure.Size = New System.Drawing.Size(90, 70)
        Me.btnConfigure.TabIndex = 21
        Me.btnConfigure.Text = "Konfigurovat"
        Me.btnConfigure.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnEdit
        '
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance14.BackColor2 = System.Drawing.Color.Silver
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance14.Image = My.Resources.Resources.editovat
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.btnEdit.Appearance = Appearance14
        Me.btnEdit.AutoTranslate = True
        Me.btnEdit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnEdit.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnEdit.ImageSize = New System.Drawing.Size(44, 44)
        Me.btnEdit.Location = New System.Drawing.Point(91, 0)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Padding = New System.Drawing.Size(4, 8)
        Me.btnEdit.ShowFocusRect = False
        Me.btnEdit.ShowOutline = False
        Me.btnEdit.Size = New System.Drawing.Size(83, 70)
        Me.btnEdit.TabIndex = 23
        Me.btnEdit.Text = " Upravit"
        Me.btnEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnRemove
        '
        Appearance15.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance15.BackColor2 = System.Drawing.Color.Silver
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance15.FontData.SizeInPoints = 8.0!
        Appearance15.Image = My.Resources.Resources.smazat
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.btnRemove.Appearance = Appearance15
        Me.btnRemove.AutoTranslate = True
        Me.btnRemove.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.btnRemove.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnRemove.ImageSize = New System.Drawing.Size(44, 43)
        Me.btnRemove.Location = New System.Drawing.Point(174, 0)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Padding = New System.Drawing.Size(4, 8)
        Me.btnRemove.ShowFocusRect = False
        Me.btnRemove.ShowOutline = False
        Me.btnRemove.Size = New System.Drawing.Size(90, 70)
        Me.btnRemove.TabIndex = 19
        Me.btnRemove.Text = " Odstranit"
        Me.btnRemove.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraPanel2
        '
        Me.UltraPanel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraPanel2.Appearance = Appearance9
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.btnRemove)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.btnEdit)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.btnConfigure)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraPanel3)
        Me.UltraPanel2.Location = New System.Drawing.Point(813, 0)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(265, 70)
        Me.UltraPanel2.TabIndex = 415
        '
        'UltraPanel3
        '
        Appearance10.BackColor = System.Drawing.Color.LightGray
        Me.UltraPanel3.Appearance = Appearance10
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraPanel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(1, 70)
        Me.UltraPanel3.TabIndex = 0
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10)
        Me.IFormMainBar1.Size = New System.Drawing.Size(1078, 35)
        Me.IFormMainBar1.TabIndex = 416
        Me.IFormMainBar1.Text = "DASHBOARD"
        '
        'Dashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1078, 544)
        Me.Controls.Add(Me.UltraPanel2)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.MainTabColor = System.Drawing.Color.WhiteSmoke
        Me.Name = "Dashboard"
        Me.Text = "Dashboard"
        Me.Panel5.ResumeLayout(False)
        CType(Me.TabSestavy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSestavy.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ResumeLayout(False)
        Me.UltraPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents TabSestavy As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnRemove As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCreate As Ixleza.Controls.IStandardButton
    Friend WithEvents btnConfigure As Ixleza.Controls.IStandardButton
    Friend WithEvents btnEdit As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
