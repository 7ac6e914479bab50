<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDPravidloVyrobce
    Inherits Ixleza.Controls.NForm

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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDPravidloVyrobce))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkZalozitAutomatickyNovyProdukt = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblObjednaciKod = New Ixleza.Controls.ILabel
        Me.txtOdrezatZa = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtZnacka = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblZnacka = New Ixleza.Controls.ILabel
        Me.txtOdrezatPred = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPrefix = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.txtObjednaciKod = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.lbPrefix = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.cboVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboPravidlaVyrobcu = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.ILabel3 = New Ixleza.Controls.ILabel
        Me.txtPoznamka = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.Panel1.SuspendLayout()
        CType(Me.chkZalozitAutomatickyNovyProdukt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdrezatZa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOdrezatPred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtObjednaciKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPravidlaVyrobcu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ILabel4)
        Me.Panel1.Controls.Add(Me.txtPoznamka)
        Me.Panel1.Controls.Add(Me.chkZalozitAutomatickyNovyProdukt)
        Me.Panel1.Controls.Add(Me.lblObjednaciKod)
        Me.Panel1.Controls.Add(Me.txtOdrezatZa)
        Me.Panel1.Controls.Add(Me.txtZnacka)
        Me.Panel1.Controls.Add(Me.lblZnacka)
        Me.Panel1.Controls.Add(Me.txtOdrezatPred)
        Me.Panel1.Controls.Add(Me.txtPrefix)
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Controls.Add(Me.txtObjednaciKod)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.lbPrefix)
        Me.Panel1.Controls.Add(Me.ICaptionEditForm1)
        Me.Panel1.Controls.Add(Me.cboVyrobce)
        Me.Panel1.Controls.Add(Me.cboPravidlaVyrobcu)
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Controls.Add(Me.ILabel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(486, 290)
        Me.Panel1.TabIndex = 0
        '
        'chkZalozitAutomatickyNovyProdukt
        '
        Me.chkZalozitAutomatickyNovyProdukt.Location = New System.Drawing.Point(139, 231)
        Me.chkZalozitAutomatickyNovyProdukt.Name = "chkZalozitAutomatickyNovyProdukt"
        Me.chkZalozitAutomatickyNovyProdukt.Size = New System.Drawing.Size(317, 20)
        Me.chkZalozitAutomatickyNovyProdukt.TabIndex = 443
        Me.chkZalozitAutomatickyNovyProdukt.Text = "Založit automaticky nové produkty tohoto výrobce"
        '
        'lblObjednaciKod
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblObjednaciKod.Appearance = Appearance1
        Me.lblObjednaciKod.AutoTranslate = True
        Me.lblObjednaciKod.Location = New System.Drawing.Point(15, 101)
        Me.lblObjednaciKod.Name = "lblObjednaciKod"
        Me.lblObjednaciKod.Size = New System.Drawing.Size(118, 19)
        Me.lblObjednaciKod.TabIndex = 442
        Me.lblObjednaciKod.Tag = ""
        Me.lblObjednaciKod.Text = "Objednací kod:"
        '
        'txtOdrezatZa
        '
        Me.txtOdrezatZa.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtOdrezatZa.Location = New System.Drawing.Point(139, 185)
        Me.txtOdrezatZa.Name = "txtOdrezatZa"
        Me.txtOdrezatZa.Size = New System.Drawing.Size(317, 19)
        Me.txtOdrezatZa.TabIndex = 6
        '
        'txtZnacka
        '
        Me.txtZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtZnacka.Location = New System.Drawing.Point(139, 143)
        Me.txtZnacka.Name = "txtZnacka"
        Me.txtZnacka.Size = New System.Drawing.Size(317, 19)
        Me.txtZnacka.TabIndex = 4
        '
        'lblZnacka
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblZnacka.Appearance = Appearance2
        Me.lblZnacka.AutoTranslate = True
        Me.lblZnacka.Location = New System.Drawing.Point(15, 143)
        Me.lblZnacka.Name = "lblZnacka"
        Me.lblZnacka.Size = New System.Drawing.Size(118, 19)
        Me.lblZnacka.TabIndex = 440
        Me.lblZnacka.Tag = ""
        Me.lblZnacka.Text = "Značka:"
        '
        'txtOdrezatPred
        '
        Me.txtOdrezatPred.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtOdrezatPred.Location = New System.Drawing.Point(139, 164)
        Me.txtOdrezatPred.Name = "txtOdrezatPred"
        Me.txtOdrezatPred.Size = New System.Drawing.Size(317, 19)
        Me.txtOdrezatPred.TabIndex = 5
        '
        'txtPrefix
        '
        Me.txtPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtPrefix.Location = New System.Drawing.Point(139, 122)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(317, 19)
        Me.txtPrefix.TabIndex = 3
        '
        'ILabel1
        '
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance4
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(15, 185)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(118, 19)
        Me.ILabel1.TabIndex = 433
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Odřez za:"
        '
        'txtObjednaciKod
        '
        Me.txtObjednaciKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtObjednaciKod.Location = New System.Drawing.Point(139, 101)
        Me.txtObjednaciKod.Name = "txtObjednaciKod"
        Me.txtObjednaciKod.Size = New System.Drawing.Size(317, 19)
        Me.txtObjednaciKod.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(15, 164)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(118, 19)
        Me.UltraLabel1.TabIndex = 432
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Odřez před:"
        '
        'lbPrefix
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lbPrefix.Appearance = Appearance3
        Me.lbPrefix.AutoTranslate = True
        Me.lbPrefix.Location = New System.Drawing.Point(15, 122)
        Me.lbPrefix.Name = "lbPrefix"
        Me.lbPrefix.Size = New System.Drawing.Size(118, 19)
        Me.lbPrefix.TabIndex = 436
        Me.lbPrefix.Tag = ""
        Me.lbPrefix.Text = "Prefix:"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 7, 4, 17, 29, 51, 44)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 7, 4, 17, 29, 51, 44)
        Me.ICaptionEditForm1.DefaultSearchOptions = CType(0, Ixleza.Controls.SearchOptions)
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Resources.add_32_b
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(486, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Month
        Me.ICaptionEditForm1.TabIndex = 431
        Me.ICaptionEditForm1.Text = "Pravidlo výrobce"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'cboVyrobce
        '
        Me.cboVyrobce.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Me.cboVyrobce.AutoSuggestFilterMode = Infragistics.Win.AutoSuggestFilterMode.Contains
        Me.cboVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboVyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboVyrobce.Location = New System.Drawing.Point(139, 80)
        Me.cboVyrobce.MaxDropDownItems = 20
        Me.cboVyrobce.Name = "cboVyrobce"
        Me.cboVyrobce.Size = New System.Drawing.Size(317, 19)
        Me.cboVyrobce.TabIndex = 1
        '
        'cboPravidlaVyrobcu
        '
        Me.cboPravidlaVyrobcu.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboPravidlaVyrobcu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboPravidlaVyrobcu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPravidlaVyrobcu.Location = New System.Drawing.Point(139, 59)
        Me.cboPravidlaVyrobcu.MaxDropDownItems = 20
        Me.cboPravidlaVyrobcu.Name = "cboPravidlaVyrobcu"
        Me.cboPravidlaVyrobcu.Size = New System.Drawing.Size(317, 19)
        Me.cboPravidlaVyrobcu.TabIndex = 0
        '
        'ILabel2
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance6
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(15, 80)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(118, 19)
        Me.ILabel2.TabIndex = 433
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Výrobce:"
        '
        'ILabel3
        '
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance7
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Location = New System.Drawing.Point(15, 59)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Size = New System.Drawing.Size(118, 19)
        Me.ILabel3.TabIndex = 432
        Me.ILabel3.Tag = ""
        Me.ILabel3.Text = "Typ pravidla:"
        '
        'txtPoznamka
        '
        Me.txtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtPoznamka.Location = New System.Drawing.Point(139, 206)
        Me.txtPoznamka.MaxLength = 100
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.Size = New System.Drawing.Size(317, 19)
        Me.txtPoznamka.TabIndex = 444
        '
        'ILabel4
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance8
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(15, 206)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(118, 19)
        Me.ILabel4.TabIndex = 445
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "Poznámka:"
        '
        'FDPravidloVyrobce
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 334)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.LastControl = Me.txtOdrezatZa
        Me.Name = "FDPravidloVyrobce"
        Me.Text = "Pravidlo výrobce"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkZalozitAutomatickyNovyProdukt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdrezatZa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOdrezatPred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtObjednaciKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPravidlaVyrobcu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtOdrezatZa As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtOdrezatPred As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cboPravidlaVyrobcu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboVyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtObjednaciKod As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lbPrefix As Ixleza.Controls.ILabel
    Friend WithEvents txtZnacka As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblZnacka As Ixleza.Controls.ILabel
    Friend WithEvents txtPrefix As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblObjednaciKod As Ixleza.Controls.ILabel
    Friend WithEvents chkZalozitAutomatickyNovyProdukt As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtPoznamka As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
