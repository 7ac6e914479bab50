<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_CelniSkupiny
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
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Refresh")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.gbImportedData = New System.Windows.Forms.Panel
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkDodavatel = New Ixleza.Controls.IStandardCheckBox
        Me.chkPrepisovatJenPrazdne = New Ixleza.Controls.IStandardCheckBox
        Me.cboZemePuvodu = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.cboVaha = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.cbo_NazevVyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_CisloCelniSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.gbImportedData.SuspendLayout()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPrepisovatJenPrazdne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboZemePuvodu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVaha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_NazevVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloCelniSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbImportedData
        '
        Me.gbImportedData.Controls.Add(Me.cboDodavatel)
        Me.gbImportedData.Controls.Add(Me.chkDodavatel)
        Me.gbImportedData.Controls.Add(Me.chkPrepisovatJenPrazdne)
        Me.gbImportedData.Controls.Add(Me.cboZemePuvodu)
        Me.gbImportedData.Controls.Add(Me.ILabel2)
        Me.gbImportedData.Controls.Add(Me.cboVaha)
        Me.gbImportedData.Controls.Add(Me.ILabel1)
        Me.gbImportedData.Controls.Add(Me.cbo_NazevVyrobce)
        Me.gbImportedData.Controls.Add(Me.UltraLabel1)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.cbo_CisloSkupiny)
        Me.gbImportedData.Controls.Add(Me.cbo_CisloCelniSkupiny)
        Me.gbImportedData.Controls.Add(Me.Label16)
        Me.gbImportedData.Controls.Add(Me.UltraLabel2)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbImportedData.Location = New System.Drawing.Point(0, 42)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Padding = New System.Windows.Forms.Padding(15)
        Me.gbImportedData.Size = New System.Drawing.Size(711, 238)
        Me.gbImportedData.TabIndex = 263
        '
        'cboDodavatel
        '
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance1.Image = My.Resources.Resources.Find_16
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance1
        EditorButton1.Key = "Find"
        Appearance6.Image = My.Resources.Resources.Zastupce
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton2.Appearance = Appearance6
        EditorButton2.Key = "Edit"
        Appearance7.Image = My.Resources.Resources.Refresh_16
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton3.Appearance = Appearance7
        EditorButton3.Key = "Refresh"
        Me.cboDodavatel.ButtonsRight.Add(EditorButton1)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton2)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton3)
        Me.cboDodavatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CalendarButton
        Me.cboDodavatel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboDodavatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDodavatel.Location = New System.Drawing.Point(251, 56)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(442, 19)
        Me.cboDodavatel.TabIndex = 376
        Me.cboDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkDodavatel
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.chkDodavatel.Appearance = Appearance13
        Me.chkDodavatel.AutoTranslate = True
        Me.chkDodavatel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDodavatel.Location = New System.Drawing.Point(18, 56)
        Me.chkDodavatel.Name = "chkDodavatel"
        Me.chkDodavatel.Size = New System.Drawing.Size(227, 19)
        Me.chkDodavatel.TabIndex = 368
        Me.chkDodavatel.Text = "Konkrétní dodavatel"
        '
        'chkPrepisovatJenPrazdne
        '
        Me.chkPrepisovatJenPrazdne.AutoTranslate = True
        Me.chkPrepisovatJenPrazdne.Checked = True
        Me.chkPrepisovatJenPrazdne.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPrepisovatJenPrazdne.Location = New System.Drawing.Point(251, 197)
        Me.chkPrepisovatJenPrazdne.Name = "chkPrepisovatJenPrazdne"
        Me.chkPrepisovatJenPrazdne.Size = New System.Drawing.Size(439, 20)
        Me.chkPrepisovatJenPrazdne.TabIndex = 367
        Me.chkPrepisovatJenPrazdne.Text = "Přepisovat pouze prázdná pole"
        '
        'cboZemePuvodu
        '
        Me.cboZemePuvodu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboZemePuvodu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CalendarButton
        Me.cboZemePuvodu.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboZemePuvodu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboZemePuvodu.Location = New System.Drawing.Point(251, 172)
        Me.cboZemePuvodu.MaxDropDownItems = 30
        Me.cboZemePuvodu.Name = "cboZemePuvodu"
        Me.cboZemePuvodu.Size = New System.Drawing.Size(439, 19)
        Me.cboZemePuvodu.TabIndex = 365
        Me.cboZemePuvodu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance5
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel2.ForeColor = System.Drawing.Color.Gray
        Me.ILabel2.Location = New System.Drawing.Point(12, 172)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(233, 19)
        Me.ILabel2.TabIndex = 366
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Zěmě původu (ISO3166-Alpha 2):"
        '
        'cboVaha
        '
        Me.cboVaha.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboVaha.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CalendarButton
        Me.cboVaha.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cboVaha.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboVaha.Location = New System.Drawing.Point(251, 151)
        Me.cboVaha.MaxDropDownItems = 30
        Me.cboVaha.Name = "cboVaha"
        Me.cboVaha.Size = New System.Drawing.Size(439, 19)
        Me.cboVaha.TabIndex = 363
        Me.cboVaha.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel1
        '
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance8
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel1.ForeColor = System.Drawing.Color.Gray
        Me.ILabel1.Location = New System.Drawing.Point(12, 151)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(233, 19)
        Me.ILabel1.TabIndex = 364
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Váha (Kg):"
        '
        'cbo_NazevVyrobce
        '
        Me.cbo_NazevVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_NazevVyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CalendarButton
        Me.cbo_NazevVyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_NazevVyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_NazevVyrobce.Location = New System.Drawing.Point(251, 109)
        Me.cbo_NazevVyrobce.MaxDropDownItems = 30
        Me.cbo_NazevVyrobce.Name = "cbo_NazevVyrobce"
        Me.cbo_NazevVyrobce.Size = New System.Drawing.Size(439, 19)
        Me.cbo_NazevVyrobce.TabIndex = 361
        Me.cbo_NazevVyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(18, 109)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(227, 19)
        Me.UltraLabel1.TabIndex = 362
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Výrobce/značka : "
        '
        'UltraLabel8
        '
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance11
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(37, 18)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(208, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:186#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'cbo_CisloSkupiny
        '
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloSkupiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CalendarButton
        Me.cbo_CisloSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_CisloSkupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(251, 88)
        Me.cbo_CisloSkupiny.MaxDropDownItems = 30
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(439, 19)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_CisloCelniSkupiny
        '
        Me.cbo_CisloCelniSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloCelniSkupiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CalendarButton
        Me.cbo_CisloCelniSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_CisloCelniSkupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_CisloCelniSkupiny.Location = New System.Drawing.Point(251, 130)
        Me.cbo_CisloCelniSkupiny.MaxDropDownItems = 30
        Me.cbo_CisloCelniSkupiny.Name = "cbo_CisloCelniSkupiny"
        Me.cbo_CisloCelniSkupiny.Size = New System.Drawing.Size(439, 19)
        Me.cbo_CisloCelniSkupiny.TabIndex = 340
        Me.cbo_CisloCelniSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance12
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(18, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(227, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Číslo skupiny :"
        '
        'UltraLabel2
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance2
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(12, 130)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(233, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Číslo celního sazebníku :"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Excell
        Me.CtlDataSource1.Location = New System.Drawing.Point(251, 18)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(439, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'BtnStart
        '
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CalendarButton
        Me.BtnStart.Location = New System.Drawing.Point(494, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:195#>"
        Me.BtnStart.Text = "Spustit"
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CalendarButton
        Me.btnStop.Location = New System.Drawing.Point(567, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:196#>"
        Me.btnStop.Text = "Zastavit"
        '
        'UltraProgressBar1
        '
        Appearance4.BackColor = System.Drawing.Color.Transparent
        Appearance4.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance4
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded2
        Appearance3.BackColor = System.Drawing.Color.MidnightBlue
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical3DReflection
        Me.UltraProgressBar1.FillAppearance = Appearance3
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
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CalendarButton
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
        Me.lblImportInfo.AutoTranslate = True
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
        Me.pnButtons.Location = New System.Drawing.Point(0, 280)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(711, 46)
        Me.pnButtons.TabIndex = 262
        '
        'UltraLabel7
        '
        Appearance9.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance9.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraLabel7.Appearance = Appearance9
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(711, 1)
        Me.UltraLabel7.TabIndex = 347
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Import čísel celních sazebníků"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(711, 42)
        Me.ICaptionEditForm1.TabIndex = 265
        '
        'Import_CelniSkupiny
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(711, 326)
        Me.Controls.Add(Me.gbImportedData)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "Import_CelniSkupiny"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import čísel celních sazebníků"
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPrepisovatJenPrazdne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboZemePuvodu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVaha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_NazevVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloCelniSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbImportedData As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloCelniSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_NazevVyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboVaha As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents cboZemePuvodu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents chkPrepisovatJenPrazdne As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkDodavatel As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
