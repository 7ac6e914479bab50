<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_Identifikator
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.cbo_IdentC = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_IdentA = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.cbo_IdentB = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.cbo_Cislo = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.cbo_IdentC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_IdentA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_IdentB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Cislo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraLabel8
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance1
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(17, 13)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:255#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(15)
        Me.Panel1.Size = New System.Drawing.Size(721, 270)
        Me.Panel1.TabIndex = 254
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblImportInfo)
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Controls.Add(Me.cbo_IdentC)
        Me.Panel2.Controls.Add(Me.cbo_IdentA)
        Me.Panel2.Controls.Add(Me.UltraProgressBar1)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.cbo_IdentB)
        Me.Panel2.Controls.Add(Me.cbo_Vyrobce)
        Me.Panel2.Controls.Add(Me.UltraLabel1)
        Me.Panel2.Controls.Add(Me.cbo_Cislo)
        Me.Panel2.Controls.Add(Me.CtlDataSource1)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(15, 15)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(691, 240)
        Me.Panel2.TabIndex = 342
        '
        'lblImportInfo
        '
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(179, 136)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(506, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:260#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'cbo_IdentC
        '
        Me.cbo_IdentC.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_IdentC.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013
        Me.cbo_IdentC.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_IdentC.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_IdentC.Location = New System.Drawing.Point(510, 80)
        Me.cbo_IdentC.Name = "cbo_IdentC"
        Me.cbo_IdentC.Size = New System.Drawing.Size(160, 19)
        Me.cbo_IdentC.TabIndex = 362
        Me.cbo_IdentC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_IdentA
        '
        Me.cbo_IdentA.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_IdentA.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013
        Me.cbo_IdentA.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_IdentA.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_IdentA.Location = New System.Drawing.Point(179, 80)
        Me.cbo_IdentA.Name = "cbo_IdentA"
        Me.cbo_IdentA.Size = New System.Drawing.Size(160, 19)
        Me.cbo_IdentA.TabIndex = 340
        Me.cbo_IdentA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraProgressBar1
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance2
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.RoundedSolid
        Appearance3.BackColor = System.Drawing.Color.MidnightBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBottomTop
        Me.UltraProgressBar1.FillAppearance = Appearance3
        Me.UltraProgressBar1.Location = New System.Drawing.Point(179, 157)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(491, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'Label16
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance4
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(12, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Číslo skupiny/kat. číslo:"
        '
        'cbo_IdentB
        '
        Me.cbo_IdentB.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_IdentB.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013
        Me.cbo_IdentB.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_IdentB.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_IdentB.Location = New System.Drawing.Point(344, 80)
        Me.cbo_IdentB.Name = "cbo_IdentB"
        Me.cbo_IdentB.Size = New System.Drawing.Size(160, 19)
        Me.cbo_IdentB.TabIndex = 361
        Me.cbo_IdentB.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_Vyrobce
        '
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Vyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013
        Me.cbo_Vyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_Vyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(179, 59)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Vyrobce.TabIndex = 339
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 58)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel1.TabIndex = 344
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Výrobce:"
        '
        'cbo_Cislo
        '
        Me.cbo_Cislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Cislo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013
        Me.cbo_Cislo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_Cislo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_Cislo.Location = New System.Drawing.Point(179, 38)
        Me.cbo_Cislo.Name = "cbo_Cislo"
        Me.cbo_Cislo.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Cislo.TabIndex = 338
        Me.cbo_Cislo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Partneri
        Me.CtlDataSource1.Location = New System.Drawing.Point(179, 13)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'UltraLabel2
        '
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance6
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 80)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Identifikátor"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 312)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(721, 46)
        Me.pnButtons.TabIndex = 253
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013
        Me.btnStop.Location = New System.Drawing.Point(567, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:262#>"
        Me.btnStop.Text = "Zastavit"
        '
        'BtnStart
        '
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013
        Me.BtnStart.Location = New System.Drawing.Point(494, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:261#>"
        Me.BtnStart.Text = "Spustit"
        '
        'btnCancel
        '
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(640, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:263#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Import identifikátoru"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(721, 42)
        Me.ICaptionEditForm1.TabIndex = 266
        '
        'Import_Identifikator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(721, 358)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "Import_Identifikator"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import identifikátoru"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.cbo_IdentC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_IdentA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_IdentB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Cislo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_IdentA As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Cislo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents cbo_IdentC As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_IdentB As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
