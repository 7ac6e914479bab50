<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPageEditor
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPageEditor))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.HtmlEditor1 = New Ixleza.HTML.Editor.HTMLEditor()
        Me.ITab1 = New Ixleza.Controls.ITab()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter()
        Me.IFormSplitter2 = New Ixleza.Controls.IFormSplitter()
        Me.pnSaving = New System.Windows.Forms.Panel()
        Me.btnSave = New Ixleza.Controls.NButton(Me.components)
        Me.lblSaveInfo = New Ixleza.Controls.ILabel()
        Me.CtlPages1 = New IxleZa.Eshop.ctlPages()
        Me.CtlMenuSet2 = New IxleZa.Eshop.ctlMenuSet()
        Me.CtlMenuTree1 = New IxleZa.Eshop.ctlMenuTree()
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITab1.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.pnSaving.SuspendLayout()
        Me.SuspendLayout()
        '
        'HtmlEditor1
        '
        Me.HtmlEditor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HtmlEditor1.DocumentBody = Nothing
        Me.HtmlEditor1.DocumentHTML = resources.GetString("HtmlEditor1.DocumentHTML")
        Me.HtmlEditor1.DocumentTitle = ""
        Me.HtmlEditor1.Language = Ixleza.HTML.Editor.HTMLEditor.Lang.czechSpellCheck
        Me.HtmlEditor1.Location = New System.Drawing.Point(313, 0)
        Me.HtmlEditor1.Name = "HtmlEditor1"
        Me.HtmlEditor1.ShowBtnAlignCenter = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnAlignLeft = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnAlignRight = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnBodyStyle = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnBold = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnCopy = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnCut = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnEditSource = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnFontColor = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnFormatReset = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnHighlightColor = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnHorizontalRule = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnHyperlink = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnImage = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnIndent = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnItalic = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnNew = Ixleza.HTML.Editor.HTMLEditor.Visibility.dHide
        Me.HtmlEditor1.ShowBtnOpen = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnOrderedList = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnOutdent = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnPaste = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnPrint = Ixleza.HTML.Editor.HTMLEditor.Visibility.dHide
        Me.HtmlEditor1.ShowBtnRedo = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnSave = Ixleza.HTML.Editor.HTMLEditor.Visibility.dHide
        Me.HtmlEditor1.ShowBtnSpellCheck = Ixleza.HTML.Editor.HTMLEditor.Visibility.dHide
        Me.HtmlEditor1.ShowBtnStrikeThrough = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnSubscript = Ixleza.HTML.Editor.HTMLEditor.Visibility.dHide
        Me.HtmlEditor1.ShowBtnSuperScript = Ixleza.HTML.Editor.HTMLEditor.Visibility.dHide
        Me.HtmlEditor1.ShowBtnTable = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnUnderline = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowBtnUndo = Ixleza.HTML.Editor.HTMLEditor.Visibility.dHide
        Me.HtmlEditor1.ShowBtnUnOrderedList = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowCmbFontName = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.ShowCmbTitleInsert = Ixleza.HTML.Editor.HTMLEditor.Visibility.dVisible
        Me.HtmlEditor1.Size = New System.Drawing.Size(516, 457)
        Me.HtmlEditor1.TabIndex = 1
        '
        'ITab1
        '
        Appearance1.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance1.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance1.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Me.ITab1.ActiveTabAppearance = Appearance1
        Appearance2.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BorderColor = System.Drawing.Color.WhiteSmoke
        Appearance2.BorderColor2 = System.Drawing.Color.WhiteSmoke
        Appearance2.BorderColor3DBase = System.Drawing.Color.WhiteSmoke
        Appearance2.FontData.Name = "Calibri"
        Appearance2.FontData.SizeInPoints = 9.0!
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Right
        Me.ITab1.Appearance = Appearance2
        Me.ITab1.AutoTranslate = True
        Me.ITab1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITab1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITab1.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Appearance7.BorderColor2 = System.Drawing.Color.Transparent
        Appearance7.BorderColor3DBase = System.Drawing.Color.Transparent
        Me.ITab1.HotTrackAppearance = Appearance7
        Me.ITab1.ImageSize = New System.Drawing.Size(38, 16)
        Me.ITab1.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.ITab1.Location = New System.Drawing.Point(5, 5)
        Me.ITab1.Name = "ITab1"
        Appearance8.BackColor = System.Drawing.Color.Gainsboro
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.BorderColor2 = System.Drawing.Color.Transparent
        Appearance8.BorderColor3DBase = System.Drawing.Color.Transparent
        Appearance8.FontData.BoldAsString = "False"
        Me.ITab1.SelectedTabAppearance = Appearance8
        Me.ITab1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITab1.Size = New System.Drawing.Size(829, 536)
        Me.ITab1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.StateButtons
        Me.ITab1.TabButtonStyle = CType(4, Infragistics.Win.UIElementButtonStyle)
        Appearance9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ITab1.TabHeaderAreaAppearance = Appearance9
        Me.ITab1.TabIndex = 419
        Me.ITab1.TabPadding = New System.Drawing.Size(10, 8)
        Me.ITab1.TabPageMargins.Bottom = 0
        Me.ITab1.TabPageMargins.Left = 0
        Me.ITab1.TabPageMargins.Right = 0
        Me.ITab1.TabPageMargins.Top = 1
        Tab1.Key = "Pages"
        Tab1.TabPage = Me.UltraTabPageControl1
        Tab1.Text = "Editor stránek"
        Tab2.Key = "Menu"
        Tab2.TabPage = Me.UltraTabPageControl2
        Tab2.Text = "Editor nabídek"
        Me.ITab1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab1, Tab2})
        Me.ITab1.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        Me.ITab1.UseAppStyling = False
        Me.ITab1.UseOsThemes = False
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(829, 501)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.HtmlEditor1)
        Me.UltraTabPageControl1.Controls.Add(Me.pnSaving)
        Me.UltraTabPageControl1.Controls.Add(Me.IFormSplitter1)
        Me.UltraTabPageControl1.Controls.Add(Me.CtlPages1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 35)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(829, 501)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.CtlMenuSet2)
        Me.UltraTabPageControl2.Controls.Add(Me.IFormSplitter2)
        Me.UltraTabPageControl2.Controls.Add(Me.CtlMenuTree1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(829, 501)
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Location = New System.Drawing.Point(307, 0)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 0
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 501)
        Me.IFormSplitter1.TabIndex = 2
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'IFormSplitter2
        '
        Me.IFormSplitter2.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter2.Location = New System.Drawing.Point(327, 0)
        Me.IFormSplitter2.Name = "IFormSplitter2"
        Me.IFormSplitter2.RestoreExtent = 0
        Me.IFormSplitter2.Size = New System.Drawing.Size(6, 501)
        Me.IFormSplitter2.TabIndex = 8
        Me.IFormSplitter2.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'pnSaving
        '
        Me.pnSaving.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnSaving.Controls.Add(Me.lblSaveInfo)
        Me.pnSaving.Controls.Add(Me.btnSave)
        Me.pnSaving.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnSaving.Location = New System.Drawing.Point(313, 457)
        Me.pnSaving.Name = "pnSaving"
        Me.pnSaving.Padding = New System.Windows.Forms.Padding(5)
        Me.pnSaving.Size = New System.Drawing.Size(516, 44)
        Me.pnSaving.TabIndex = 2
        '
        'btnSave
        '
        Appearance4.BackColor = System.Drawing.Color.LightGray
        Appearance4.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance4.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.BackGradientStyle = CType(25, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.DarkGray
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.Image = My.Resources.Resources.Save
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.btnSave.Appearance = Appearance4
        Me.btnSave.AutoSize = True
        Me.btnSave.AutoTranslate = True
        Me.btnSave.BorderStyleInner = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.btnSave.BorderStyleOuter = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.btnSave.Checked = False
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Appearance5.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance5.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.btnSave.HotTrackAppearance = Appearance5
        Me.btnSave.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnSave.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnSave.Location = New System.Drawing.Point(410, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(101, 34)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Uložit změny"
        Me.btnSave.UseAppStyling = False
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblSaveInfo
        '
        Appearance3.FontData.SizeInPoints = 10.0!
        Appearance3.Image = My.Resources.Resources.Info_32__2_
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblSaveInfo.Appearance = Appearance3
        Me.lblSaveInfo.AutoTranslate = True
        Me.lblSaveInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSaveInfo.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblSaveInfo.Location = New System.Drawing.Point(5, 5)
        Me.lblSaveInfo.Name = "lblSaveInfo"
        Me.lblSaveInfo.Size = New System.Drawing.Size(405, 34)
        Me.lblSaveInfo.TabIndex = 8
        Me.lblSaveInfo.Text = "Obsah stránky byl změněn. Pro uložení klikněte na tlačítko uložit."
        '
        'CtlPages1
        '
        Me.CtlPages1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlPages1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPages1.Name = "CtlPages1"
        Me.CtlPages1.Size = New System.Drawing.Size(307, 501)
        Me.CtlPages1.TabIndex = 1
        '
        'CtlMenuSet2
        '
        Me.CtlMenuSet2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlMenuSet2.Location = New System.Drawing.Point(333, 0)
        Me.CtlMenuSet2.Name = "CtlMenuSet2"
        Me.CtlMenuSet2.Size = New System.Drawing.Size(496, 501)
        Me.CtlMenuSet2.TabIndex = 6
        '
        'CtlMenuTree1
        '
        Me.CtlMenuTree1.Dock = System.Windows.Forms.DockStyle.Left
        Me.CtlMenuTree1.Location = New System.Drawing.Point(0, 0)
        Me.CtlMenuTree1.Name = "CtlMenuTree1"
        Me.CtlMenuTree1.Size = New System.Drawing.Size(327, 501)
        Me.CtlMenuTree1.TabIndex = 7
        '
        'ctlPageEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.ITab1)
        Me.Name = "ctlPageEditor"
        Me.Padding = New System.Windows.Forms.Padding(5)
        Me.Size = New System.Drawing.Size(839, 546)
        CType(Me.ITab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITab1.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.pnSaving.ResumeLayout(False)
        Me.pnSaving.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents HtmlEditor1 As Ixleza.HTML.Editor.HTMLEditor
    Friend WithEvents CtlPages1 As ctlPages
    Friend WithEvents CtlMenuSet2 As ctlMenuSet
    Friend WithEvents CtlMenuTree1 As ctlMenuTree
    Friend WithEvents ITab1 As Ixleza.Controls.ITab
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents IFormSplitter2 As Ixleza.Controls.IFormSplitter
    Friend WithEvents pnSaving As System.Windows.Forms.Panel
    Friend WithEvents lblSaveInfo As Ixleza.Controls.ILabel
    Friend WithEvents btnSave As Ixleza.Controls.NButton

End Class
