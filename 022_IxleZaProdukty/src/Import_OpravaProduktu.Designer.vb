<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_OpravaProduktu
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Import_OpravaProduktu))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.gbImportedData = New Ixleza.Controls.IGroupBox
        Me.chkSetAsNew = New System.Windows.Forms.CheckBox
        Me.txtError = New Ixleza.Controls.ITextEditor
        Me.UltraLabel10 = New Ixleza.Controls.ILabel
        Me.chkNepovolitZdvojeni = New System.Windows.Forms.CheckBox
        Me.UltraLabel12 = New Ixleza.Controls.ILabel
        Me.cbo_Vyrobce_Novy = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.CtlDataSource1 = New Core.ctlDataSource
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Label16 = New Ixleza.Controls.ILabel
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_CisloSkupiny_Nove = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblImportInfo = New Ixleza.Controls.ILabel
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.pnButtons = New System.Windows.Forms.Panel
        Me.btnStop = New Ixleza.Controls.IStandardButton
        Me.btnCancel = New Ixleza.Controls.IStandardButton
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.Panel1.SuspendLayout()
        CType(Me.gbImportedData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbImportedData.SuspendLayout()
        CType(Me.txtError, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce_Novy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny_Nove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.gbImportedData)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(700, 472)
        Me.Panel1.TabIndex = 251
        '
        'gbImportedData
        '
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BorderColor = System.Drawing.Color.Gray
        Me.gbImportedData.Appearance = Appearance11
        Me.gbImportedData.AutoTranslate = True
        Appearance7.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.Color.LightSlateGray
        Me.gbImportedData.ContentAreaAppearance = Appearance7
        Me.gbImportedData.ContentPadding.Bottom = 5
        Me.gbImportedData.ContentPadding.Left = 5
        Me.gbImportedData.ContentPadding.Right = 5
        Me.gbImportedData.ContentPadding.Top = 5
        Me.gbImportedData.Controls.Add(Me.chkSetAsNew)
        Me.gbImportedData.Controls.Add(Me.txtError)
        Me.gbImportedData.Controls.Add(Me.UltraLabel10)
        Me.gbImportedData.Controls.Add(Me.chkNepovolitZdvojeni)
        Me.gbImportedData.Controls.Add(Me.UltraLabel12)
        Me.gbImportedData.Controls.Add(Me.cbo_Vyrobce_Novy)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Controls.Add(Me.UltraLabel2)
        Me.gbImportedData.Controls.Add(Me.UltraLabel1)
        Me.gbImportedData.Controls.Add(Me.Label16)
        Me.gbImportedData.Controls.Add(Me.cbo_Vyrobce)
        Me.gbImportedData.Controls.Add(Me.cbo_CisloSkupiny_Nove)
        Me.gbImportedData.Controls.Add(Me.cbo_CisloSkupiny)
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Appearance1.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.Gray
        Me.gbImportedData.HeaderAppearance = Appearance1
        Me.gbImportedData.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.gbImportedData.Location = New System.Drawing.Point(5, 5)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Size = New System.Drawing.Size(690, 386)
        Me.gbImportedData.TabIndex = 340
        Me.gbImportedData.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.WindowsVista
        '
        'chkSetAsNew
        '
        Me.chkSetAsNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkSetAsNew.BackColor = System.Drawing.Color.Transparent
        Me.chkSetAsNew.Location = New System.Drawing.Point(177, 352)
        Me.chkSetAsNew.Name = "chkSetAsNew"
        Me.chkSetAsNew.Size = New System.Drawing.Size(489, 23)
        Me.chkSetAsNew.TabIndex = 375
        Me.chkSetAsNew.Tag = ""
        Me.chkSetAsNew.Text = "Nastavit opravou zdvojené karty jako nově vzniklé"
        Me.chkSetAsNew.UseVisualStyleBackColor = False
        '
        'txtError
        '
        Me.txtError.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtError.AutoTranslate = True
        Me.txtError.Location = New System.Drawing.Point(177, 198)
        Me.txtError.Multiline = True
        Me.txtError.Name = "txtError"
        Me.txtError.ReadOnly = True
        Me.txtError.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtError.Size = New System.Drawing.Size(489, 148)
        Me.txtError.TabIndex = 374
        '
        'UltraLabel10
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel10.Appearance = Appearance3
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(177, 154)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(491, 38)
        Me.UltraLabel10.TabIndex = 373
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Tato volba zajístí, že pokud již v systému bude existovat karta s číslem a značkou" & _
            " jako importovaná karta, budou obě ponechány beze změny."
        '
        'chkNepovolitZdvojeni
        '
        Me.chkNepovolitZdvojeni.BackColor = System.Drawing.Color.Transparent
        Me.chkNepovolitZdvojeni.Checked = True
        Me.chkNepovolitZdvojeni.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNepovolitZdvojeni.Location = New System.Drawing.Point(177, 125)
        Me.chkNepovolitZdvojeni.Name = "chkNepovolitZdvojeni"
        Me.chkNepovolitZdvojeni.Size = New System.Drawing.Size(491, 23)
        Me.chkNepovolitZdvojeni.TabIndex = 372
        Me.chkNepovolitZdvojeni.Tag = "<LS:179#>"
        Me.chkNepovolitZdvojeni.Text = "Nepovolit zdvojení karet"
        Me.chkNepovolitZdvojeni.UseVisualStyleBackColor = False
        '
        'UltraLabel12
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance2
        Me.UltraLabel12.AutoTranslate = True
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel12.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel12.Location = New System.Drawing.Point(10, 100)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel12.TabIndex = 370
        Me.UltraLabel12.Tag = "<LS:178#>"
        Me.UltraLabel12.Text = "Výrobce/značka (nová):"
        '
        'cbo_Vyrobce_Novy
        '
        Me.cbo_Vyrobce_Novy.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.cbo_Vyrobce_Novy.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cbo_Vyrobce_Novy.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_Vyrobce_Novy.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Vyrobce_Novy.Location = New System.Drawing.Point(177, 100)
        Me.cbo_Vyrobce_Novy.Name = "cbo_Vyrobce_Novy"
        Me.cbo_Vyrobce_Novy.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Vyrobce_Novy.TabIndex = 369
        Me.cbo_Vyrobce_Novy.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance13
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(15, 12)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:174#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.XLS
        Me.CtlDataSource1.Location = New System.Drawing.Point(177, 12)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'UltraLabel2
        '
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance8
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(10, 58)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = "<LS:176#>"
        Me.UltraLabel2.Text = "Výrobce/značka (původní):"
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
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 78)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel1.TabIndex = 344
        Me.UltraLabel1.Tag = "<LS:177#>"
        Me.UltraLabel1.Text = "Číslo skupiny (nové) :"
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
        Me.Label16.Location = New System.Drawing.Point(10, 37)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = "<LS:175#>"
        Me.Label16.Text = "Číslo skupiny (původní):"
        '
        'cbo_Vyrobce
        '
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.cbo_Vyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cbo_Vyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_Vyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(177, 58)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_CisloSkupiny_Nove
        '
        Me.cbo_CisloSkupiny_Nove.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.cbo_CisloSkupiny_Nove.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cbo_CisloSkupiny_Nove.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_CisloSkupiny_Nove.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_CisloSkupiny_Nove.Location = New System.Drawing.Point(177, 79)
        Me.cbo_CisloSkupiny_Nove.Name = "cbo_CisloSkupiny_Nove"
        Me.cbo_CisloSkupiny_Nove.Size = New System.Drawing.Size(491, 19)
        Me.cbo_CisloSkupiny_Nove.TabIndex = 339
        Me.cbo_CisloSkupiny_Nove.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_CisloSkupiny
        '
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.cbo_CisloSkupiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cbo_CisloSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.cbo_CisloSkupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(177, 37)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(491, 19)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel2
        '
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(5, 391)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(690, 10)
        Me.Panel2.TabIndex = 342
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.lblImportInfo)
        Me.Panel3.Controls.Add(Me.UltraProgressBar1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(5, 401)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(690, 66)
        Me.Panel3.TabIndex = 343
        '
        'lblImportInfo
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.FontData.SizeInPoints = 10.0!
        Appearance4.ForeColor = System.Drawing.Color.MidnightBlue
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance4
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(15, 6)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(653, 19)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:181#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'UltraProgressBar1
        '
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance5
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Appearance6.BackColor = System.Drawing.Color.MidnightBlue
        Appearance6.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraProgressBar1.FillAppearance = Appearance6
        Me.UltraProgressBar1.Location = New System.Drawing.Point(15, 31)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(653, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'BtnStart
        '
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.BtnStart.Location = New System.Drawing.Point(475, 11)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:182#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 514)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(700, 46)
        Me.pnButtons.TabIndex = 250
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnStop.Location = New System.Drawing.Point(548, 11)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:183#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(621, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:184#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Oprava skupin produktů"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Global.IxleZa.Produkty.My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(700, 42)
        Me.ICaptionEditForm1.TabIndex = 266
        '
        'Import_OpravaProduktu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(700, 560)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MaximizeBox = False
        Me.Name = "Import_OpravaProduktu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:173#>"
        Me.Text = "Oprava skupin produktů"
        Me.Panel1.ResumeLayout(False)
        CType(Me.gbImportedData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.txtError, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce_Novy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny_Nove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents gbImportedData As Ixleza.Controls.IGroupBox
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloSkupiny_Nove As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_Vyrobce_Novy As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkNepovolitZdvojeni As System.Windows.Forms.CheckBox
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents txtError As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkSetAsNew As System.Windows.Forms.CheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
