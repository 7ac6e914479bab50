<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlTecDoc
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance1A As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButtonAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceTabItemsActive As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceTabItems As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceTabItems1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceTabItems2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AppearanceTabHeader As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.CtlTecDocGrid1 = New Ixleza.Tecdoc.ctlTecDocGrid
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnZakHistorie = New Ixleza.Controls.IStandardDropdownButton
        Me.btnZakSPZ = New Ixleza.Controls.IStandardDropdownButton
        Me.ILabelEmboss1 = New Ixleza.Controls.ILabelEmboss(Me.components)
        Me.txtOemCislo = New Ixleza.Controls.ITextEditor
        Me.ITabControlItems1 = New Ixleza.Controls.ITabControlItems
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        CType(Me.txtOemCislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ITabControlItems1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ITabControlItems1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 29)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(900, 494)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 494)
        Me.Panel1.TabIndex = 0
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(900, 494)
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.CtlTecDocGrid1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(900, 494)
        Me.Panel2.TabIndex = 1
        '
        'CtlTecDocGrid1
        '
        Me.CtlTecDocGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTecDocGrid1.Location = New System.Drawing.Point(0, 0)
        Me.CtlTecDocGrid1.Name = "CtlTecDocGrid1"
        Me.CtlTecDocGrid1.Size = New System.Drawing.Size(900, 494)
        Me.CtlTecDocGrid1.TabIndex = 0
        '
        'UltraPanel1
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.LightGray
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraPanel1.Appearance = Appearance1
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel9)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraPanel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(900, 49)
        Me.UltraPanel1.TabIndex = 27
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.Transparent
        Me.Panel9.Controls.Add(Me.Panel4)
        Me.Panel9.Controls.Add(Me.Panel5)
        Me.Panel9.Controls.Add(Me.Panel7)
        Me.Panel9.Controls.Add(Me.txtOemCislo)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel9.Size = New System.Drawing.Size(900, 49)
        Me.Panel9.TabIndex = 27
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DarkGray
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(10, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1, 39)
        Me.Panel3.TabIndex = 29
        '
        'btnZakHistorie
        '
        Appearance6.ForeColor = System.Drawing.Color.SlateGray
        Appearance6.TextVAlignAsString = "Middle"
        Me.btnZakHistorie.Appearance = Appearance6
        Me.btnZakHistorie.AutoSize = True
        Me.btnZakHistorie.AutoTranslate = False
        Me.btnZakHistorie.ButtonStyle = CType(9, Infragistics.Win.UIElementButtonStyle)
        Me.btnZakHistorie.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZakHistorie.Dock = System.Windows.Forms.DockStyle.Left
        Appearance2.FontData.UnderlineAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnZakHistorie.HotTrackAppearance = Appearance2
        Me.btnZakHistorie.Location = New System.Drawing.Point(3, 18)
        Me.btnZakHistorie.Name = "btnZakHistorie"
        Me.btnZakHistorie.PopupItemKey = "lstHistoyrCustomer"
        Me.btnZakHistorie.ShowFocusRect = False
        Me.btnZakHistorie.ShowOutline = False
        Me.btnZakHistorie.Size = New System.Drawing.Size(94, 21)
        Me.btnZakHistorie.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.btnZakHistorie.TabIndex = 28
        Me.btnZakHistorie.TabStop = False
        Me.btnZakHistorie.Text = "Historie hledání"
        Me.btnZakHistorie.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        Me.btnZakHistorie.UseAppStyling = False
        Me.btnZakHistorie.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnZakHistorie.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnZakSPZ
        '
        Appearance3.ForeColor = System.Drawing.Color.SlateGray
        Appearance3.TextVAlignAsString = "Middle"
        Me.btnZakSPZ.Appearance = Appearance3
        Me.btnZakSPZ.AutoSize = True
        Me.btnZakSPZ.AutoTranslate = False
        Me.btnZakSPZ.ButtonStyle = CType(9, Infragistics.Win.UIElementButtonStyle)
        Me.btnZakSPZ.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnZakSPZ.Dock = System.Windows.Forms.DockStyle.Left
        Appearance7.FontData.UnderlineAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.DodgerBlue
        Me.btnZakSPZ.HotTrackAppearance = Appearance7
        Me.btnZakSPZ.Location = New System.Drawing.Point(97, 18)
        Me.btnZakSPZ.Name = "btnZakSPZ"
        Me.btnZakSPZ.PopupItemKey = "lstCustomerSPZ"
        Me.btnZakSPZ.ShowFocusRect = False
        Me.btnZakSPZ.ShowOutline = False
        Me.btnZakSPZ.Size = New System.Drawing.Size(83, 21)
        Me.btnZakSPZ.Style = CType(1, Infragistics.Win.Misc.SplitButtonDisplayStyle)
        Me.btnZakSPZ.TabIndex = 27
        Me.btnZakSPZ.TabStop = False
        Me.btnZakSPZ.Text = "Uložené SPZ"
        Me.btnZakSPZ.TextRenderingMode = CType(1, Infragistics.Win.TextRenderingMode)
        Me.btnZakSPZ.UseAppStyling = False
        Me.btnZakSPZ.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.btnZakSPZ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabelEmboss1
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.BackColor2 = System.Drawing.Color.Transparent
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.SizeInPoints = 12.0!
        Appearance11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance11.TextHAlignAsString = "Left"
        Me.ILabelEmboss1.Appearance = Appearance11
        Me.ILabelEmboss1.Caption = "TecDoc"
        Me.ILabelEmboss1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ILabelEmboss1.EmbossColor = System.Drawing.Color.WhiteSmoke
        Me.ILabelEmboss1.EmbossMode = Ixleza.Controls.ILabelEmboss.EmbossModeList.Emboss
        Me.ILabelEmboss1.Location = New System.Drawing.Point(0, 0)
        Me.ILabelEmboss1.Name = "ILabelEmboss1"
        Me.ILabelEmboss1.Size = New System.Drawing.Size(231, 18)
        Me.ILabelEmboss1.TabIndex = 26
        Me.ILabelEmboss1.XOffset = 1.0!
        Me.ILabelEmboss1.YOffset = 1.0!
        '
        'txtOemCislo
        '
        Appearance13.BorderColor = System.Drawing.Color.DarkGray
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.FontData.SizeInPoints = 16.0!
        Me.txtOemCislo.Appearance = Appearance13
        Me.txtOemCislo.AutoSize = False
        Me.txtOemCislo.AutoTranslate = True
        Me.txtOemCislo.BorderStyle = CType(4, Infragistics.Win.UIElementBorderStyle)
        EditorButtonAppearance1.BackColor = System.Drawing.Color.White
        EditorButtonAppearance1.BackColor2 = System.Drawing.Color.WhiteSmoke
        EditorButtonAppearance1.BackGradientStyle = CType(38, Infragistics.Win.GradientStyle)
        EditorButtonAppearance1.Image = Global.Ixleza.Tecdoc.My.Resources.Resources.serach_field_16c
        EditorButtonAppearance1.ImageVAlign = Infragistics.Win.VAlign.Top
        EditorButtonAppearance1.TextHAlignAsString = "Center"
        EditorButton1.Appearance = EditorButtonAppearance1
        EditorButton1.ButtonStyle = CType(8, Infragistics.Win.UIElementButtonStyle)
        EditorButton1.Key = "Find"
        EditorButton1.Text = "Hledat (Enter)"
        EditorButton1.Width = 80
        Me.txtOemCislo.ButtonsRight.Add(EditorButton1)
        Me.txtOemCislo.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtOemCislo.Location = New System.Drawing.Point(5, 5)
        Me.txtOemCislo.Name = "txtOemCislo"
        Me.txtOemCislo.NullText = "Zadejte hledané číslo..."
        Appearance1A.FontData.BoldAsString = "False"
        Appearance1A.FontData.ItalicAsString = "False"
        Appearance1A.FontData.Name = "Tahoma"
        Appearance1A.FontData.SizeInPoints = 10.0!
        Appearance1A.ForeColor = System.Drawing.Color.DarkGray
        Appearance1A.TextHAlignAsString = "Left"
        Appearance1A.TextVAlignAsString = "Bottom"
        Me.txtOemCislo.NullTextAppearance = Appearance1A
        Me.txtOemCislo.Size = New System.Drawing.Size(342, 39)
        Me.txtOemCislo.TabIndex = 25
        Me.txtOemCislo.UseAppStyling = False
        Me.txtOemCislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ITabControlItems1
        '
        AppearanceTabItemsActive.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(141, Byte), Integer), CType(CType(192, Byte), Integer))
        AppearanceTabItemsActive.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        AppearanceTabItemsActive.BackGradientAlignment = CType(1, Infragistics.Win.GradientAlignment)
        AppearanceTabItemsActive.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        AppearanceTabItemsActive.BorderColor = System.Drawing.Color.Transparent
        AppearanceTabItemsActive.FontData.BoldAsString = "False"
        Me.ITabControlItems1.ActiveTabAppearance = AppearanceTabItemsActive
        AppearanceTabItems1.BackColor = System.Drawing.Color.WhiteSmoke
        AppearanceTabItems1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        AppearanceTabItems1.BorderColor = System.Drawing.Color.Transparent
        AppearanceTabItems1.BorderColor2 = System.Drawing.Color.Transparent
        AppearanceTabItems1.BorderColor3DBase = System.Drawing.Color.Transparent
        AppearanceTabItems1.FontData.SizeInPoints = 10.0!
        AppearanceTabItems1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        Me.ITabControlItems1.Appearance = AppearanceTabItems1
        Me.ITabControlItems1.AutoTranslate = True
        AppearanceTabItems.BackGradientStyle = Infragistics.Win.GradientStyle.None
        AppearanceTabItems.BorderColor = System.Drawing.Color.Transparent
        AppearanceTabItems.BorderColor2 = System.Drawing.Color.Transparent
        Me.ITabControlItems1.ClientAreaAppearance = AppearanceTabItems
        Me.ITabControlItems1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.ITabControlItems1.Controls.Add(Me.UltraTabPageControl1)
        Me.ITabControlItems1.Controls.Add(Me.UltraTabPageControl2)
        Me.ITabControlItems1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ITabControlItems1.Location = New System.Drawing.Point(0, 49)
        Me.ITabControlItems1.Name = "ITabControlItems1"
        AppearanceTabItems2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        AppearanceTabItems2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(94, Byte), Integer), CType(CType(141, Byte), Integer))
        AppearanceTabItems2.ForeColor = System.Drawing.Color.White
        Me.ITabControlItems1.SelectedTabAppearance = AppearanceTabItems2
        Me.ITabControlItems1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.ITabControlItems1.Size = New System.Drawing.Size(900, 523)
        Me.ITabControlItems1.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.ITabControlItems1.Style = CType(5, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        AppearanceTabHeader.BackColor = System.Drawing.Color.WhiteSmoke
        AppearanceTabHeader.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.ITabControlItems1.TabHeaderAreaAppearance = AppearanceTabHeader
        Me.ITabControlItems1.TabIndex = 28
        Me.ITabControlItems1.TabPadding = New System.Drawing.Size(-2, 1)
        Me.ITabControlItems1.TabPageMargins.Bottom = 0
        Me.ITabControlItems1.TabPageMargins.Left = 0
        Me.ITabControlItems1.TabPageMargins.Right = 0
        Me.ITabControlItems1.TabPageMargins.Top = 5
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Vyhledávání podle vozidla"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Výsledky hledání"
        Me.ITabControlItems1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.ITabControlItems1.UseAppStyling = False
        Me.ITabControlItems1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ITabControlItems1.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(900, 494)
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnZakSPZ)
        Me.Panel5.Controls.Add(Me.btnZakHistorie)
        Me.Panel5.Controls.Add(Me.Panel6)
        Me.Panel5.Controls.Add(Me.ILabelEmboss1)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(368, 5)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(231, 39)
        Me.Panel5.TabIndex = 31
        '
        'Panel6
        '
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel6.Location = New System.Drawing.Point(0, 18)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(3, 21)
        Me.Panel6.TabIndex = 29
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Panel3)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel7.Location = New System.Drawing.Point(347, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel7.Size = New System.Drawing.Size(21, 39)
        Me.Panel7.TabIndex = 32
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(599, 5)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.Panel4.Size = New System.Drawing.Size(21, 39)
        Me.Panel4.TabIndex = 33
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.DarkGray
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(10, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(1, 39)
        Me.Panel8.TabIndex = 29
        '
        'ctlTecDoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ITabControlItems1)
        Me.Controls.Add(Me.UltraPanel1)
        Me.Name = "ctlTecDoc"
        Me.Size = New System.Drawing.Size(900, 572)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.txtOemCislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ITabControlItems1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ITabControlItems1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlTecDocGrid1 As Ixleza.Tecdoc.ctlTecDocGrid
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents txtOemCislo As Ixleza.Controls.ITextEditor
    Friend WithEvents ITabControlItems1 As Ixleza.Controls.ITabControlItems
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ILabelEmboss1 As Ixleza.Controls.ILabelEmboss
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnZakHistorie As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents btnZakSPZ As Ixleza.Controls.IStandardDropdownButton
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel

End Class
