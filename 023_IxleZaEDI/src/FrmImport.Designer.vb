<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmImport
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UPGTotal = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lblTotatlStepsText = New Ixleza.Controls.ILabel
        Me.UPGCurrent = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lblCurrentStepText = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSelectFile = New Ixleza.Controls.IStandardButton
        Me.txtFile = New Ixleza.Controls.ITextEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cboImportType = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        Me.IxlezaCaption1 = New Core.IxlezaCaption
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.cboTypDoc = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.txtFile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboImportType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTypDoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = My.Resources.Resources.DataContainer_MoveNextHS
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(368, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 33
        Me.BtnOK.Tag = "<LS:13#>"
        Me.BtnOK.Text = "Spustit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(446, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 34
        Me.BtnStorno.Tag = "<LS:14#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 307)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(531, 44)
        Me.Panel6.TabIndex = 442
        '
        'UltraLabel7
        '
        Appearance3.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel7.Appearance = Appearance3
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(531, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.Panel2.Controls.Add(Me.UPGTotal)
        Me.Panel2.Controls.Add(Me.lblTotatlStepsText)
        Me.Panel2.Controls.Add(Me.UPGCurrent)
        Me.Panel2.Controls.Add(Me.lblCurrentStepText)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 170)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(531, 137)
        Me.Panel2.TabIndex = 495
        Me.Panel2.Visible = False
        '
        'UPGTotal
        '
        Me.UPGTotal.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.UPGTotal.Appearance = Appearance4
        Me.UPGTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance5.BackColor = System.Drawing.Color.Gold
        Appearance5.BackColor2 = System.Drawing.Color.Orange
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UPGTotal.FillAppearance = Appearance5
        Me.UPGTotal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UPGTotal.Location = New System.Drawing.Point(21, 37)
        Me.UPGTotal.Name = "UPGTotal"
        Me.UPGTotal.Size = New System.Drawing.Size(487, 21)
        Me.UPGTotal.TabIndex = 347
        Me.UPGTotal.Text = "[Formatted]"
        Me.UPGTotal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGTotal.Value = 70
        '
        'lblTotatlStepsText
        '
        Me.lblTotatlStepsText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblTotatlStepsText.Appearance = Appearance6
        Me.lblTotatlStepsText.AutoTranslate = True
        Me.lblTotatlStepsText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTotatlStepsText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblTotatlStepsText.ForeColor = System.Drawing.Color.Gray
        Me.lblTotatlStepsText.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblTotatlStepsText.Location = New System.Drawing.Point(19, 8)
        Me.lblTotatlStepsText.Name = "lblTotatlStepsText"
        Me.lblTotatlStepsText.Size = New System.Drawing.Size(487, 23)
        Me.lblTotatlStepsText.TabIndex = 348
        Me.lblTotatlStepsText.Tag = ""
        Me.lblTotatlStepsText.Text = "Průběh..."
        '
        'UPGCurrent
        '
        Me.UPGCurrent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.UPGCurrent.Appearance = Appearance7
        Me.UPGCurrent.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance2.BackColor = System.Drawing.Color.Gold
        Appearance2.BackColor2 = System.Drawing.Color.Orange
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UPGCurrent.FillAppearance = Appearance2
        Me.UPGCurrent.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.UPGCurrent.Location = New System.Drawing.Point(21, 93)
        Me.UPGCurrent.Name = "UPGCurrent"
        Me.UPGCurrent.Size = New System.Drawing.Size(487, 21)
        Me.UPGCurrent.TabIndex = 337
        Me.UPGCurrent.Text = "[Formatted]"
        Me.UPGCurrent.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGCurrent.Value = 70
        '
        'lblCurrentStepText
        '
        Me.lblCurrentStepText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblCurrentStepText.Appearance = Appearance8
        Me.lblCurrentStepText.AutoTranslate = True
        Me.lblCurrentStepText.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCurrentStepText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblCurrentStepText.ForeColor = System.Drawing.Color.Gray
        Me.lblCurrentStepText.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCurrentStepText.Location = New System.Drawing.Point(21, 64)
        Me.lblCurrentStepText.Name = "lblCurrentStepText"
        Me.lblCurrentStepText.Size = New System.Drawing.Size(487, 23)
        Me.lblCurrentStepText.TabIndex = 344
        Me.lblCurrentStepText.Tag = ""
        Me.lblCurrentStepText.Text = "Průběh..."
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Controls.Add(Me.cboTypDoc)
        Me.Panel1.Controls.Add(Me.btnSelectFile)
        Me.Panel1.Controls.Add(Me.txtFile)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.cboImportType)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(531, 122)
        Me.Panel1.TabIndex = 498
        '
        'btnSelectFile
        '
        Me.btnSelectFile.AutoTranslate = True
        Me.btnSelectFile.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnSelectFile.Location = New System.Drawing.Point(434, 74)
        Me.btnSelectFile.Name = "btnSelectFile"
        Me.btnSelectFile.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectFile.TabIndex = 453
        Me.btnSelectFile.Tag = "<LS:12#>"
        Me.btnSelectFile.Text = "Vybrat"
        '
        'txtFile
        '
        Me.txtFile.AutoTranslate = True
        Me.txtFile.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtFile.Location = New System.Drawing.Point(110, 76)
        Me.txtFile.Name = "txtFile"
        Me.txtFile.ReadOnly = True
        Me.txtFile.Size = New System.Drawing.Size(315, 19)
        Me.txtFile.TabIndex = 452
        '
        'UltraLabel3
        '
        Me.UltraLabel3.AutoSize = True
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(13, 80)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(86, 14)
        Me.UltraLabel3.TabIndex = 451
        Me.UltraLabel3.Tag = "<LS:21#>"
        Me.UltraLabel3.Text = "Vstupní soubor :"
        '
        'UltraLabel1
        '
        Me.UltraLabel1.AutoSize = True
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(43, 48)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(54, 14)
        Me.UltraLabel1.TabIndex = 450
        Me.UltraLabel1.Tag = "<LS:20#>"
        Me.UltraLabel1.Text = "Výběr IS :"
        '
        'cboImportType
        '
        Me.cboImportType.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboImportType.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboImportType.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboImportType.Location = New System.Drawing.Point(110, 45)
        Me.cboImportType.Name = "cboImportType"
        Me.cboImportType.Size = New System.Drawing.Size(315, 19)
        Me.cboImportType.TabIndex = 449
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(526, 30)
        Me.IxlezaInfoPanel1.TabIndex = 496
        Me.IxlezaInfoPanel1.Visible = False
        '
        'IxlezaCaption1
        '
        Me.IxlezaCaption1.AutoSearch = False
        Me.IxlezaCaption1.AutoTranslate = True
        Me.IxlezaCaption1.Caption = "Import dat z jiných informačních systémů"
        Me.IxlezaCaption1.DateFrom = New Date(2016, 4, 21, 8, 33, 22, 54)
        Me.IxlezaCaption1.DateFromChecked = False
        Me.IxlezaCaption1.DateTo = New Date(2016, 4, 21, 8, 33, 22, 54)
        Me.IxlezaCaption1.DateToChecked = False
        Me.IxlezaCaption1.DefaultSearchMode = Core.Enums.MetodaHledani.Like
        Me.IxlezaCaption1.Description = "Import dat"
        Me.IxlezaCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaption1.Image = My.Resources.Resources.Save_Move_Down48
        Me.IxlezaCaption1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaption1.Name = "IxlezaCaption1"
        Me.IxlezaCaption1.NavigatedGrid = Nothing
        Me.IxlezaCaption1.SearchText = ""
        Me.IxlezaCaption1.Size = New System.Drawing.Size(531, 48)
        Me.IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.All
        Me.IxlezaCaption1.TabIndex = 447
        Me.IxlezaCaption1.TOPValue = Core.IxlezaCaption.TopSelectEnum.F5000
        Me.IxlezaCaption1.ViewBackButtonControl = False
        Me.IxlezaCaption1.ViewCaption = True
        Me.IxlezaCaption1.ViewDate = False
        Me.IxlezaCaption1.ViewDateCheck = False
        Me.IxlezaCaption1.ViewFormControlButtons = False
        Me.IxlezaCaption1.ViewGridLayout = False
        Me.IxlezaCaption1.ViewImage = True
        Me.IxlezaCaption1.ViewRefreshButton = False
        Me.IxlezaCaption1.ViewSearch = False
        Me.IxlezaCaption1.ViewSearchOptions = False
        Me.IxlezaCaption1.ViewTopSelect = False
        '
        'ILabel1
        '
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(27, 16)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(70, 14)
        Me.ILabel1.TabIndex = 455
        Me.ILabel1.Tag = "<LS:20#>"
        Me.ILabel1.Text = "Typ importu :"
        '
        'cboTypDoc
        '
        Me.cboTypDoc.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTypDoc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboTypDoc.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboTypDoc.Location = New System.Drawing.Point(110, 13)
        Me.cboTypDoc.Name = "cboTypDoc"
        Me.cboTypDoc.Size = New System.Drawing.Size(315, 19)
        Me.cboTypDoc.TabIndex = 454
        '
        'FrmImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(531, 351)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.IxlezaCaption1)
        Me.Controls.Add(Me.Panel6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importy dat z jiných IS"
        Me.Panel6.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txtFile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboImportType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTypDoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents IxlezaCaption1 As Core.IxlezaCaption
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UPGTotal As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblTotatlStepsText As Ixleza.Controls.ILabel
    Friend WithEvents UPGCurrent As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblCurrentStepText As Ixleza.Controls.ILabel
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSelectFile As Ixleza.Controls.IStandardButton
    Friend WithEvents txtFile As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboImportType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboTypDoc As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
