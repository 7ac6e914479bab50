<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlMenuSet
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pnSaving = New System.Windows.Forms.Panel()
        Me.lblSaveInfo = New Ixleza.Controls.ILabel()
        Me.btnSave = New Ixleza.Controls.NButton(Me.components)
        Me.NLabel1 = New Ixleza.Controls.ILabel()
        Me.txtNazev = New Ixleza.Controls.ITextEditor()
        Me.NLabel2 = New Ixleza.Controls.ILabel()
        Me.txtToolTip = New Ixleza.Controls.ITextEditor()
        Me.NLabel4 = New Ixleza.Controls.ILabel()
        Me.nmOrderIndex = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.NLabel5 = New Ixleza.Controls.ILabel()
        Me.cboObsah = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.NLabel7 = New Ixleza.Controls.ILabel()
        Me.txtURL = New Ixleza.Controls.ITextEditor()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.pnSaving.SuspendLayout()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtToolTip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmOrderIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboObsah, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtURL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnSaving
        '
        Me.pnSaving.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.pnSaving.Controls.Add(Me.lblSaveInfo)
        Me.pnSaving.Controls.Add(Me.btnSave)
        Me.pnSaving.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnSaving.Location = New System.Drawing.Point(0, 485)
        Me.pnSaving.Name = "pnSaving"
        Me.pnSaving.Padding = New System.Windows.Forms.Padding(5)
        Me.pnSaving.Size = New System.Drawing.Size(502, 44)
        Me.pnSaving.TabIndex = 3
        '
        'lblSaveInfo
        '
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.Image = My.Resources.Resources.Info_32__2_
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblSaveInfo.Appearance = Appearance1
        Me.lblSaveInfo.AutoTranslate = True
        Me.lblSaveInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblSaveInfo.ImageSize = New System.Drawing.Size(32, 32)
        Me.lblSaveInfo.Location = New System.Drawing.Point(5, 5)
        Me.lblSaveInfo.Name = "lblSaveInfo"
        Me.lblSaveInfo.Size = New System.Drawing.Size(391, 34)
        Me.lblSaveInfo.TabIndex = 8
        Me.lblSaveInfo.Text = "Nastavení menu bylo změněno. Pro uložení klikněte na tlačítko uložit."
        '
        'btnSave
        '
        Appearance2.BackColor = System.Drawing.Color.LightGray
        Appearance2.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance2.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Sunken
        Appearance2.BorderColor = System.Drawing.Color.DarkGray
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.Image = My.Resources.Resources.Save
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.btnSave.Appearance = Appearance2
        Me.btnSave.AutoSize = True
        Me.btnSave.AutoTranslate = True
        Me.btnSave.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnSave.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Right
        Appearance3.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance3.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(180, Byte), Integer))
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.btnSave.HotTrackAppearance = Appearance3
        Me.btnSave.ImageSize = New System.Drawing.Size(24, 24)
        Me.btnSave.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnSave.Location = New System.Drawing.Point(396, 5)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(101, 34)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Uložit změny"
        Me.btnSave.UseAppStyling = False
        Me.btnSave.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnSave.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'NLabel1
        '
        Me.NLabel1.AutoSize = True
        Me.NLabel1.AutoTranslate = True
        Me.NLabel1.Location = New System.Drawing.Point(29, 25)
        Me.NLabel1.Name = "NLabel1"
        Me.NLabel1.Size = New System.Drawing.Size(44, 14)
        Me.NLabel1.TabIndex = 4
        Me.NLabel1.Text = "Titulek :"
        '
        'txtNazev
        '
        Me.txtNazev.AutoTranslate = True
        Me.txtNazev.Location = New System.Drawing.Point(90, 22)
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(305, 21)
        Me.txtNazev.TabIndex = 5
        '
        'NLabel2
        '
        Me.NLabel2.AutoSize = True
        Me.NLabel2.AutoTranslate = True
        Me.NLabel2.Location = New System.Drawing.Point(29, 60)
        Me.NLabel2.Name = "NLabel2"
        Me.NLabel2.Size = New System.Drawing.Size(48, 14)
        Me.NLabel2.TabIndex = 6
        Me.NLabel2.Text = "ToolTip :"
        '
        'txtToolTip
        '
        Me.txtToolTip.AutoTranslate = True
        Me.txtToolTip.Location = New System.Drawing.Point(90, 57)
        Me.txtToolTip.Name = "txtToolTip"
        Me.txtToolTip.Size = New System.Drawing.Size(305, 21)
        Me.txtToolTip.TabIndex = 7
        '
        'NLabel4
        '
        Me.NLabel4.AutoSize = True
        Me.NLabel4.AutoTranslate = True
        Me.NLabel4.Location = New System.Drawing.Point(29, 90)
        Me.NLabel4.Name = "NLabel4"
        Me.NLabel4.Size = New System.Drawing.Size(43, 14)
        Me.NLabel4.TabIndex = 10
        Me.NLabel4.Text = "Pořadí :"
        '
        'nmOrderIndex
        '
        Me.nmOrderIndex.Location = New System.Drawing.Point(91, 87)
        Me.nmOrderIndex.Name = "nmOrderIndex"
        Me.nmOrderIndex.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmOrderIndex.Size = New System.Drawing.Size(64, 21)
        Me.nmOrderIndex.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmOrderIndex.TabIndex = 11
        '
        'NLabel5
        '
        Me.NLabel5.AutoSize = True
        Me.NLabel5.AutoTranslate = True
        Me.NLabel5.Location = New System.Drawing.Point(29, 125)
        Me.NLabel5.Name = "NLabel5"
        Me.NLabel5.Size = New System.Drawing.Size(44, 14)
        Me.NLabel5.TabIndex = 12
        Me.NLabel5.Text = "Obsah :"
        '
        'cboObsah
        '
        Me.cboObsah.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboObsah.Location = New System.Drawing.Point(90, 122)
        Me.cboObsah.Name = "cboObsah"
        Me.cboObsah.Size = New System.Drawing.Size(305, 21)
        Me.cboObsah.TabIndex = 13
        '
        'NLabel7
        '
        Me.NLabel7.AutoSize = True
        Me.NLabel7.AutoTranslate = True
        Me.NLabel7.Location = New System.Drawing.Point(29, 164)
        Me.NLabel7.Name = "NLabel7"
        Me.NLabel7.Size = New System.Drawing.Size(33, 14)
        Me.NLabel7.TabIndex = 15
        Me.NLabel7.Text = "URL :"
        '
        'txtURL
        '
        Me.txtURL.AutoTranslate = True
        Me.txtURL.Location = New System.Drawing.Point(90, 161)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(305, 21)
        Me.txtURL.TabIndex = 16
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 483)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(502, 2)
        Me.MenuSplitterH1.TabIndex = 17
        '
        'ctlMenuSet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.txtURL)
        Me.Controls.Add(Me.NLabel7)
        Me.Controls.Add(Me.cboObsah)
        Me.Controls.Add(Me.NLabel5)
        Me.Controls.Add(Me.nmOrderIndex)
        Me.Controls.Add(Me.NLabel4)
        Me.Controls.Add(Me.txtToolTip)
        Me.Controls.Add(Me.NLabel2)
        Me.Controls.Add(Me.txtNazev)
        Me.Controls.Add(Me.NLabel1)
        Me.Controls.Add(Me.pnSaving)
        Me.Name = "ctlMenuSet"
        Me.Size = New System.Drawing.Size(502, 529)
        Me.pnSaving.ResumeLayout(False)
        Me.pnSaving.PerformLayout()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtToolTip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmOrderIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboObsah, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtURL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnSaving As System.Windows.Forms.Panel
    Friend WithEvents lblSaveInfo As Ixleza.Controls.ILabel
    Friend WithEvents btnSave As Ixleza.Controls.NButton
    Friend WithEvents NLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents NLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtToolTip As Ixleza.Controls.ITextEditor
    Friend WithEvents NLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents nmOrderIndex As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents NLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents cboObsah As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents NLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents txtURL As Ixleza.Controls.ITextEditor
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH

End Class
