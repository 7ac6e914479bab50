<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_Rozklady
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.cboPrivlastek = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel12555 = New Ixleza.Controls.ILabel
        Me.cbo_Znacka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.lblSkupiny1 = New Ixleza.Controls.ILabel
        Me.UltraLabel18899 = New Ixleza.Controls.ILabel
        Me.lblSkupiny2 = New Ixleza.Controls.ILabel
        Me.cbo_Znacka_Nahrada = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_Skupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_Skupina_Nahrada = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.optOECelek = New Ixleza.Controls.IStandardOption
        Me.OptVlastniCelek = New Ixleza.Controls.IStandardOption
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.Panel1.SuspendLayout()
        CType(Me.cboPrivlastek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Znacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Znacka_Nahrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Skupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Skupina_Nahrada, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel1.Controls.Add(Me.OptVlastniCelek)
        Me.Panel1.Controls.Add(Me.optOECelek)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.cboPrivlastek)
        Me.Panel1.Controls.Add(Me.UltraLabel12555)
        Me.Panel1.Controls.Add(Me.cbo_Znacka)
        Me.Panel1.Controls.Add(Me.UltraLabel8)
        Me.Panel1.Controls.Add(Me.cbo_Skupina_Nahrada)
        Me.Panel1.Controls.Add(Me.CtlDataSource1)
        Me.Panel1.Controls.Add(Me.cbo_Skupina)
        Me.Panel1.Controls.Add(Me.lblSkupiny1)
        Me.Panel1.Controls.Add(Me.cbo_Znacka_Nahrada)
        Me.Panel1.Controls.Add(Me.UltraLabel18899)
        Me.Panel1.Controls.Add(Me.lblSkupiny2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(15)
        Me.Panel1.Size = New System.Drawing.Size(722, 222)
        Me.Panel1.TabIndex = 251
        '
        'UltraLabel2
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance13
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(25, 161)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 372
        Me.UltraLabel2.Text = "Přívlastek :"
        '
        'cboPrivlastek
        '
        Me.cboPrivlastek.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPrivlastek.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboPrivlastek.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboPrivlastek.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboPrivlastek.Location = New System.Drawing.Point(192, 161)
        Me.cboPrivlastek.Name = "cboPrivlastek"
        Me.cboPrivlastek.Size = New System.Drawing.Size(491, 19)
        Me.cboPrivlastek.TabIndex = 371
        Me.cboPrivlastek.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel12555
        '
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel12555.Appearance = Appearance18
        Me.UltraLabel12555.AutoTranslate = True
        Me.UltraLabel12555.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12555.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12555.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12555.Location = New System.Drawing.Point(25, 92)
        Me.UltraLabel12555.Name = "UltraLabel12555"
        Me.UltraLabel12555.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel12555.TabIndex = 370
        Me.UltraLabel12555.Text = "Výrobce/značka (celek) :"
        '
        'cbo_Znacka
        '
        Me.cbo_Znacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Znacka.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Znacka.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Znacka.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Znacka.Location = New System.Drawing.Point(192, 92)
        Me.cbo_Znacka.Name = "cbo_Znacka"
        Me.cbo_Znacka.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Znacka.TabIndex = 369
        Me.cbo_Znacka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance15
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(30, 18)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'lblSkupiny1
        '
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblSkupiny1.Appearance = Appearance16
        Me.lblSkupiny1.AutoTranslate = True
        Me.lblSkupiny1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkupiny1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSkupiny1.ForeColor = System.Drawing.Color.Gray
        Me.lblSkupiny1.Location = New System.Drawing.Point(25, 138)
        Me.lblSkupiny1.Name = "lblSkupiny1"
        Me.lblSkupiny1.Size = New System.Drawing.Size(161, 19)
        Me.lblSkupiny1.TabIndex = 345
        Me.lblSkupiny1.Text = "Výrobce/značka (díl) :"
        '
        'UltraLabel18899
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel18899.Appearance = Appearance1
        Me.UltraLabel18899.AutoTranslate = True
        Me.UltraLabel18899.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18899.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel18899.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel18899.Location = New System.Drawing.Point(25, 69)
        Me.UltraLabel18899.Name = "UltraLabel18899"
        Me.UltraLabel18899.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel18899.TabIndex = 344
        Me.UltraLabel18899.Text = "Číslo (celek) :"
        '
        'lblSkupiny2
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblSkupiny2.Appearance = Appearance2
        Me.lblSkupiny2.AutoTranslate = True
        Me.lblSkupiny2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSkupiny2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblSkupiny2.ForeColor = System.Drawing.Color.Gray
        Me.lblSkupiny2.Location = New System.Drawing.Point(25, 115)
        Me.lblSkupiny2.Name = "lblSkupiny2"
        Me.lblSkupiny2.Size = New System.Drawing.Size(161, 19)
        Me.lblSkupiny2.TabIndex = 343
        Me.lblSkupiny2.Text = "Číslo skupiny (díl) :"
        '
        'cbo_Znacka_Nahrada
        '
        Me.cbo_Znacka_Nahrada.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Znacka_Nahrada.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Znacka_Nahrada.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Znacka_Nahrada.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Znacka_Nahrada.Location = New System.Drawing.Point(192, 138)
        Me.cbo_Znacka_Nahrada.Name = "cbo_Znacka_Nahrada"
        Me.cbo_Znacka_Nahrada.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Znacka_Nahrada.TabIndex = 340
        Me.cbo_Znacka_Nahrada.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_Skupina
        '
        Me.cbo_Skupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Skupina.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Skupina.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Skupina.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Skupina.Location = New System.Drawing.Point(192, 70)
        Me.cbo_Skupina.Name = "cbo_Skupina"
        Me.cbo_Skupina.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Skupina.TabIndex = 339
        Me.cbo_Skupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_Skupina_Nahrada
        '
        Me.cbo_Skupina_Nahrada.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Skupina_Nahrada.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Skupina_Nahrada.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Skupina_Nahrada.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Skupina_Nahrada.Location = New System.Drawing.Point(192, 115)
        Me.cbo_Skupina_Nahrada.Name = "cbo_Skupina_Nahrada"
        Me.cbo_Skupina_Nahrada.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Skupina_Nahrada.TabIndex = 338
        Me.cbo_Skupina_Nahrada.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Gainsboro
        Me.Panel2.Controls.Add(Me.lblImportInfo)
        Me.Panel2.Controls.Add(Me.UltraProgressBar1)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 265)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(722, 103)
        Me.Panel2.TabIndex = 342
        '
        'lblImportInfo
        '
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(43, 24)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(640, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'UltraProgressBar1
        '
        Appearance19.BackColor = System.Drawing.Color.Transparent
        Appearance19.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance19
        Me.UltraProgressBar1.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
        Appearance20.BackColor = System.Drawing.Color.MidnightBlue
        Appearance20.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance20.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance20
        Me.UltraProgressBar1.Location = New System.Drawing.Point(43, 49)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(640, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'BtnStart
        '
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStart.Location = New System.Drawing.Point(494, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 368)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(722, 46)
        Me.pnButtons.TabIndex = 250
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnStop.Location = New System.Drawing.Point(567, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(640, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Import rozkladů celků"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Global.IxleZa.Cross.My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(722, 42)
        Me.ICaptionEditForm1.TabIndex = 253
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 264)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(722, 1)
        Me.Panel3.TabIndex = 343
        '
        'optOECelek
        '
        Me.optOECelek.AutoTranslate = True
        Me.optOECelek.Checked = True
        Me.optOECelek.Location = New System.Drawing.Point(192, 45)
        Me.optOECelek.Name = "optOECelek"
        Me.optOECelek.Size = New System.Drawing.Size(179, 22)
        Me.optOECelek.TabIndex = 373
        Me.optOECelek.TabStop = True
        Me.optOECelek.Text = "OEM celek"
        Me.optOECelek.UseVisualStyleBackColor = True
        '
        'OptVlastniCelek
        '
        Me.OptVlastniCelek.AutoTranslate = True
        Me.OptVlastniCelek.Location = New System.Drawing.Point(382, 45)
        Me.OptVlastniCelek.Name = "OptVlastniCelek"
        Me.OptVlastniCelek.Size = New System.Drawing.Size(179, 22)
        Me.OptVlastniCelek.TabIndex = 374
        Me.OptVlastniCelek.Text = "Vlastní celek"
        Me.OptVlastniCelek.UseVisualStyleBackColor = True
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.CSVfile
        Me.CtlDataSource1.Location = New System.Drawing.Point(192, 18)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'Import_Rozklady
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(722, 414)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MaximizeBox = False
        Me.Name = "Import_Rozklady"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import rozkladů celků"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.cboPrivlastek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Znacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Znacka_Nahrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Skupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Skupina_Nahrada, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents cbo_Znacka_Nahrada As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Skupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Skupina_Nahrada As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel18899 As Ixleza.Controls.ILabel
    Friend WithEvents lblSkupiny2 As Ixleza.Controls.ILabel
    Friend WithEvents lblSkupiny1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel12555 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_Znacka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboPrivlastek As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents OptVlastniCelek As Ixleza.Controls.IStandardOption
    Friend WithEvents optOECelek As Ixleza.Controls.IStandardOption
End Class
