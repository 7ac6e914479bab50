<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_Archivace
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.gbImportedData = New Ixleza.Controls.IGroupBox
        Me.optAktivace = New Ixleza.Controls.IStandardOption
        Me.optArchivace = New Ixleza.Controls.IStandardOption
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.cbo_Znacka = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cbo_Skupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.UltraLabel15 = New Ixleza.Controls.ILabel
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel1.SuspendLayout()
        CType(Me.gbImportedData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbImportedData.SuspendLayout()
        CType(Me.cbo_Znacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Skupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.gbImportedData)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.UltraGroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(15)
        Me.Panel1.Size = New System.Drawing.Size(722, 517)
        Me.Panel1.TabIndex = 251
        '
        'gbImportedData
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.Gray
        Me.gbImportedData.Appearance = Appearance3
        Me.gbImportedData.AutoTranslate = True
        Appearance19.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.BorderColor = System.Drawing.Color.LightSlateGray
        Me.gbImportedData.ContentAreaAppearance = Appearance19
        Me.gbImportedData.ContentPadding.Bottom = 5
        Me.gbImportedData.ContentPadding.Left = 5
        Me.gbImportedData.ContentPadding.Right = 5
        Me.gbImportedData.ContentPadding.Top = 5
        Me.gbImportedData.Controls.Add(Me.optAktivace)
        Me.gbImportedData.Controls.Add(Me.optArchivace)
        Me.gbImportedData.Controls.Add(Me.UltraLabel12)
        Me.gbImportedData.Controls.Add(Me.cbo_Znacka)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Controls.Add(Me.UltraLabel1)
        Me.gbImportedData.Controls.Add(Me.cbo_Skupina)
        Me.gbImportedData.Controls.Add(Me.UltraLabel6)
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.Gray
        Me.gbImportedData.HeaderAppearance = Appearance1
        Me.gbImportedData.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.gbImportedData.Location = New System.Drawing.Point(15, 15)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Size = New System.Drawing.Size(692, 389)
        Me.gbImportedData.TabIndex = 340
        Me.gbImportedData.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'optAktivace
        '
        Me.optAktivace.AutoTranslate = True
        Me.optAktivace.BackColor = System.Drawing.Color.Transparent
        Me.optAktivace.Location = New System.Drawing.Point(177, 129)
        Me.optAktivace.Name = "optAktivace"
        Me.optAktivace.Size = New System.Drawing.Size(491, 24)
        Me.optAktivace.TabIndex = 372
        Me.optAktivace.Tag = "<LS:157#>"
        Me.optAktivace.Text = "Provést aktivaci karet (zrušit u karet stav archivováno)"
        Me.optAktivace.UseVisualStyleBackColor = False
        '
        'optArchivace
        '
        Me.optArchivace.AutoTranslate = True
        Me.optArchivace.BackColor = System.Drawing.Color.Transparent
        Me.optArchivace.Checked = True
        Me.optArchivace.Location = New System.Drawing.Point(177, 100)
        Me.optArchivace.Name = "optArchivace"
        Me.optArchivace.Size = New System.Drawing.Size(491, 24)
        Me.optArchivace.TabIndex = 371
        Me.optArchivace.TabStop = True
        Me.optArchivace.Tag = "<LS:156#>"
        Me.optArchivace.Text = "Provést archivaci karet"
        Me.optArchivace.UseVisualStyleBackColor = False
        '
        'UltraLabel12
        '
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance18
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12.Location = New System.Drawing.Point(10, 75)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel12.TabIndex = 370
        Me.UltraLabel12.Tag = "<LS:155#>"
        Me.UltraLabel12.Text = "Výrobce/značka :"
        '
        'cbo_Znacka
        '
        Me.cbo_Znacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Znacka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ButtonArea
        Me.cbo_Znacka.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cbo_Znacka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Znacka.Location = New System.Drawing.Point(177, 75)
        Me.cbo_Znacka.Name = "cbo_Znacka"
        Me.cbo_Znacka.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Znacka.TabIndex = 369
        Me.cbo_Znacka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance17
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(15, 29)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:153#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.XLS
        Me.CtlDataSource1.Location = New System.Drawing.Point(177, 29)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'UltraLabel1
        '
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance16
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 52)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel1.TabIndex = 344
        Me.UltraLabel1.Tag = "<LS:154#>"
        Me.UltraLabel1.Text = "Číslo skupiny :"
        '
        'cbo_Skupina
        '
        Me.cbo_Skupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Skupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ButtonArea
        Me.cbo_Skupina.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.cbo_Skupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Skupina.Location = New System.Drawing.Point(177, 53)
        Me.cbo_Skupina.Name = "cbo_Skupina"
        Me.cbo_Skupina.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Skupina.TabIndex = 339
        Me.cbo_Skupina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel6
        '
        Appearance21.ForeColor = System.Drawing.Color.Black
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance21
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel6.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel6.Location = New System.Drawing.Point(8, 8)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(676, 18)
        Me.UltraLabel6.TabIndex = 336
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(15, 404)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(692, 10)
        Me.Panel2.TabIndex = 342
        '
        'UltraGroupBox1
        '
        Appearance37.BackColor = System.Drawing.Color.White
        Appearance37.BorderColor = System.Drawing.Color.Gray
        Me.UltraGroupBox1.Appearance = Appearance37
        Me.UltraGroupBox1.AutoTranslate = True
        Appearance23.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.Color.LightSlateGray
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance23
        Me.UltraGroupBox1.ContentPadding.Bottom = 5
        Me.UltraGroupBox1.ContentPadding.Left = 5
        Me.UltraGroupBox1.ContentPadding.Right = 5
        Me.UltraGroupBox1.ContentPadding.Top = 5
        Me.UltraGroupBox1.Controls.Add(Me.lblImportInfo)
        Me.UltraGroupBox1.Controls.Add(Me.UltraProgressBar1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance22.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.Color.Gray
        Me.UltraGroupBox1.HeaderAppearance = Appearance22
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox1.Location = New System.Drawing.Point(15, 414)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(692, 88)
        Me.UltraGroupBox1.TabIndex = 341
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblImportInfo
        '
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.FontData.SizeInPoints = 10.0!
        Appearance2.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance2
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(22, 23)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(506, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:158#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'UltraProgressBar1
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance6
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded2
        Appearance4.BackColor = System.Drawing.Color.MidnightBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Diagonal
        Me.UltraProgressBar1.FillAppearance = Appearance4
        Me.UltraProgressBar1.Location = New System.Drawing.Point(22, 48)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(646, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'UltraLabel15
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance5
        Me.UltraLabel15.AutoTranslate = True
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel15.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel15.Location = New System.Drawing.Point(8, 8)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(676, 18)
        Me.UltraLabel15.TabIndex = 336
        '
        'BtnStart
        '
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ButtonArea
        Me.BtnStart.Location = New System.Drawing.Point(494, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:159#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 559)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(722, 46)
        Me.pnButtons.TabIndex = 250
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ButtonArea
        Me.btnStop.Location = New System.Drawing.Point(567, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:160#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ButtonArea
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(640, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:161#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Archivace karet skupin importem"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(722, 42)
        Me.ICaptionEditForm1.TabIndex = 266
        '
        'Import_Archivace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(722, 605)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MaximizeBox = False
        Me.Name = "Import_Archivace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Archivace karet skupin importem"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gbImportedData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.cbo_Znacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Skupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents gbImportedData As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_Skupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_Znacka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optAktivace As Ixleza.Controls.IStandardOption
    Friend WithEvents optArchivace As Ixleza.Controls.IStandardOption
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
