<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AktualizaceCenProduktu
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AktualizaceCenProduktu))
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor
        Me.lblCenikovaMena = New Ixleza.Controls.ILabel
        Me.lblObchodniMena = New Ixleza.Controls.ILabel
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.chkResetPrices = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.chkVytvoritKartyProduktu = New Ixleza.Controls.IStandardCheckBox
        Me.chkPrepsatZamcene = New Ixleza.Controls.IStandardCheckBox
        Me.chkPrepsatSkladem = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel16 = New Ixleza.Controls.ILabel
        Me.UltraLabel155589 = New Ixleza.Controls.ILabel
        Me.nmCenikProcenta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar
        Me.Panel2.SuspendLayout()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkResetPrices, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVytvoritKartyProduktu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepsatSkladem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenikProcenta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Controls.Add(Me.BtnCancel)
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 386)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(570, 44)
        Me.Panel2.TabIndex = 371
        '
        'UltraLabel2
        '
        Appearance1.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance1.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(570, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(488, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Tag = "<LS:264#>"
        Me.BtnCancel.Text = "Zavřít"
        Me.BtnCancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(410, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 5
        Me.BtnOK.Tag = "<LS:263#>"
        Me.BtnOK.Text = "Spustit"
        Me.BtnOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AcceptNegative = False
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance2
        Me.nm_Kurz.AutoRound = False
        Me.nm_Kurz.AutoTranslate = True
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nm_Kurz.FormatString = "#0.0000"
        Me.nm_Kurz.IsCurrencyEditor = False
        Me.nm_Kurz.Location = New System.Drawing.Point(191, 111)
        Me.nm_Kurz.MaskInput = "nn.nnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(103, 19)
        Me.nm_Kurz.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nm_Kurz.TabIndex = 377
        Me.nm_Kurz.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblCenikovaMena
        '
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Left"
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblCenikovaMena.Appearance = Appearance13
        Me.lblCenikovaMena.AutoTranslate = True
        Me.lblCenikovaMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCenikovaMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCenikovaMena.ForeColor = System.Drawing.Color.Gray
        Me.lblCenikovaMena.Location = New System.Drawing.Point(191, 86)
        Me.lblCenikovaMena.Name = "lblCenikovaMena"
        Me.lblCenikovaMena.Size = New System.Drawing.Size(213, 19)
        Me.lblCenikovaMena.TabIndex = 376
        Me.lblCenikovaMena.Text = "Databáze k importu :"
        '
        'lblObchodniMena
        '
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Left"
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblObchodniMena.Appearance = Appearance14
        Me.lblObchodniMena.AutoTranslate = True
        Me.lblObchodniMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblObchodniMena.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblObchodniMena.ForeColor = System.Drawing.Color.Gray
        Me.lblObchodniMena.Location = New System.Drawing.Point(191, 61)
        Me.lblObchodniMena.Name = "lblObchodniMena"
        Me.lblObchodniMena.Size = New System.Drawing.Size(213, 19)
        Me.lblObchodniMena.TabIndex = 375
        Me.lblObchodniMena.Text = "Databáze k importu :"
        '
        'UltraLabel5
        '
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance11
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(13, 111)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(177, 19)
        Me.UltraLabel5.TabIndex = 374
        Me.UltraLabel5.Tag = "<LS:259#>"
        Me.UltraLabel5.Text = "Kurz pro přepočet :"
        '
        'UltraLabel4
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance12
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(13, 86)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(177, 19)
        Me.UltraLabel4.TabIndex = 373
        Me.UltraLabel4.Tag = "<LS:258#>"
        Me.UltraLabel4.Text = "Měna ceníku :"
        '
        'UltraLabel3
        '
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance9
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(13, 61)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(177, 19)
        Me.UltraLabel3.TabIndex = 372
        Me.UltraLabel3.Tag = "<LS:257#>"
        Me.UltraLabel3.Text = "Obchodní měna :"
        '
        'chkResetPrices
        '
        Me.chkResetPrices.AutoTranslate = True
        Me.chkResetPrices.Location = New System.Drawing.Point(191, 161)
        Me.chkResetPrices.Name = "chkResetPrices"
        Me.chkResetPrices.Size = New System.Drawing.Size(284, 20)
        Me.chkResetPrices.TabIndex = 378
        Me.chkResetPrices.Tag = "<LS:261#>"
        Me.chkResetPrices.Text = "Vynulovat pevné nákupní ceny v kartách produktů"
        '
        'UltraLabel7
        '
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.Image = My.Resources.Resources.Info_16
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Top
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Top"
        Me.UltraLabel7.Appearance = Appearance10
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(191, 191)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(325, 73)
        Me.UltraLabel7.TabIndex = 381
        Me.UltraLabel7.Tag = "<LS:262#>"
        Me.UltraLabel7.Text = "INFORMACE: Pro provedení aktualizace pevných nákupních cen v kartách produktů je p" & _
            "otřeba, aby existoval převod mezi objednacím číslem dodavatele a číslem skupiny v" & _
            " převodníku dodavatele (minicross)"
        '
        'chkVytvoritKartyProduktu
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Me.chkVytvoritKartyProduktu.Appearance = Appearance4
        Me.chkVytvoritKartyProduktu.AutoTranslate = True
        Me.chkVytvoritKartyProduktu.BackColor = System.Drawing.Color.Transparent
        Me.chkVytvoritKartyProduktu.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVytvoritKartyProduktu.Checked = True
        Me.chkVytvoritKartyProduktu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVytvoritKartyProduktu.Location = New System.Drawing.Point(191, 136)
        Me.chkVytvoritKartyProduktu.Name = "chkVytvoritKartyProduktu"
        Me.chkVytvoritKartyProduktu.Size = New System.Drawing.Size(393, 19)
        Me.chkVytvoritKartyProduktu.TabIndex = 382
        Me.chkVytvoritKartyProduktu.Tag = "<LS:260#>"
        Me.chkVytvoritKartyProduktu.Text = "Vytvořit nexistující karty produktů"
        '
        'chkPrepsatZamcene
        '
        Appearance3.ForeColor = System.Drawing.Color.Crimson
        Me.chkPrepsatZamcene.Appearance = Appearance3
        Me.chkPrepsatZamcene.AutoTranslate = True
        Me.chkPrepsatZamcene.Location = New System.Drawing.Point(190, 296)
        Me.chkPrepsatZamcene.Name = "chkPrepsatZamcene"
        Me.chkPrepsatZamcene.Size = New System.Drawing.Size(214, 26)
        Me.chkPrepsatZamcene.TabIndex = 422
        Me.chkPrepsatZamcene.Tag = ""
        Me.chkPrepsatZamcene.Text = "Přepsat zamčené karty"
        '
        'chkPrepsatSkladem
        '
        Appearance8.ForeColor = System.Drawing.Color.Crimson
        Me.chkPrepsatSkladem.Appearance = Appearance8
        Me.chkPrepsatSkladem.AutoTranslate = True
        Me.chkPrepsatSkladem.Location = New System.Drawing.Point(190, 323)
        Me.chkPrepsatSkladem.Name = "chkPrepsatSkladem"
        Me.chkPrepsatSkladem.Size = New System.Drawing.Size(325, 26)
        Me.chkPrepsatSkladem.TabIndex = 424
        Me.chkPrepsatSkladem.Tag = ""
        Me.chkPrepsatSkladem.Text = "Přepsat karty které jsou skladem"
        '
        'UltraLabel16
        '
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance5
        Me.UltraLabel16.AutoTranslate = True
        Me.UltraLabel16.Location = New System.Drawing.Point(272, 275)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(29, 19)
        Me.UltraLabel16.TabIndex = 454
        Me.UltraLabel16.Tag = ""
        Me.UltraLabel16.Text = "%"
        '
        'UltraLabel155589
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel155589.Appearance = Appearance6
        Me.UltraLabel155589.AutoTranslate = True
        Me.UltraLabel155589.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel155589.Location = New System.Drawing.Point(-94, 275)
        Me.UltraLabel155589.Name = "UltraLabel155589"
        Me.UltraLabel155589.Size = New System.Drawing.Size(277, 19)
        Me.UltraLabel155589.TabIndex = 452
        Me.UltraLabel155589.Tag = ""
        Me.UltraLabel155589.Text = "Při přepočtu navýšit ceník o:"
        '
        'nmCenikProcenta
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.nmCenikProcenta.Appearance = Appearance7
        Me.nmCenikProcenta.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCenikProcenta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.nmCenikProcenta.FormatString = "#0.00"
        Me.nmCenikProcenta.Location = New System.Drawing.Point(190, 275)
        Me.nmCenikProcenta.MaskInput = "-nnn.nn"
        Me.nmCenikProcenta.MaxValue = 365
        Me.nmCenikProcenta.MinValue = -90.0R
        Me.nmCenikProcenta.Name = "nmCenikProcenta"
        Me.nmCenikProcenta.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenikProcenta.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenikProcenta.Size = New System.Drawing.Size(76, 19)
        Me.nmCenikProcenta.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.nmCenikProcenta.TabIndex = 453
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 1, 21, 0, 0, 0, 0)
        Me.IFormMainBar1.DateTo = New Date(2016, 1, 21, 0, 0, 0, 0)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.Nothing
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
        Me.IFormMainBar1.Size = New System.Drawing.Size(570, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.LastMonth
        Me.IFormMainBar1.TabIndex = 455
        Me.IFormMainBar1.Text = "Aktualizace nákupních cen v kartách produktů"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = False
        Me.IFormMainBar1.ViewShowButton = False
        Me.IFormMainBar1.ViewToolBox = False
        '
        'AktualizaceCenProduktu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(570, 430)
        Me.Controls.Add(Me.UltraLabel16)
        Me.Controls.Add(Me.UltraLabel155589)
        Me.Controls.Add(Me.nmCenikProcenta)
        Me.Controls.Add(Me.chkPrepsatSkladem)
        Me.Controls.Add(Me.chkPrepsatZamcene)
        Me.Controls.Add(Me.chkVytvoritKartyProduktu)
        Me.Controls.Add(Me.UltraLabel7)
        Me.Controls.Add(Me.chkResetPrices)
        Me.Controls.Add(Me.nm_Kurz)
        Me.Controls.Add(Me.lblCenikovaMena)
        Me.Controls.Add(Me.lblObchodniMena)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.UltraLabel4)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AktualizaceCenProduktu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aktualizace nákupních cen v kartách produktů"
        Me.Panel2.ResumeLayout(False)
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkResetPrices, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVytvoritKartyProduktu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepsatZamcene, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepsatSkladem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenikProcenta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Kurz As Ixleza.Controls.INumericEditor
    Friend WithEvents lblCenikovaMena As Ixleza.Controls.ILabel
    Friend WithEvents lblObchodniMena As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents chkResetPrices As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents chkVytvoritKartyProduktu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPrepsatZamcene As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPrepsatSkladem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel155589 As Ixleza.Controls.ILabel
    Friend WithEvents nmCenikProcenta As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
End Class
