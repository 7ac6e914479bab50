<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FIParovaciPravidlo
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
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.pnImportedData = New System.Windows.Forms.Panel
        Me.lblDodavatel = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.UPGTotal = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.cboTypPravidla = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cboIDVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.cboPreklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.cboVzor = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.pnButtons.SuspendLayout()
        Me.pnImportedData.SuspendLayout()
        CType(Me.cboTypPravidla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboIDVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPreklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVzor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnStop.Location = New System.Drawing.Point(491, 11)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:374#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(564, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:375#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 282)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(643, 46)
        Me.pnButtons.TabIndex = 254
        '
        'BtnStart
        '
        Me.BtnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStart.Location = New System.Drawing.Point(418, 11)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:373#>"
        Me.BtnStart.Text = "Spustit"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "IOS - Import párovacích pravidel"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(643, 42)
        Me.ICaptionEditForm1.TabIndex = 256
        '
        'pnImportedData
        '
        Me.pnImportedData.BackColor = System.Drawing.SystemColors.Control
        Me.pnImportedData.Controls.Add(Me.lblDodavatel)
        Me.pnImportedData.Controls.Add(Me.ILabel1)
        Me.pnImportedData.Controls.Add(Me.UPGTotal)
        Me.pnImportedData.Controls.Add(Me.lblImportInfo)
        Me.pnImportedData.Controls.Add(Me.cboTypPravidla)
        Me.pnImportedData.Controls.Add(Me.UltraLabel1)
        Me.pnImportedData.Controls.Add(Me.cboIDVyrobce)
        Me.pnImportedData.Controls.Add(Me.UltraLabel8)
        Me.pnImportedData.Controls.Add(Me.cboPreklad)
        Me.pnImportedData.Controls.Add(Me.CtlDataSource1)
        Me.pnImportedData.Controls.Add(Me.cboVzor)
        Me.pnImportedData.Controls.Add(Me.Label16)
        Me.pnImportedData.Controls.Add(Me.UltraLabel2)
        Me.pnImportedData.Controls.Add(Me.UltraLabel4)
        Me.pnImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnImportedData.Location = New System.Drawing.Point(0, 42)
        Me.pnImportedData.Name = "pnImportedData"
        Me.pnImportedData.Padding = New System.Windows.Forms.Padding(15)
        Me.pnImportedData.Size = New System.Drawing.Size(643, 240)
        Me.pnImportedData.TabIndex = 259
        '
        'lblDodavatel
        '
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.ForeColor = System.Drawing.Color.Black
        Appearance32.TextHAlignAsString = "Left"
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblDodavatel.Appearance = Appearance32
        Me.lblDodavatel.AutoTranslate = False
        Me.lblDodavatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDodavatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDodavatel.ForeColor = System.Drawing.Color.Gray
        Me.lblDodavatel.Location = New System.Drawing.Point(224, 16)
        Me.lblDodavatel.Name = "lblDodavatel"
        Me.lblDodavatel.Size = New System.Drawing.Size(392, 19)
        Me.lblDodavatel.TabIndex = 370
        Me.lblDodavatel.Tag = ""
        Me.lblDodavatel.Text = "Dodavatel:"
        '
        'ILabel1
        '
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance15
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel1.ForeColor = System.Drawing.Color.Gray
        Me.ILabel1.Location = New System.Drawing.Point(16, 16)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(202, 19)
        Me.ILabel1.TabIndex = 369
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Dodavatel:"
        '
        'UPGTotal
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.UPGTotal.Appearance = Appearance3
        Me.UPGTotal.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.Color.Gold
        Appearance4.BackColor2 = System.Drawing.Color.Orange
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UPGTotal.FillAppearance = Appearance4
        Me.UPGTotal.Location = New System.Drawing.Point(224, 180)
        Me.UPGTotal.Name = "UPGTotal"
        Me.UPGTotal.Size = New System.Drawing.Size(392, 16)
        Me.UPGTotal.TabIndex = 368
        Me.UPGTotal.Text = "[Formatted]"
        Me.UPGTotal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UPGTotal.Value = 70
        '
        'lblImportInfo
        '
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance6
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(224, 154)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(392, 20)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = ""
        Me.lblImportInfo.Text = "---"
        '
        'cboTypPravidla
        '
        Me.cboTypPravidla.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTypPravidla.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboTypPravidla.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboTypPravidla.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboTypPravidla.Location = New System.Drawing.Point(224, 64)
        Me.cboTypPravidla.Name = "cboTypPravidla"
        Me.cboTypPravidla.Size = New System.Drawing.Size(392, 19)
        Me.cboTypPravidla.TabIndex = 366
        Me.cboTypPravidla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(16, 64)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(202, 19)
        Me.UltraLabel1.TabIndex = 367
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Typ pravidla (text):"
        '
        'cboIDVyrobce
        '
        Me.cboIDVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboIDVyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboIDVyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboIDVyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboIDVyrobce.Location = New System.Drawing.Point(224, 85)
        Me.cboIDVyrobce.Name = "cboIDVyrobce"
        Me.cboIDVyrobce.Size = New System.Drawing.Size(392, 19)
        Me.cboIDVyrobce.TabIndex = 338
        Me.cboIDVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance2
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(16, 41)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(202, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Databáze k importu:"
        '
        'cboPreklad
        '
        Me.cboPreklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPreklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboPreklad.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboPreklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPreklad.Location = New System.Drawing.Point(224, 106)
        Me.cboPreklad.Name = "cboPreklad"
        Me.cboPreklad.Size = New System.Drawing.Size(392, 19)
        Me.cboPreklad.TabIndex = 340
        Me.cboPreklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.DBase
        Me.CtlDataSource1.Location = New System.Drawing.Point(224, 41)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(392, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'cboVzor
        '
        Me.cboVzor.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboVzor.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboVzor.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboVzor.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboVzor.Location = New System.Drawing.Point(224, 127)
        Me.cboVzor.Name = "cboVzor"
        Me.cboVzor.Size = New System.Drawing.Size(392, 19)
        Me.cboVzor.TabIndex = 342
        Me.cboVzor.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance1
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(16, 85)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(202, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "ID výrobce:"
        '
        'UltraLabel2
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(16, 106)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(202, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Překlad:"
        '
        'UltraLabel4
        '
        Appearance64.ForeColor = System.Drawing.Color.Black
        Appearance64.TextHAlignAsString = "Right"
        Appearance64.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance64
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(16, 126)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(202, 19)
        Me.UltraLabel4.TabIndex = 347
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Vzor:"
        '
        'FIParovaciPravidlo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(643, 328)
        Me.Controls.Add(Me.pnImportedData)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "FIParovaciPravidlo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IOS - Import párovacích pravidel"
        Me.pnButtons.ResumeLayout(False)
        Me.pnImportedData.ResumeLayout(False)
        Me.pnImportedData.PerformLayout()
        CType(Me.cboTypPravidla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboIDVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPreklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVzor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents pnImportedData As System.Windows.Forms.Panel
    Friend WithEvents lblDodavatel As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UPGTotal As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents cboTypPravidla As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboIDVyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents cboPreklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents cboVzor As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
End Class
