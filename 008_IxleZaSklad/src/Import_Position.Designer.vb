<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_Position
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
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Refresh")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Open")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.gbImportedData = New Ixleza.Controls.IGroupBox
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.cbo_Pozice = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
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
        Me.AxCaption1 = New Core.AXCaption
        Me.optDodavatel = New Ixleza.Controls.IStandardOption
        Me.OptSkupina = New Ixleza.Controls.IStandardOption
        Me.Panel1.SuspendLayout()
        CType(Me.gbImportedData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbImportedData.SuspendLayout()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Pozice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1.Location = New System.Drawing.Point(0, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(15)
        Me.Panel1.Size = New System.Drawing.Size(722, 365)
        Me.Panel1.TabIndex = 251
        '
        'gbImportedData
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.Gray
        Me.gbImportedData.Appearance = Appearance1
        Me.gbImportedData.AutoTranslate = True
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.Color.LightSlateGray
        Me.gbImportedData.ContentAreaAppearance = Appearance10
        Me.gbImportedData.ContentPadding.Bottom = 5
        Me.gbImportedData.ContentPadding.Left = 5
        Me.gbImportedData.ContentPadding.Right = 5
        Me.gbImportedData.ContentPadding.Top = 5
        Me.gbImportedData.Controls.Add(Me.OptSkupina)
        Me.gbImportedData.Controls.Add(Me.optDodavatel)
        Me.gbImportedData.Controls.Add(Me.cboDodavatel)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Controls.Add(Me.UltraLabel4)
        Me.gbImportedData.Controls.Add(Me.UltraLabel2)
        Me.gbImportedData.Controls.Add(Me.Label16)
        Me.gbImportedData.Controls.Add(Me.cbo_Pozice)
        Me.gbImportedData.Controls.Add(Me.cbo_Vyrobce)
        Me.gbImportedData.Controls.Add(Me.cbo_CisloSkupiny)
        Me.gbImportedData.Controls.Add(Me.UltraLabel6)
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance11.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.Color.Gray
        Me.gbImportedData.HeaderAppearance = Appearance11
        Me.gbImportedData.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.gbImportedData.Location = New System.Drawing.Point(15, 15)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Size = New System.Drawing.Size(692, 237)
        Me.gbImportedData.TabIndex = 340
        Me.gbImportedData.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'cboDodavatel
        '
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance20.Image = Global.IxleZa.Sklad.My.Resources.Resources.refresh_16
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton1.Appearance = Appearance20
        EditorButton1.Key = "Refresh"
        Appearance18.Image = Global.IxleZa.Sklad.My.Resources.Resources.Zastupce
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton2.Appearance = Appearance18
        EditorButton2.Key = "Open"
        Me.cboDodavatel.ButtonsRight.Add(EditorButton1)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton2)
        Me.cboDodavatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboDodavatel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboDodavatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDodavatel.Location = New System.Drawing.Point(177, 29)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(491, 19)
        Me.cboDodavatel.TabIndex = 361
        Me.cboDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.UltraLabel8.Location = New System.Drawing.Point(15, 81)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:366#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.TxtFiles
        Me.CtlDataSource1.Location = New System.Drawing.Point(177, 81)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'UltraLabel4
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance4
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(10, 145)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel4.TabIndex = 347
        Me.UltraLabel4.Tag = " "
        Me.UltraLabel4.Text = "Skladová pozice:"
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
        Me.UltraLabel2.Location = New System.Drawing.Point(10, 125)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = "<LS:368#>"
        Me.UltraLabel2.Text = "Výrobce/značka (TecDoc) :"
        '
        'Label16
        '
        Appearance7.ForeColor = System.Drawing.Color.Black
        Appearance7.TextHAlignAsString = "Right"
        Appearance7.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance7
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(10, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = "<LS:367#>"
        Me.Label16.Text = "Číslo skupiny :"
        '
        'cbo_Pozice
        '
        Me.cbo_Pozice.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Pozice.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_Pozice.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cbo_Pozice.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Pozice.Location = New System.Drawing.Point(177, 146)
        Me.cbo_Pozice.Name = "cbo_Pozice"
        Me.cbo_Pozice.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Pozice.TabIndex = 342
        Me.cbo_Pozice.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_Vyrobce
        '
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Vyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_Vyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cbo_Vyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(177, 125)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_CisloSkupiny
        '
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloSkupiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cbo_CisloSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cbo_CisloSkupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(177, 104)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(491, 19)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel6
        '
        Appearance3.ForeColor = System.Drawing.Color.Black
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance3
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
        Me.Panel2.Location = New System.Drawing.Point(15, 252)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(692, 10)
        Me.Panel2.TabIndex = 342
        '
        'UltraGroupBox1
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BorderColor = System.Drawing.Color.Gray
        Me.UltraGroupBox1.Appearance = Appearance13
        Me.UltraGroupBox1.AutoTranslate = True
        Appearance14.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.Color.LightSlateGray
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance14
        Me.UltraGroupBox1.ContentPadding.Bottom = 5
        Me.UltraGroupBox1.ContentPadding.Left = 5
        Me.UltraGroupBox1.ContentPadding.Right = 5
        Me.UltraGroupBox1.ContentPadding.Top = 5
        Me.UltraGroupBox1.Controls.Add(Me.lblImportInfo)
        Me.UltraGroupBox1.Controls.Add(Me.UltraProgressBar1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel15)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance16.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.Color.Gray
        Me.UltraGroupBox1.HeaderAppearance = Appearance16
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox1.Location = New System.Drawing.Point(15, 262)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(692, 88)
        Me.UltraGroupBox1.TabIndex = 341
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblImportInfo
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.FontData.SizeInPoints = 10.0!
        Appearance15.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance15
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(22, 23)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(506, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:372#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'UltraProgressBar1
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance5
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Appearance17.BackColor = System.Drawing.Color.MidnightBlue
        Appearance17.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance17.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance17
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
        Appearance28.ForeColor = System.Drawing.Color.Black
        Appearance28.TextHAlignAsString = "Left"
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance28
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
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.BtnStart.Location = New System.Drawing.Point(494, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:373#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 425)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(722, 46)
        Me.pnButtons.TabIndex = 250
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnStop.Location = New System.Drawing.Point(567, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:374#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(640, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:375#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Import skladových pozic"
        Me.AxCaption1.Description = "Provedení importu skladových pozic"
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = Global.IxleZa.Sklad.My.Resources.Resources.Save_Move_Down
        Me.AxCaption1.Location = New System.Drawing.Point(0, 0)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(722, 60)
        Me.AxCaption1.TabIndex = 252
        '
        'optDodavatel
        '
        Me.optDodavatel.AutoTranslate = True
        Me.optDodavatel.BackColor = System.Drawing.Color.Transparent
        Me.optDodavatel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDodavatel.Location = New System.Drawing.Point(22, 29)
        Me.optDodavatel.Name = "optDodavatel"
        Me.optDodavatel.Size = New System.Drawing.Size(149, 19)
        Me.optDodavatel.TabIndex = 363
        Me.optDodavatel.TabStop = True
        Me.optDodavatel.Text = "Na dodavatele:"
        Me.optDodavatel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optDodavatel.UseVisualStyleBackColor = False
        '
        'OptSkupina
        '
        Me.OptSkupina.AutoTranslate = True
        Me.OptSkupina.BackColor = System.Drawing.Color.Transparent
        Me.OptSkupina.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSkupina.Location = New System.Drawing.Point(22, 54)
        Me.OptSkupina.Name = "OptSkupina"
        Me.OptSkupina.Size = New System.Drawing.Size(149, 19)
        Me.OptSkupina.TabIndex = 364
        Me.OptSkupina.TabStop = True
        Me.OptSkupina.Text = "Na skupinu:"
        Me.OptSkupina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSkupina.UseVisualStyleBackColor = False
        '
        'Import_Position
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(722, 471)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.AxCaption1)
        Me.Controls.Add(Me.pnButtons)
        Me.MaximizeBox = False
        Me.Name = "Import_Position"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Import skladových pozic"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gbImportedData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Pozice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents cbo_Pozice As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents cboDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents OptSkupina As Ixleza.Controls.IStandardOption
    Friend WithEvents optDodavatel As Ixleza.Controls.IStandardOption
End Class
