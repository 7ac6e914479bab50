<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CenoveAkceImport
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.CboKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.CboVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.gbImportedData = New System.Windows.Forms.Panel()
        Me.chkBezMezer = New Ixleza.Controls.IStandardCheckBox()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me.btnStart = New Ixleza.Controls.IStandardButton()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.IxlezaCaptionForm1 = New Core.IxlezaCaptionForm()
        CType(Me.CboKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbImportedData.SuspendLayout()
        CType(Me.chkBezMezer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance5
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(20, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(199, 18)
        Me.Label5.TabIndex = 245
        Me.Label5.Tag = ""
        Me.Label5.Text = "Výrobce/značka:"
        '
        'CboKod
        '
        Me.CboKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboKod.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboKod.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboKod.Location = New System.Drawing.Point(224, 48)
        Me.CboKod.Name = "CboKod"
        Me.CboKod.Size = New System.Drawing.Size(303, 19)
        Me.CboKod.TabIndex = 234
        '
        'Label4
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance6
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(20, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(199, 18)
        Me.Label4.TabIndex = 9
        Me.Label4.Tag = ""
        Me.Label4.Text = "Číslo skupiny (kat. číslo):"
        '
        'CboVyrobce
        '
        Me.CboVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboVyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboVyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboVyrobce.Location = New System.Drawing.Point(224, 70)
        Me.CboVyrobce.Name = "CboVyrobce"
        Me.CboVyrobce.Size = New System.Drawing.Size(423, 19)
        Me.CboVyrobce.TabIndex = 246
        '
        'CboCena
        '
        Me.CboCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboCena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboCena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboCena.Location = New System.Drawing.Point(224, 91)
        Me.CboCena.Name = "CboCena"
        Me.CboCena.Size = New System.Drawing.Size(423, 19)
        Me.CboCena.TabIndex = 248
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(20, 91)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(199, 18)
        Me.Label1.TabIndex = 247
        Me.Label1.Tag = "<LS:505#>"
        Me.Label1.Text = "Cena položky :"
        '
        'gbImportedData
        '
        Me.gbImportedData.Controls.Add(Me.chkBezMezer)
        Me.gbImportedData.Controls.Add(Me.lblImportInfo)
        Me.gbImportedData.Controls.Add(Me.UltraProgressBar1)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Controls.Add(Me.CboCena)
        Me.gbImportedData.Controls.Add(Me.Label1)
        Me.gbImportedData.Controls.Add(Me.CboKod)
        Me.gbImportedData.Controls.Add(Me.CboVyrobce)
        Me.gbImportedData.Controls.Add(Me.Label4)
        Me.gbImportedData.Controls.Add(Me.Label5)
        Me.gbImportedData.Cursor = System.Windows.Forms.Cursors.Default
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbImportedData.Location = New System.Drawing.Point(0, 35)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Size = New System.Drawing.Size(688, 269)
        Me.gbImportedData.TabIndex = 0
        '
        'chkBezMezer
        '
        Me.chkBezMezer.Checked = True
        Me.chkBezMezer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBezMezer.Location = New System.Drawing.Point(533, 112)
        Me.chkBezMezer.Name = "chkBezMezer"
        Me.chkBezMezer.Size = New System.Drawing.Size(114, 19)
        Me.chkBezMezer.TabIndex = 381
        Me.chkBezMezer.Text = "Odstranit mezery"
        '
        'lblImportInfo
        '
        Me.lblImportInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance7
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(224, 127)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(423, 20)
        Me.lblImportInfo.TabIndex = 380
        Me.lblImportInfo.Tag = ""
        Me.lblImportInfo.Text = "Číslo skupiny :"
        Me.lblImportInfo.Visible = False
        '
        'UltraProgressBar1
        '
        Me.UltraProgressBar1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance1
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Appearance3.BackColor = System.Drawing.Color.MidnightBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraProgressBar1.FillAppearance = Appearance3
        Me.UltraProgressBar1.Location = New System.Drawing.Point(224, 151)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(423, 21)
        Me.UltraProgressBar1.TabIndex = 379
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        Me.UltraProgressBar1.Visible = False
        '
        'UltraLabel8
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance4
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(20, 21)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(199, 19)
        Me.UltraLabel8.TabIndex = 375
        Me.UltraLabel8.Tag = "<LS:271#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Contacts
        Me.CtlDataSource1.Location = New System.Drawing.Point(224, 21)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(423, 21)
        Me.CtlDataSource1.TabIndex = 374
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.btnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 304)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(688, 46)
        Me.pnButtons.TabIndex = 251
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010SplitButtonItemButtonArea
        Me.btnStop.Location = New System.Drawing.Point(533, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:286#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnStart
        '
        Me.btnStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010SplitButtonItemButtonArea
        Me.btnStart.Location = New System.Drawing.Point(460, 12)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(67, 23)
        Me.btnStart.TabIndex = 345
        Me.btnStart.Tag = ""
        Me.btnStart.Text = "Spustit"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010SplitButtonItemButtonArea
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(606, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:287#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'IxlezaCaptionForm1
        '
        Me.IxlezaCaptionForm1.Caption = "Import akčních cen"
        Me.IxlezaCaptionForm1.Description = ""
        Me.IxlezaCaptionForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionForm1.Image = My.Resources.Resources.Save_Move_Down1
        Me.IxlezaCaptionForm1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionForm1.Name = "IxlezaCaptionForm1"
        Me.IxlezaCaptionForm1.OptionsToolbarManager = Nothing
        Me.IxlezaCaptionForm1.OptionsToolbarMenuKey = ""
        Me.IxlezaCaptionForm1.OptionsVisible = False
        Me.IxlezaCaptionForm1.Size = New System.Drawing.Size(688, 35)
        Me.IxlezaCaptionForm1.TabIndex = 252
        Me.IxlezaCaptionForm1.ViewBackButtonControl = False
        Me.IxlezaCaptionForm1.ViewCaption = True
        Me.IxlezaCaptionForm1.ViewImage = True
        '
        'IndivCenyImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 350)
        Me.Controls.Add(Me.gbImportedData)
        Me.Controls.Add(Me.IxlezaCaptionForm1)
        Me.Controls.Add(Me.pnButtons)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "IndivCenyImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import akčních cen"
        CType(Me.CboKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.chkBezMezer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents CboKod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents CboVyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents gbImportedData As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents btnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents IxlezaCaptionForm1 As Core.IxlezaCaptionForm
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents chkBezMezer As Ixleza.Controls.IStandardCheckBox
End Class
