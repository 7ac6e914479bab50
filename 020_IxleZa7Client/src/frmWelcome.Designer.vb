<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWelcome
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWelcome))
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.UltraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.CtlViewExRate1 = New Core.ctlViewExRate()
        Me.uBar = New Ixleza.Controls.IExplorerBar()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.CtlOrderRequests1 = New IxleZa.Objednavky.ctlOrderRequests()
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        Me.UltraExplorerBarContainerControl3.SuspendLayout()
        CType(Me.uBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uBar.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.CtlOrderRequests1)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(17, 71)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(864, 376)
        Me.UltraExplorerBarContainerControl1.TabIndex = 0
        '
        'UltraExplorerBarContainerControl2
        '
        Me.UltraExplorerBarContainerControl2.Location = New System.Drawing.Point(17, 519)
        Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
        Me.UltraExplorerBarContainerControl2.Size = New System.Drawing.Size(274, 146)
        Me.UltraExplorerBarContainerControl2.TabIndex = 1
        '
        'UltraExplorerBarContainerControl3
        '
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.CtlViewExRate1)
        Me.UltraExplorerBarContainerControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl3.Name = "UltraExplorerBarContainerControl3"
        Me.UltraExplorerBarContainerControl3.Size = New System.Drawing.Size(274, 146)
        Me.UltraExplorerBarContainerControl3.TabIndex = 2
        Me.UltraExplorerBarContainerControl3.Visible = False
        '
        'CtlViewExRate1
        '
        Me.CtlViewExRate1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlViewExRate1.Location = New System.Drawing.Point(0, 0)
        Me.CtlViewExRate1.Name = "CtlViewExRate1"
        Me.CtlViewExRate1.Size = New System.Drawing.Size(274, 146)
        Me.CtlViewExRate1.TabIndex = 0
        Me.CtlViewExRate1.ViewTools = True
        '
        'uBar
        '
        Me.uBar.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Appearance5.BorderColor2 = System.Drawing.Color.White
        Appearance5.FontData.Name = "Tahoma"
        Me.uBar.Appearance = Appearance5
        Me.uBar.AutoTranslate = True
        Me.uBar.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.uBar.ColumnCount = 3
        Me.uBar.ColumnSpacing = 18
        Me.uBar.Controls.Add(Me.UltraExplorerBarContainerControl1)
        Me.uBar.Controls.Add(Me.UltraExplorerBarContainerControl2)
        Me.uBar.Controls.Add(Me.UltraExplorerBarContainerControl3)
        Me.uBar.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarGroup1.ColumnsSpanned = 3
        UltraExplorerBarGroup1.Container = Me.UltraExplorerBarContainerControl1
        UltraExplorerBarGroup1.Key = "OrderRequests"
        Appearance9.TextHAlignAsString = "Left"
        UltraExplorerBarGroup1.Settings.AppearancesLarge.HeaderAppearance = Appearance9
        Appearance10.Image = My.Resources.Resources.Document_Suggestions_Information
        UltraExplorerBarGroup1.Settings.AppearancesSmall.HeaderAppearance = Appearance10
        UltraExplorerBarGroup1.Settings.ContainerHeight = 380
        UltraExplorerBarGroup1.Settings.ItemAreaOuterMargins.Left = 0
        UltraExplorerBarGroup1.Settings.ItemAreaOuterMargins.Right = 0
        UltraExplorerBarGroup1.Settings.ItemAreaOuterMargins.Top = 0
        UltraExplorerBarGroup1.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup1.Text = "Nevyřešené objednávky zákazníků (k objednání u dodavatele)"
        UltraExplorerBarGroup2.Container = Me.UltraExplorerBarContainerControl2
        UltraExplorerBarGroup2.Key = "gAkce"
        Appearance11.Image = My.Resources.Resources.akceinfo48
        UltraExplorerBarGroup2.Settings.AppearancesSmall.HeaderAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.Color.White
        UltraExplorerBarGroup2.Settings.AppearancesSmall.ItemAreaAppearance = Appearance12
        UltraExplorerBarGroup2.Settings.ItemAreaInnerMargins.Bottom = 0
        UltraExplorerBarGroup2.Settings.ItemAreaInnerMargins.Left = 0
        UltraExplorerBarGroup2.Settings.ItemAreaInnerMargins.Right = 0
        UltraExplorerBarGroup2.Settings.ItemAreaInnerMargins.Top = 0
        UltraExplorerBarGroup2.Settings.ItemAreaOuterMargins.Bottom = 0
        UltraExplorerBarGroup2.Settings.ItemAreaOuterMargins.Left = 0
        UltraExplorerBarGroup2.Settings.ItemAreaOuterMargins.Right = 0
        UltraExplorerBarGroup2.Settings.ItemAreaOuterMargins.Top = 0
        UltraExplorerBarGroup2.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup2.Text = "Akce"
        UltraExplorerBarGroup3.Key = "SIDLO"
        Appearance13.Image = My.Resources.Resources.Contact_Card_Blue_Male_Information
        UltraExplorerBarGroup3.Settings.AppearancesSmall.HeaderAppearance = Appearance13
        UltraExplorerBarGroup3.Text = "Aktuální adresa"
        UltraExplorerBarItem1.Text = "New Item"
        UltraExplorerBarItem2.Text = "New Item"
        UltraExplorerBarItem3.Text = "New Item"
        UltraExplorerBarItem4.Text = "New Item"
        UltraExplorerBarItem5.Text = "New Item"
        UltraExplorerBarGroup4.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5})
        UltraExplorerBarGroup4.Key = "SVATKYVYROCI"
        Appearance2.Image = My.Resources.Resources.Business_Partners_Black__Male_Red_Female_Information
        UltraExplorerBarGroup4.Settings.AppearancesSmall.HeaderAppearance = Appearance2
        UltraExplorerBarGroup4.Text = "Svátky & výročí"
        UltraExplorerBarGroup5.Container = Me.UltraExplorerBarContainerControl3
        UltraExplorerBarGroup5.Key = "FAVORITES"
        UltraExplorerBarGroup5.Settings.ItemAreaInnerMargins.Bottom = 0
        UltraExplorerBarGroup5.Settings.ItemAreaInnerMargins.Left = 0
        UltraExplorerBarGroup5.Settings.ItemAreaInnerMargins.Right = 0
        UltraExplorerBarGroup5.Settings.ItemAreaInnerMargins.Top = 0
        UltraExplorerBarGroup5.Settings.ItemAreaOuterMargins.Bottom = 0
        UltraExplorerBarGroup5.Settings.ItemAreaOuterMargins.Left = 0
        UltraExplorerBarGroup5.Settings.ItemAreaOuterMargins.Right = 0
        UltraExplorerBarGroup5.Settings.ItemAreaOuterMargins.Top = 0
        UltraExplorerBarGroup5.Settings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        UltraExplorerBarGroup5.Text = "Aktuální kurzy"
        Me.uBar.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4, UltraExplorerBarGroup5})
        Appearance4.TextVAlignAsString = "Middle"
        Me.uBar.GroupSettings.AppearancesLarge.HeaderAppearance = Appearance4
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalWithGlassTop50
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Appearance6.BorderColor2 = System.Drawing.Color.Transparent
        Appearance6.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance6.TextHAlignAsString = "Center"
        Appearance6.TextVAlignAsString = "Middle"
        Me.uBar.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlLight
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.BorderColor2 = System.Drawing.Color.White
        Appearance7.BorderColor3DBase = System.Drawing.Color.White
        Me.uBar.GroupSettings.AppearancesSmall.ItemAreaAppearance = Appearance7
        Me.uBar.GroupSettings.BorderStyleItemArea = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.uBar.GroupSettings.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.uBar.GroupSettings.MaxLines = 2
        Me.uBar.GroupSpacing = 12
        Me.uBar.ImageSizeLarge = New System.Drawing.Size(48, 48)
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance8.BorderColor = System.Drawing.Color.White
        Me.uBar.ItemSettings.AppearancesSmall.Appearance = Appearance8
        Me.uBar.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        Me.uBar.Location = New System.Drawing.Point(0, 35)
        Me.uBar.Name = "uBar"
        Me.uBar.ShowDefaultContextMenu = False
        Me.uBar.Size = New System.Drawing.Size(914, 528)
        Me.uBar.TabIndex = 3
        Me.uBar.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.uBar.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.Office2007
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.Off
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.uBar)
        Me.Panel1.Controls.Add(Me.IFormMainBar1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(914, 563)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel1.TabIndex = 4
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 4, 25, 10, 3, 12, 154)
        Me.IFormMainBar1.DateTo = New Date(2016, 4, 25, 10, 3, 12, 154)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Description
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(914, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.ManualSet
        Me.InboxControlStyler1.SetStyleSettings(Me.IFormMainBar1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.IFormMainBar1.TabIndex = 4
        Me.IFormMainBar1.Text = "HOME"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'CtlOrderRequests1
        '
        Me.CtlOrderRequests1.AutoRefresh = True
        Me.CtlOrderRequests1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOrderRequests1.Location = New System.Drawing.Point(0, 0)
        Me.CtlOrderRequests1.Name = "CtlOrderRequests1"
        Me.CtlOrderRequests1.ShowMaxButton = True
        Me.CtlOrderRequests1.Size = New System.Drawing.Size(864, 376)
        Me.CtlOrderRequests1.TabIndex = 0
        '
        'frmWelcome
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(914, 563)
        Me.Controls.Add(Me.Panel1)
        Me.Exclusive = Ixleza.Controls.IForm.ExclusivityLevel.None
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWelcome"
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Text = "IxleZa.NET"
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl3.ResumeLayout(False)
        CType(Me.uBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uBar.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents uBar As Ixleza.Controls.IExplorerBar
    Friend WithEvents UltraExplorerBarContainerControl1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents UltraExplorerBarContainerControl2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents CtlOrderRequests1 As IxleZa.Objednavky.ctlOrderRequests
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraExplorerBarContainerControl3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
    Friend WithEvents CtlViewExRate1 As Core.ctlViewExRate
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
