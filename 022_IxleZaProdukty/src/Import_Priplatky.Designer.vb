<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_Priplatky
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
        Dim tlabel1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim tlabel2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Refresh")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.gbImportedData = New System.Windows.Forms.Panel()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboPriplatekPopis3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboPriplatekCastka1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboPriplatekPopis2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.cboPriplatekPopis1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.chkPriplatek3 = New Ixleza.Controls.IStandardCheckBox()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.chkPriplatek2 = New Ixleza.Controls.IStandardCheckBox()
        Me.cboPriplatekCastka2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkPriplatek1 = New Ixleza.Controls.IStandardCheckBox()
        Me.cboPriplatekCastka3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.gbImportedData.SuspendLayout()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPriplatekPopis3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPriplatekCastka1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPriplatekPopis2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPriplatekPopis1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPriplatek3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPriplatek2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPriplatekCastka2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkPriplatek1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPriplatekCastka3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbImportedData
        '
        Me.gbImportedData.Controls.Add(Me.UltraLabel10)
        Me.gbImportedData.Controls.Add(Me.UltraLabel9)
        Me.gbImportedData.Controls.Add(Me.UltraLabel7)
        Me.gbImportedData.Controls.Add(Me.UltraLabel5)
        Me.gbImportedData.Controls.Add(Me.UltraLabel8)
        Me.gbImportedData.Controls.Add(Me.UltraLabel4)
        Me.gbImportedData.Controls.Add(Me.cbo_CisloSkupiny)
        Me.gbImportedData.Controls.Add(Me.UltraLabel3)
        Me.gbImportedData.Controls.Add(Me.cbo_Vyrobce)
        Me.gbImportedData.Controls.Add(Me.cboPriplatekPopis3)
        Me.gbImportedData.Controls.Add(Me.cboPriplatekCastka1)
        Me.gbImportedData.Controls.Add(Me.cboPriplatekPopis2)
        Me.gbImportedData.Controls.Add(Me.Label16)
        Me.gbImportedData.Controls.Add(Me.cboPriplatekPopis1)
        Me.gbImportedData.Controls.Add(Me.UltraLabel2)
        Me.gbImportedData.Controls.Add(Me.chkPriplatek3)
        Me.gbImportedData.Controls.Add(Me.CtlDataSource1)
        Me.gbImportedData.Controls.Add(Me.chkPriplatek2)
        Me.gbImportedData.Controls.Add(Me.cboPriplatekCastka2)
        Me.gbImportedData.Controls.Add(Me.chkPriplatek1)
        Me.gbImportedData.Controls.Add(Me.cboPriplatekCastka3)
        Me.gbImportedData.Controls.Add(Me.cboDodavatel)
        Me.gbImportedData.Controls.Add(Me.UltraLabel1)
        Me.gbImportedData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbImportedData.Location = New System.Drawing.Point(0, 42)
        Me.gbImportedData.Name = "gbImportedData"
        Me.gbImportedData.Padding = New System.Windows.Forms.Padding(15)
        Me.gbImportedData.Size = New System.Drawing.Size(713, 262)
        Me.gbImportedData.TabIndex = 257
        '
        'UltraLabel10
        '
        tlabel1.ForeColor = System.Drawing.Color.Black
        tlabel1.TextHAlignAsString = "Right"
        tlabel1.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = tlabel1
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel10.Location = New System.Drawing.Point(200, 182)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(61, 19)
        Me.UltraLabel10.TabIndex = 387
        Me.UltraLabel10.Tag = ""
        Me.UltraLabel10.Text = "Částka:"
        '
        'UltraLabel9
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance13
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel9.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel9.Location = New System.Drawing.Point(200, 160)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(61, 19)
        Me.UltraLabel9.TabIndex = 386
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Částka:"
        '
        'UltraLabel7
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance12
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel7.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel7.Location = New System.Drawing.Point(199, 139)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(61, 19)
        Me.UltraLabel7.TabIndex = 385
        Me.UltraLabel7.Tag = ""
        Me.UltraLabel7.Text = "Částka:"
        '
        'UltraLabel5
        '
        Appearance11.ForeColor = System.Drawing.Color.Black
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance11
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(450, 182)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(51, 19)
        Me.UltraLabel5.TabIndex = 384
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Popis:"
        '
        'UltraLabel8
        '
        Appearance10.ForeColor = System.Drawing.Color.Black
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance10
        Me.UltraLabel8.AutoTranslate = True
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
        'UltraLabel4
        '
        Appearance14.ForeColor = System.Drawing.Color.Black
        Appearance14.TextHAlignAsString = "Right"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance14
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(450, 161)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(51, 19)
        Me.UltraLabel4.TabIndex = 383
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Popis:"
        '
        'cbo_CisloSkupiny
        '
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloSkupiny.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cbo_CisloSkupiny.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_CisloSkupiny.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(199, 64)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(491, 19)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel3
        '
        Appearance15.ForeColor = System.Drawing.Color.Black
        Appearance15.TextHAlignAsString = "Right"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance15
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(450, 140)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(51, 19)
        Me.UltraLabel3.TabIndex = 382
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Popis:"
        '
        'cbo_Vyrobce
        '
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Vyrobce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cbo_Vyrobce.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cbo_Vyrobce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(199, 85)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboPriplatekPopis3
        '
        Me.cboPriplatekPopis3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPriplatekPopis3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboPriplatekPopis3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboPriplatekPopis3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPriplatekPopis3.Location = New System.Drawing.Point(507, 181)
        Me.cboPriplatekPopis3.Name = "cboPriplatekPopis3"
        Me.cboPriplatekPopis3.Size = New System.Drawing.Size(183, 19)
        Me.cboPriplatekPopis3.TabIndex = 381
        Me.cboPriplatekPopis3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboPriplatekCastka1
        '
        Me.cboPriplatekCastka1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPriplatekCastka1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboPriplatekCastka1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboPriplatekCastka1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPriplatekCastka1.Location = New System.Drawing.Point(266, 140)
        Me.cboPriplatekCastka1.Name = "cboPriplatekCastka1"
        Me.cboPriplatekCastka1.Size = New System.Drawing.Size(178, 19)
        Me.cboPriplatekCastka1.TabIndex = 341
        Me.cboPriplatekCastka1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboPriplatekPopis2
        '
        Me.cboPriplatekPopis2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPriplatekPopis2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboPriplatekPopis2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboPriplatekPopis2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPriplatekPopis2.Location = New System.Drawing.Point(507, 160)
        Me.cboPriplatekPopis2.Name = "cboPriplatekPopis2"
        Me.cboPriplatekPopis2.Size = New System.Drawing.Size(183, 19)
        Me.cboPriplatekPopis2.TabIndex = 380
        Me.cboPriplatekPopis2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label16
        '
        Appearance16.ForeColor = System.Drawing.Color.Black
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance16
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(32, 64)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Číslo skupiny (kat. číslo):"
        '
        'cboPriplatekPopis1
        '
        Me.cboPriplatekPopis1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPriplatekPopis1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboPriplatekPopis1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboPriplatekPopis1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPriplatekPopis1.Location = New System.Drawing.Point(507, 139)
        Me.cboPriplatekPopis1.Name = "cboPriplatekPopis1"
        Me.cboPriplatekPopis1.Size = New System.Drawing.Size(183, 19)
        Me.cboPriplatekPopis1.TabIndex = 379
        Me.cboPriplatekPopis1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel2
        '
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance17
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel2.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel2.Location = New System.Drawing.Point(32, 85)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Výrobce/značka:"
        '
        'chkPriplatek3
        '
        Me.chkPriplatek3.AccessibleName = "Editors"
        tlabel2.TextHAlignAsString = "Right"
        tlabel2.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Me.chkPriplatek3.Appearance = tlabel2
        Me.chkPriplatek3.AutoTranslate = True
        Me.chkPriplatek3.BackColor = System.Drawing.Color.Transparent
        Me.chkPriplatek3.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPriplatek3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPriplatek3.Location = New System.Drawing.Point(58, 181)
        Me.chkPriplatek3.Name = "chkPriplatek3"
        Me.chkPriplatek3.Size = New System.Drawing.Size(136, 19)
        Me.chkPriplatek3.TabIndex = 378
        Me.chkPriplatek3.Tag = ""
        Me.chkPriplatek3.Text = "Příplatek 3"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.DBase
        Me.CtlDataSource1.Location = New System.Drawing.Point(199, 18)
        Me.CtlDataSource1.Name = "CtlDataSource1"
        Me.CtlDataSource1.Size = New System.Drawing.Size(491, 21)
        Me.CtlDataSource1.TabIndex = 346
        '
        'chkPriplatek2
        '
        Me.chkPriplatek2.AccessibleName = "Editors"
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Me.chkPriplatek2.Appearance = Appearance3
        Me.chkPriplatek2.AutoTranslate = True
        Me.chkPriplatek2.BackColor = System.Drawing.Color.Transparent
        Me.chkPriplatek2.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPriplatek2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPriplatek2.Location = New System.Drawing.Point(58, 160)
        Me.chkPriplatek2.Name = "chkPriplatek2"
        Me.chkPriplatek2.Size = New System.Drawing.Size(136, 19)
        Me.chkPriplatek2.TabIndex = 377
        Me.chkPriplatek2.Tag = ""
        Me.chkPriplatek2.Text = "Příplatek 2"
        '
        'cboPriplatekCastka2
        '
        Me.cboPriplatekCastka2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPriplatekCastka2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboPriplatekCastka2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboPriplatekCastka2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPriplatekCastka2.Location = New System.Drawing.Point(266, 161)
        Me.cboPriplatekCastka2.Name = "cboPriplatekCastka2"
        Me.cboPriplatekCastka2.Size = New System.Drawing.Size(178, 19)
        Me.cboPriplatekCastka2.TabIndex = 361
        Me.cboPriplatekCastka2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkPriplatek1
        '
        Me.chkPriplatek1.AccessibleName = "Editors"
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacterWithLineLimit
        Me.chkPriplatek1.Appearance = Appearance5
        Me.chkPriplatek1.AutoTranslate = True
        Me.chkPriplatek1.BackColor = System.Drawing.Color.Transparent
        Me.chkPriplatek1.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkPriplatek1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPriplatek1.Location = New System.Drawing.Point(58, 139)
        Me.chkPriplatek1.Name = "chkPriplatek1"
        Me.chkPriplatek1.Size = New System.Drawing.Size(136, 19)
        Me.chkPriplatek1.TabIndex = 376
        Me.chkPriplatek1.Tag = ""
        Me.chkPriplatek1.Text = "Příplatek 1"
        '
        'cboPriplatekCastka3
        '
        Me.cboPriplatekCastka3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboPriplatekCastka3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboPriplatekCastka3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboPriplatekCastka3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPriplatekCastka3.Location = New System.Drawing.Point(266, 182)
        Me.cboPriplatekCastka3.Name = "cboPriplatekCastka3"
        Me.cboPriplatekCastka3.Size = New System.Drawing.Size(178, 19)
        Me.cboPriplatekCastka3.TabIndex = 364
        Me.cboPriplatekCastka3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboDodavatel
        '
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.Image = My.Resources.Resources.Find_16
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance4.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance4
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
        Me.cboDodavatel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboDodavatel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.cboDodavatel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboDodavatel.Location = New System.Drawing.Point(199, 106)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(491, 19)
        Me.cboDodavatel.TabIndex = 375
        Me.cboDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance9
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel1.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel1.Location = New System.Drawing.Point(37, 106)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel1.TabIndex = 374
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Dodavatel:"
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
        'UltraProgressBar1
        '
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Appearance18.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance18
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Standard
        Appearance19.BackColor = System.Drawing.Color.MidnightBlue
        Appearance19.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance19.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance19
        Me.UltraProgressBar1.Location = New System.Drawing.Point(12, 14)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(169, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'BtnStart
        '
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStart.Location = New System.Drawing.Point(494, 12)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Size = New System.Drawing.Size(67, 23)
        Me.BtnStart.TabIndex = 345
        Me.BtnStart.Tag = "<LS:195#>"
        Me.BtnStart.Text = "Spustit"
        '
        'pnButtons
        '
        Me.pnButtons.BackColor = System.Drawing.Color.WhiteSmoke
        Me.pnButtons.Controls.Add(Me.lblImportInfo)
        Me.pnButtons.Controls.Add(Me.btnStop)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 304)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(713, 46)
        Me.pnButtons.TabIndex = 256
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnStop.Location = New System.Drawing.Point(567, 12)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(67, 23)
        Me.btnStop.TabIndex = 346
        Me.btnStop.Tag = "<LS:196#>"
        Me.btnStop.Text = "Zastavit"
        '
        'btnCancel
        '
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(640, 12)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(67, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Tag = "<LS:197#>"
        Me.btnCancel.Text = "Zavřít"
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Import příplatků"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(713, 42)
        Me.ICaptionEditForm1.TabIndex = 266
        '
        'Import_Priplatky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 350)
        Me.Controls.Add(Me.gbImportedData)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "Import_Priplatky"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Import příplatků"
        Me.gbImportedData.ResumeLayout(False)
        Me.gbImportedData.PerformLayout()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPriplatekPopis3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPriplatekCastka1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPriplatekPopis2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPriplatekPopis1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPriplatek3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPriplatek2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPriplatekCastka2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkPriplatek1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPriplatekCastka3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents gbImportedData As System.Windows.Forms.Panel
    Friend WithEvents cboDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents cboPriplatekCastka3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboPriplatekCastka2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents cboPriplatekCastka1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents cboPriplatekPopis3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboPriplatekPopis2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboPriplatekPopis1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkPriplatek3 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPriplatek2 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkPriplatek1 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
