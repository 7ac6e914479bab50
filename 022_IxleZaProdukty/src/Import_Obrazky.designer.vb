<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_Obrazky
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.txtAlternatives = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.txtDir = New Ixleza.Controls.ITextEditor()
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboImage = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.txtExtensions = New Ixleza.Controls.ITextEditor()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.lblInfo = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cboSortIndex = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblNenalezeno = New Ixleza.Controls.ILabel()
        Me.chkSearchAlternativesNames = New Ixleza.Controls.IStandardCheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboPriponaSouboru = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkSearchAlternativesFileExtensions = New Ixleza.Controls.IStandardCheckBox()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.txtAlternatives, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExtensions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.cboSortIndex, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSearchAlternativesNames, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPriponaSouboru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSearchAlternativesFileExtensions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Top"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(21, 265)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(195, 38)
        Me.UltraLabel1.TabIndex = 397
        Me.UltraLabel1.Text = "Alternativy názvu souboru:"
        '
        'txtAlternatives
        '
        Me.txtAlternatives.AutoTranslate = True
        Me.txtAlternatives.Location = New System.Drawing.Point(222, 265)
        Me.txtAlternatives.Multiline = True
        Me.txtAlternatives.Name = "txtAlternatives"
        Me.txtAlternatives.Size = New System.Drawing.Size(359, 38)
        Me.txtAlternatives.TabIndex = 396
        Me.txtAlternatives.Text = "a;b;c;d;_a;_b;_c;_d;(1);(2);(3);(4);(5);[1];[2];[3];[4];[5]"
        '
        'UltraLabel6
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Top"
        Me.UltraLabel6.Appearance = Appearance2
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(21, 182)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(195, 50)
        Me.UltraLabel6.TabIndex = 395
        Me.UltraLabel6.Text = "Adresář s obrázky:"
        '
        'txtDir
        '
        Me.txtDir.AutoTranslate = True
        Me.txtDir.Location = New System.Drawing.Point(222, 182)
        Me.txtDir.Multiline = True
        Me.txtDir.Name = "txtDir"
        Me.txtDir.Size = New System.Drawing.Size(359, 50)
        Me.txtDir.TabIndex = 394
        Me.txtDir.Text = "C:\"
        '
        'BtnStop
        '
        Me.BtnStop.Location = New System.Drawing.Point(484, 8)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(98, 49)
        Me.BtnStop.TabIndex = 391
        Me.BtnStop.Text = "Stop"
        Me.BtnStop.UseVisualStyleBackColor = True
        '
        'UltraProgressBar1
        '
        Me.UltraProgressBar1.Location = New System.Drawing.Point(222, 452)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(359, 23)
        Me.UltraProgressBar1.TabIndex = 390
        Me.UltraProgressBar1.Text = "[Formatted]"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(18, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(198, 19)
        Me.Label3.TabIndex = 389
        Me.Label3.Text = "Soubor obrázku (bez přípony):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(18, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(198, 19)
        Me.Label2.TabIndex = 388
        Me.Label2.Text = "Výrobce/značka:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(18, 81)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(198, 19)
        Me.Label1.TabIndex = 387
        Me.Label1.Text = "Číslo skupiny (kat.číslo):"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboImage
        '
        Me.cboImage.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboImage.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboImage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboImage.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboImage.Location = New System.Drawing.Point(222, 125)
        Me.cboImage.Name = "cboImage"
        Me.cboImage.Size = New System.Drawing.Size(359, 19)
        Me.cboImage.TabIndex = 386
        Me.cboImage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboVyrobce
        '
        Me.cboVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboVyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboVyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboVyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboVyrobce.Location = New System.Drawing.Point(222, 103)
        Me.cboVyrobce.Name = "cboVyrobce"
        Me.cboVyrobce.Size = New System.Drawing.Size(359, 19)
        Me.cboVyrobce.TabIndex = 385
        Me.cboVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboKod
        '
        Me.cboKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboKod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboKod.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboKod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboKod.Location = New System.Drawing.Point(222, 81)
        Me.cboKod.Name = "cboKod"
        Me.cboKod.Size = New System.Drawing.Size(359, 19)
        Me.cboKod.TabIndex = 384
        Me.cboKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(591, 8)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(98, 49)
        Me.btnStart.TabIndex = 383
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Image
        Me.CtlDataSource1.Location = New System.Drawing.Point(222, 57)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(467, 20)
        Me.CtlDataSource1.TabIndex = 398
        '
        'UltraLabel2
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Top"
        Me.UltraLabel2.Appearance = Appearance3
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.Location = New System.Drawing.Point(21, 332)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(195, 38)
        Me.UltraLabel2.TabIndex = 400
        Me.UltraLabel2.Text = "Alternativy přípon souboru:"
        '
        'txtExtensions
        '
        Me.txtExtensions.AutoTranslate = True
        Me.txtExtensions.Location = New System.Drawing.Point(222, 332)
        Me.txtExtensions.Multiline = True
        Me.txtExtensions.Name = "txtExtensions"
        Me.txtExtensions.Size = New System.Drawing.Size(359, 38)
        Me.txtExtensions.TabIndex = 399
        Me.txtExtensions.Text = "jpg;gif;jpeg;png;bmp"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(591, 182)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(98, 49)
        Me.btnBrowse.TabIndex = 401
        Me.btnBrowse.Text = "Procházet"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'lblInfo
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblInfo.Appearance = Appearance4
        Me.lblInfo.AutoTranslate = True
        Me.lblInfo.Location = New System.Drawing.Point(222, 397)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(359, 21)
        Me.lblInfo.TabIndex = 402
        Me.lblInfo.Text = "---"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnStop)
        Me.Panel1.Controls.Add(Me.btnStart)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 503)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(703, 66)
        Me.Panel1.TabIndex = 404
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 501)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(703, 2)
        Me.MenuSplitterH1.TabIndex = 405
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(18, 147)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(198, 19)
        Me.Label4.TabIndex = 407
        Me.Label4.Text = "Pořadí obrázku (SortIndex):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboSortIndex
        '
        Me.cboSortIndex.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSortIndex.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboSortIndex.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboSortIndex.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboSortIndex.Location = New System.Drawing.Point(222, 147)
        Me.cboSortIndex.Name = "cboSortIndex"
        Me.cboSortIndex.Size = New System.Drawing.Size(359, 19)
        Me.cboSortIndex.TabIndex = 406
        Me.cboSortIndex.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblNenalezeno
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblNenalezeno.Appearance = Appearance5
        Me.lblNenalezeno.AutoTranslate = True
        Me.lblNenalezeno.Location = New System.Drawing.Point(222, 424)
        Me.lblNenalezeno.Name = "lblNenalezeno"
        Me.lblNenalezeno.Size = New System.Drawing.Size(359, 21)
        Me.lblNenalezeno.TabIndex = 408
        Me.lblNenalezeno.Text = "---"
        '
        'chkSearchAlternativesNames
        '
        Me.chkSearchAlternativesNames.AutoTranslate = True
        Me.chkSearchAlternativesNames.Checked = True
        Me.chkSearchAlternativesNames.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSearchAlternativesNames.Location = New System.Drawing.Point(222, 239)
        Me.chkSearchAlternativesNames.Name = "chkSearchAlternativesNames"
        Me.chkSearchAlternativesNames.Size = New System.Drawing.Size(360, 20)
        Me.chkSearchAlternativesNames.TabIndex = 409
        Me.chkSearchAlternativesNames.Text = "Vyhledávat alternativní názvy souborů"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(18, 376)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(198, 19)
        Me.Label5.TabIndex = 411
        Me.Label5.Text = "Přípona souboru:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPriponaSouboru
        '
        Me.cboPriponaSouboru.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPriponaSouboru.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboPriponaSouboru.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboPriponaSouboru.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPriponaSouboru.Location = New System.Drawing.Point(222, 376)
        Me.cboPriponaSouboru.Name = "cboPriponaSouboru"
        Me.cboPriponaSouboru.Size = New System.Drawing.Size(359, 19)
        Me.cboPriponaSouboru.TabIndex = 410
        Me.cboPriponaSouboru.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkSearchAlternativesFileExtensions
        '
        Me.chkSearchAlternativesFileExtensions.AutoTranslate = True
        Me.chkSearchAlternativesFileExtensions.Checked = True
        Me.chkSearchAlternativesFileExtensions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSearchAlternativesFileExtensions.Location = New System.Drawing.Point(221, 306)
        Me.chkSearchAlternativesFileExtensions.Name = "chkSearchAlternativesFileExtensions"
        Me.chkSearchAlternativesFileExtensions.Size = New System.Drawing.Size(360, 20)
        Me.chkSearchAlternativesFileExtensions.TabIndex = 412
        Me.chkSearchAlternativesFileExtensions.Text = "Vyhledávat alternativní přípony souborů"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.Text = "Import obrázků"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(703, 42)
        Me.ICaptionEditForm1.TabIndex = 403
        '
        'Import_Obrazky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(703, 569)
        Me.Controls.Add(Me.chkSearchAlternativesFileExtensions)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboPriponaSouboru)
        Me.Controls.Add(Me.chkSearchAlternativesNames)
        Me.Controls.Add(Me.lblNenalezeno)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboSortIndex)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.UltraProgressBar1)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.txtExtensions)
        Me.Controls.Add(Me.CtlDataSource1)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.txtAlternatives)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.txtDir)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboImage)
        Me.Controls.Add(Me.cboVyrobce)
        Me.Controls.Add(Me.cboKod)
        Me.MaximizeBox = False
        Me.Name = "Import_Obrazky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import obrázků"
        CType(Me.txtAlternatives, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExtensions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.cboSortIndex, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSearchAlternativesNames, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPriponaSouboru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSearchAlternativesFileExtensions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtAlternatives As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents txtDir As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnStop As System.Windows.Forms.Button
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboImage As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboVyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboKod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents txtExtensions As Ixleza.Controls.ITextEditor
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents lblInfo As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboSortIndex As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblNenalezeno As Ixleza.Controls.ILabel
    Friend WithEvents chkSearchAlternativesNames As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboPriponaSouboru As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkSearchAlternativesFileExtensions As Ixleza.Controls.IStandardCheckBox
End Class
