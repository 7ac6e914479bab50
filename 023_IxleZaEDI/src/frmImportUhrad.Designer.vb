<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportUhrad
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gbImportedData = New System.Windows.Forms.Panel
        Me.cbo_CiziMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.cbo_UhradaCelkem = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.cbo_Uhrada = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.cbo_VarSymbol = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_Datum = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.AxCaption1 = New Core.AXCaption
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.gbImportedData.SuspendLayout()
        CType(Me.cbo_CiziMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_UhradaCelkem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Uhrada, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_VarSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Datum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbImportedData
        '
        Me.gbImportedData.Controls.Add(Me.cbo_CiziMena)
        Me.gbImportedData.Controls.Add(Me.UltraLabel4)
        Me.gbImportedData.Controls.Add(Me.cbo_UhradaCelkem)
        Me.gbImportedData.Controls.Add(Me.UltraLabel3)
        Me.gbImportedData.Controls.Add(Me.cbo_Uhrada)
        Me.gbImportedData.Controls.Add(Me.UltraLabel1)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.cbo_VarSymbol)
        Me.gbImportedData.Controls.Add(Me.cbo_Datum)
        Me.gbImportedData.Controls.Add(Me.Label16)
        Me.gbImportedData.Controls.Add(Me.UltraLabel2)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbImportedData.Location = New System.Drawing.Point(0, 60)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Padding = New System.Windows.Forms.Padding(15)
        Me.gbImportedData.Size = New System.Drawing.Size(711, 191)
        Me.gbImportedData.TabIndex = 263
        '
        'cbo_CiziMena
        '
        Me.cbo_CiziMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CiziMena.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_CiziMena.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_CiziMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_CiziMena.Location = New System.Drawing.Point(199, 148)
        Me.cbo_CiziMena.MaxDropDownItems = 30
        Me.cbo_CiziMena.Name = "cbo_CiziMena"
        Me.cbo_CiziMena.Size = New System.Drawing.Size(491, 19)
        Me.cbo_CiziMena.TabIndex = 365
        Me.cbo_CiziMena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance2
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(32, 148)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel4.TabIndex = 366
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Cizí měna :"
        '
        'cbo_UhradaCelkem
        '
        Me.cbo_UhradaCelkem.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_UhradaCelkem.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_UhradaCelkem.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_UhradaCelkem.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_UhradaCelkem.Location = New System.Drawing.Point(199, 127)
        Me.cbo_UhradaCelkem.MaxDropDownItems = 30
        Me.cbo_UhradaCelkem.Name = "cbo_UhradaCelkem"
        Me.cbo_UhradaCelkem.Size = New System.Drawing.Size(491, 19)
        Me.cbo_UhradaCelkem.TabIndex = 363
        Me.cbo_UhradaCelkem.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(32, 127)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel3.TabIndex = 364
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Celkem k uhrazení :"
        '
        'cbo_Uhrada
        '
        Me.cbo_Uhrada.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Uhrada.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Uhrada.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Uhrada.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_Uhrada.Location = New System.Drawing.Point(199, 106)
        Me.cbo_Uhrada.MaxDropDownItems = 30
        Me.cbo_Uhrada.Name = "cbo_Uhrada"
        Me.cbo_Uhrada.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Uhrada.TabIndex = 361
        Me.cbo_Uhrada.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(32, 106)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel1.TabIndex = 362
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Úhrada:"
        '
        'UltraLabel8
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance5
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(37, 18)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:186#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'cbo_VarSymbol
        '
        Me.cbo_VarSymbol.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_VarSymbol.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_VarSymbol.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_VarSymbol.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_VarSymbol.Location = New System.Drawing.Point(199, 64)
        Me.cbo_VarSymbol.MaxDropDownItems = 30
        Me.cbo_VarSymbol.Name = "cbo_VarSymbol"
        Me.cbo_VarSymbol.Size = New System.Drawing.Size(491, 19)
        Me.cbo_VarSymbol.TabIndex = 338
        Me.cbo_VarSymbol.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_Datum
        '
        Me.cbo_Datum.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Datum.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Datum.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Datum.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_Datum.Location = New System.Drawing.Point(199, 85)
        Me.cbo_Datum.MaxDropDownItems = 30
        Me.cbo_Datum.Name = "cbo_Datum"
        Me.cbo_Datum.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Datum.TabIndex = 340
        Me.cbo_Datum.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance9
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(32, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Variabilní symbol:"
        '
        'UltraLabel2
        '
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance10
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(32, 85)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Datum platby:"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.XML
        Me.CtlDataSource1.Location = New System.Drawing.Point(199, 18)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'BtnStart
        '
        Me.BtnStart.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStart.Location = New System.Drawing.Point(494, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:195#>"
        Me.BtnStart.Text = "Spustit"
        '
        'btnStop
        '
        Me.btnStop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnStop.Location = New System.Drawing.Point(567, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:196#>"
        Me.btnStop.Text = "Zastavit"
        '
        'UltraProgressBar1
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance6
        Me.UltraProgressBar1.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
        Appearance7.BackColor = System.Drawing.Color.MidnightBlue
        Appearance7.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance7.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance7
        Me.UltraProgressBar1.Location = New System.Drawing.Point(12, 14)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(169, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'btnCancel
        '
        Me.btnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(640, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:197#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'lblImportInfo
        '
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(187, 14)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(283, 21)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:194#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.UltraLabel7)
        Me.pnButtons.Controls.Add(Me.lblImportInfo)
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 251)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(711, 46)
        Me.pnButtons.TabIndex = 262
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Import úhrad faktur"
        Me.AxCaption1.Description = "Provede import úhrad pro zavedené faktury."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = Global.IxleZa.EDI.My.Resources.Resources.Save_Move_Down481
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(711, 60)
        Me.AxCaption1.TabIndex = 264
        '
        'UltraLabel7
        '
        Appearance8.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance8.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance8.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel7.Appearance = Appearance8
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(711, 1)
        Me.UltraLabel7.TabIndex = 347
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frmImportUhrad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(711, 297)
        Me.Controls.Add(Me.gbImportedData)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.AxCaption1)
        Me.Name = "frmImportUhrad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmImportUhrad"
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.cbo_CiziMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_UhradaCelkem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Uhrada, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_VarSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Datum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbImportedData As System.Windows.Forms.Panel
    Friend WithEvents cbo_Uhrada As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_VarSymbol As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Datum As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents cbo_UhradaCelkem As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_CiziMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel

End Class
