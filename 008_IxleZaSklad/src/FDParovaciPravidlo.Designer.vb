<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FDParovaciPravidlo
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FDParovaciPravidlo))
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblObjednaciKod = New Ixleza.Controls.ILabel()
        Me.txtPreklad = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtVzor = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lbPrefix = New Ixleza.Controls.ILabel()
        Me.cboVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboPravidlo = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.txtPoznamka = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        CType(Me.txtPreklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVzor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPravidlo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblObjednaciKod
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblObjednaciKod.Appearance = Appearance11
        Me.lblObjednaciKod.AutoTranslate = True
        Me.lblObjednaciKod.Location = New System.Drawing.Point(15, 101)
        Me.lblObjednaciKod.Name = "lblObjednaciKod"
        Me.lblObjednaciKod.Size = New System.Drawing.Size(118, 19)
        Me.lblObjednaciKod.TabIndex = 442
        Me.lblObjednaciKod.Tag = ""
        Me.lblObjednaciKod.Text = "Vzor:"
        '
        'txtPreklad
        '
        Me.txtPreklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPreklad.Location = New System.Drawing.Point(139, 122)
        Me.txtPreklad.MaxLength = 100
        Me.txtPreklad.Name = "txtPreklad"
        Me.txtPreklad.Size = New System.Drawing.Size(317, 19)
        Me.txtPreklad.TabIndex = 3
        '
        'txtVzor
        '
        Me.txtVzor.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtVzor.Location = New System.Drawing.Point(139, 101)
        Me.txtVzor.MaxLength = 100
        Me.txtVzor.Name = "txtVzor"
        Me.txtVzor.Size = New System.Drawing.Size(317, 19)
        Me.txtVzor.TabIndex = 2
        '
        'lbPrefix
        '
        Appearance32.TextHAlignAsString = "Right"
        Appearance32.TextVAlignAsString = "Middle"
        Me.lbPrefix.Appearance = Appearance32
        Me.lbPrefix.AutoTranslate = True
        Me.lbPrefix.Location = New System.Drawing.Point(15, 122)
        Me.lbPrefix.Name = "lbPrefix"
        Me.lbPrefix.Size = New System.Drawing.Size(118, 19)
        Me.lbPrefix.TabIndex = 436
        Me.lbPrefix.Tag = ""
        Me.lbPrefix.Text = "Překlad:"
        '
        'cboVyrobce
        '
        Me.cboVyrobce.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Suggest
        Me.cboVyrobce.AutoSuggestFilterMode = Infragistics.Win.AutoSuggestFilterMode.Contains
        Me.cboVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboVyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013
        Me.cboVyrobce.Location = New System.Drawing.Point(139, 80)
        Me.cboVyrobce.MaxDropDownItems = 20
        Me.cboVyrobce.Name = "cboVyrobce"
        Me.cboVyrobce.Size = New System.Drawing.Size(317, 19)
        Me.cboVyrobce.TabIndex = 1
        '
        'cboPravidlo
        '
        Me.cboPravidlo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPravidlo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013
        Me.cboPravidlo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboPravidlo.Location = New System.Drawing.Point(139, 59)
        Me.cboPravidlo.MaxDropDownItems = 20
        Me.cboPravidlo.Name = "cboPravidlo"
        Me.cboPravidlo.Size = New System.Drawing.Size(317, 19)
        Me.cboPravidlo.TabIndex = 0
        '
        'ILabel2
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance12
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(15, 80)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(118, 19)
        Me.ILabel2.TabIndex = 433
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Výrobce:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ILabel1)
        Me.Panel1.Controls.Add(Me.txtPoznamka)
        Me.Panel1.Controls.Add(Me.lblObjednaciKod)
        Me.Panel1.Controls.Add(Me.txtPreklad)
        Me.Panel1.Controls.Add(Me.txtVzor)
        Me.Panel1.Controls.Add(Me.lbPrefix)
        Me.Panel1.Controls.Add(Me.ICaptionEditForm1)
        Me.Panel1.Controls.Add(Me.cboVyrobce)
        Me.Panel1.Controls.Add(Me.cboPravidlo)
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Controls.Add(Me.ILabel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(493, 192)
        Me.Panel1.TabIndex = 1
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 7, 4, 17, 47, 46, 885)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 7, 4, 17, 47, 46, 885)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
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
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(493, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.CurrentMonth
        Me.ICaptionEditForm1.TabIndex = 431
        Me.ICaptionEditForm1.Text = "Párovací pravidlo"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'ILabel3
        '
        Appearance28.TextHAlignAsString = "Right"
        Appearance28.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance28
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
        Me.txtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPoznamka.Location = New System.Drawing.Point(139, 143)
        Me.txtPoznamka.MaxLength = 100
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.Size = New System.Drawing.Size(317, 19)
        Me.txtPoznamka.TabIndex = 443
        '
        'ILabel1
        '
        Appearance33.TextHAlignAsString = "Right"
        Appearance33.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance33
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(15, 144)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(118, 19)
        Me.ILabel1.TabIndex = 444
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Poznámka:"
        '
        'FDParovaciPravidlo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(493, 236)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.LastControl = Me.txtPreklad
        Me.Name = "FDParovaciPravidlo"
        Me.Text = "Párovací pravidlo"
        Me.Controls.SetChildIndex(Me.Panel1, 0)
        CType(Me.txtPreklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVzor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPravidlo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblObjednaciKod As Ixleza.Controls.ILabel
    Friend WithEvents txtPreklad As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtVzor As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lbPrefix As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents cboVyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboPravidlo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtPoznamka As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
