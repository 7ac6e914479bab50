<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Export_Obrazky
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.lblInfo = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BtnStop = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.txtDir = New Ixleza.Controls.ITextEditor()
        Me.optAll = New Ixleza.Controls.IStandardOption()
        Me.optSelected = New Ixleza.Controls.IStandardOption()
        Me.lblAllCount = New Ixleza.Controls.ILabel()
        Me.lblSelectedCount = New Ixleza.Controls.ILabel()
        Me.chkOnlyXML = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.chkExportPripony = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.Panel1.SuspendLayout()
        CType(Me.txtDir, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkOnlyXML, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkExportPripony, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 322)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(698, 2)
        Me.MenuSplitterH1.TabIndex = 424
        '
        'lblInfo
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblInfo.Appearance = Appearance4
        Me.lblInfo.AutoTranslate = True
        Me.lblInfo.Location = New System.Drawing.Point(148, 257)
        Me.lblInfo.Name = "lblInfo"
        Me.lblInfo.Size = New System.Drawing.Size(375, 21)
        Me.lblInfo.TabIndex = 421
        Me.lblInfo.Text = "---"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnStop)
        Me.Panel1.Controls.Add(Me.btnStart)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 324)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(698, 66)
        Me.Panel1.TabIndex = 423
        '
        'BtnStop
        '
        Me.BtnStop.Enabled = False
        Me.BtnStop.Location = New System.Drawing.Point(425, 8)
        Me.BtnStop.Name = "BtnStop"
        Me.BtnStop.Size = New System.Drawing.Size(98, 49)
        Me.BtnStop.TabIndex = 391
        Me.BtnStop.Text = "Stop"
        Me.BtnStop.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.Location = New System.Drawing.Point(532, 8)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(98, 49)
        Me.btnStart.TabIndex = 383
        Me.btnStart.Text = "Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.Text = "EXPORT"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Global.IxleZa.Produkty.My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(698, 42)
        Me.ICaptionEditForm1.TabIndex = 422
        '
        'UltraProgressBar1
        '
        Me.UltraProgressBar1.Location = New System.Drawing.Point(148, 282)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(375, 23)
        Me.UltraProgressBar1.TabIndex = 412
        Me.UltraProgressBar1.Text = "[Formatted]"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(532, 148)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(98, 49)
        Me.btnBrowse.TabIndex = 420
        Me.btnBrowse.Text = "Procházet"
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'UltraLabel6
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Top"
        Me.UltraLabel6.Appearance = Appearance1
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.Location = New System.Drawing.Point(12, 148)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(130, 50)
        Me.UltraLabel6.TabIndex = 414
        Me.UltraLabel6.Text = "Adresář s obrázky:"
        '
        'txtDir
        '
        Me.txtDir.AutoTranslate = True
        Me.txtDir.Location = New System.Drawing.Point(148, 148)
        Me.txtDir.Multiline = True
        Me.txtDir.Name = "txtDir"
        Me.txtDir.Size = New System.Drawing.Size(375, 50)
        Me.txtDir.TabIndex = 413
        Me.txtDir.Text = "C:\"
        '
        'optAll
        '
        Me.optAll.AutoTranslate = True
        Me.optAll.Checked = True
        Me.optAll.Location = New System.Drawing.Point(148, 67)
        Me.optAll.Name = "optAll"
        Me.optAll.Size = New System.Drawing.Size(267, 24)
        Me.optAll.TabIndex = 425
        Me.optAll.TabStop = True
        Me.optAll.Text = "Exportovat všechny položky"
        Me.optAll.UseVisualStyleBackColor = True
        '
        'optSelected
        '
        Me.optSelected.AutoTranslate = True
        Me.optSelected.Location = New System.Drawing.Point(148, 102)
        Me.optSelected.Name = "optSelected"
        Me.optSelected.Size = New System.Drawing.Size(267, 24)
        Me.optSelected.TabIndex = 426
        Me.optSelected.Text = "Exportovat pouze označené položky"
        Me.optSelected.UseVisualStyleBackColor = True
        '
        'lblAllCount
        '
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblAllCount.Appearance = Appearance2
        Me.lblAllCount.AutoTranslate = True
        Me.lblAllCount.Location = New System.Drawing.Point(425, 67)
        Me.lblAllCount.Name = "lblAllCount"
        Me.lblAllCount.Size = New System.Drawing.Size(82, 24)
        Me.lblAllCount.TabIndex = 427
        Me.lblAllCount.Text = "0"
        '
        'lblSelectedCount
        '
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblSelectedCount.Appearance = Appearance3
        Me.lblSelectedCount.AutoTranslate = True
        Me.lblSelectedCount.Location = New System.Drawing.Point(425, 102)
        Me.lblSelectedCount.Name = "lblSelectedCount"
        Me.lblSelectedCount.Size = New System.Drawing.Size(82, 24)
        Me.lblSelectedCount.TabIndex = 428
        Me.lblSelectedCount.Text = "0"
        '
        'chkOnlyXML
        '
        Me.chkOnlyXML.Location = New System.Drawing.Point(148, 204)
        Me.chkOnlyXML.Name = "chkOnlyXML"
        Me.chkOnlyXML.Size = New System.Drawing.Size(394, 20)
        Me.chkOnlyXML.TabIndex = 429
        Me.chkOnlyXML.Text = "Vytvořit pouze datový soubor. Soubory s obrázky nebudou exportovány."
        '
        'chkExportPripony
        '
        Me.chkExportPripony.Location = New System.Drawing.Point(148, 230)
        Me.chkExportPripony.Name = "chkExportPripony"
        Me.chkExportPripony.Size = New System.Drawing.Size(394, 20)
        Me.chkExportPripony.TabIndex = 430
        Me.chkExportPripony.Text = "Exportovat název souboru včetně přípony"
        '
        'Export_Obrazky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(698, 390)
        Me.Controls.Add(Me.chkExportPripony)
        Me.Controls.Add(Me.chkOnlyXML)
        Me.Controls.Add(Me.lblSelectedCount)
        Me.Controls.Add(Me.lblAllCount)
        Me.Controls.Add(Me.optSelected)
        Me.Controls.Add(Me.optAll)
        Me.Controls.Add(Me.MenuSplitterH1)
        Me.Controls.Add(Me.lblInfo)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Controls.Add(Me.UltraProgressBar1)
        Me.Controls.Add(Me.btnBrowse)
        Me.Controls.Add(Me.UltraLabel6)
        Me.Controls.Add(Me.txtDir)
        Me.Name = "Export_Obrazky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export obrázků"
        Me.Panel1.ResumeLayout(False)
        CType(Me.txtDir, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkOnlyXML, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkExportPripony, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents lblInfo As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnStop As System.Windows.Forms.Button
    Friend WithEvents btnStart As System.Windows.Forms.Button
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents txtDir As Ixleza.Controls.ITextEditor
    Friend WithEvents optAll As Ixleza.Controls.IStandardOption
    Friend WithEvents optSelected As Ixleza.Controls.IStandardOption
    Friend WithEvents lblAllCount As Ixleza.Controls.ILabel
    Friend WithEvents lblSelectedCount As Ixleza.Controls.ILabel
    Friend WithEvents chkOnlyXML As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents chkExportPripony As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
