Namespace Zamestnanci
Partial Class frm_Srazky_Edit
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Srazky_Edit))
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.btnClose = New Ixleza.Controls.IStandardButton
        Me.btnOK = New Ixleza.Controls.IStandardButton
        Me.tSrazkyVyse = New Ixleza.Controls.ITextEditor
        Me.cboDruhSrazky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.tSrazkyKym = New Ixleza.Controls.ITextEditor
        Me.Label51 = New Ixleza.Controls.ILabel
        Me.Label50 = New Ixleza.Controls.ILabel
        Me.Label48 = New Ixleza.Controls.ILabel
        Me.Label44 = New Ixleza.Controls.ILabel
        Me.btnCisDruhSrazky = New Ixleza.Controls.IStandardButton
        Me.cboSrazkyMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnCisMena = New Ixleza.Controls.IStandardButton
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.iSrazkaVyse = New Ixleza.Controls.ITextEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.tPocetSrazek = New Ixleza.Controls.ITextEditor
        Me.tSrazkyCU = New Ixleza.Controls.ITextEditor
        Me.cboMonth = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cboYear = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.iSrazkaKonec = New Ixleza.Controls.ITextEditor
        Me.iZavedeni = New Ixleza.Controls.ITextEditor
        Me.iSrazkaMena = New Ixleza.Controls.ITextEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.tZamestnanec = New Ixleza.Controls.ITextEditor
        Me.UltraTextEditor1 = New Ixleza.Controls.ITextEditor
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.tZavedl = New Ixleza.Controls.ITextEditor
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.frm_Srazky_Edit_Fill_Panel = New System.Windows.Forms.Panel
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.tSrazkyVyse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDruhSrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tSrazkyKym, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSrazkyMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSrazkaVyse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tPocetSrazek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tSrazkyCU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSrazkaKonec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iZavedeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.iSrazkaMena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tZamestnanec, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tZavedl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_Srazky_Edit_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(361, 330)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.ShowOutline = False
        Me.btnClose.Size = New System.Drawing.Size(88, 28)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "Zavřít"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnOK.Appearance = Appearance1
        Me.btnOK.Location = New System.Drawing.Point(265, 330)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.ShowOutline = False
        Me.btnOK.Size = New System.Drawing.Size(88, 28)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "Uložit"
        '
        'tSrazkyVyse
        '
        Me.tSrazkyVyse.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.tSrazkyVyse.Location = New System.Drawing.Point(172, 164)
        Me.tSrazkyVyse.MaxLength = 12
        Me.tSrazkyVyse.Name = "tSrazkyVyse"
        Me.tSrazkyVyse.Size = New System.Drawing.Size(84, 19)
        Me.tSrazkyVyse.TabIndex = 378
        Me.tSrazkyVyse.Tag = "auto"
        '
        'cboDruhSrazky
        '
        Me.cboDruhSrazky.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboDruhSrazky.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.cboDruhSrazky.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboDruhSrazky.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboDruhSrazky.Location = New System.Drawing.Point(172, 36)
        Me.cboDruhSrazky.MaxDropDownItems = 15
        Me.cboDruhSrazky.Name = "cboDruhSrazky"
        Me.cboDruhSrazky.Size = New System.Drawing.Size(254, 19)
        Me.cboDruhSrazky.TabIndex = 1
        Me.cboDruhSrazky.Tag = "auto"
        '
        'tSrazkyKym
        '
        Me.tSrazkyKym.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.tSrazkyKym.Location = New System.Drawing.Point(172, 60)
        Me.tSrazkyKym.MaxLength = 80
        Me.tSrazkyKym.Name = "tSrazkyKym"
        Me.tSrazkyKym.Size = New System.Drawing.Size(276, 19)
        Me.tSrazkyKym.TabIndex = 375
        Me.tSrazkyKym.Tag = "admin"
        '
        'Label51
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label51.Appearance = Appearance17
        Me.Label51.Location = New System.Drawing.Point(8, 164)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(160, 18)
        Me.Label51.TabIndex = 384
        Me.Label51.Text = "Výše celkové srážky :"
        '
        'Label50
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label50.Appearance = Appearance18
        Me.Label50.Location = New System.Drawing.Point(8, 84)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(160, 18)
        Me.Label50.TabIndex = 383
        Me.Label50.Text = "Číslo účtu :"
        '
        'Label48
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.Label48.Appearance = Appearance19
        Me.Label48.Location = New System.Drawing.Point(8, 60)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(160, 18)
        Me.Label48.TabIndex = 381
        Me.Label48.Text = "Kým :"
        '
        'Label44
        '
        Appearance23.TextHAlignAsString = "Right"
        Me.Label44.Appearance = Appearance23
        Me.Label44.Location = New System.Drawing.Point(8, 36)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(160, 18)
        Me.Label44.TabIndex = 380
        Me.Label44.Text = "Druh srážky :"
        '
        'btnCisDruhSrazky
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.btnCisDruhSrazky.Appearance = Appearance3
        Me.btnCisDruhSrazky.ForeColor = System.Drawing.Color.Black
        Me.btnCisDruhSrazky.Location = New System.Drawing.Point(428, 36)
        Me.btnCisDruhSrazky.Name = "btnCisDruhSrazky"
        Me.btnCisDruhSrazky.ShowOutline = False
        Me.btnCisDruhSrazky.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDruhSrazky.TabIndex = 385
        Me.btnCisDruhSrazky.TabStop = False
        Me.btnCisDruhSrazky.Tag = "auto"
        '
        'cboSrazkyMena
        '
        Me.cboSrazkyMena.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboSrazkyMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.cboSrazkyMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboSrazkyMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSrazkyMena.Location = New System.Drawing.Point(260, 164)
        Me.cboSrazkyMena.MaxDropDownItems = 15
        Me.cboSrazkyMena.Name = "cboSrazkyMena"
        Me.cboSrazkyMena.Size = New System.Drawing.Size(76, 19)
        Me.cboSrazkyMena.TabIndex = 386
        Me.cboSrazkyMena.Tag = "auto"
        '
        'btnCisMena
        '
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.btnCisMena.Appearance = Appearance2
        Me.btnCisMena.ForeColor = System.Drawing.Color.Black
        Me.btnCisMena.Location = New System.Drawing.Point(340, 164)
        Me.btnCisMena.Name = "btnCisMena"
        Me.btnCisMena.ShowOutline = False
        Me.btnCisMena.Size = New System.Drawing.Size(21, 19)
        Me.btnCisMena.TabIndex = 387
        Me.btnCisMena.TabStop = False
        Me.btnCisMena.Tag = "auto"
        '
        'Label2
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance22
        Me.Label2.Location = New System.Drawing.Point(8, 220)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(160, 18)
        Me.Label2.TabIndex = 390
        Me.Label2.Text = "Výše dílčí srážky :"
        '
        'iSrazkaVyse
        '
        Me.iSrazkaVyse.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.iSrazkaVyse.Enabled = False
        Me.iSrazkaVyse.Location = New System.Drawing.Point(172, 220)
        Me.iSrazkaVyse.Name = "iSrazkaVyse"
        Me.iSrazkaVyse.Size = New System.Drawing.Size(84, 19)
        Me.iSrazkaVyse.TabIndex = 391
        '
        'Label3
        '
        Appearance24.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance24
        Me.Label3.Location = New System.Drawing.Point(8, 188)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 18)
        Me.Label3.TabIndex = 394
        Me.Label3.Text = "Počet srážek :"
        '
        'Label4
        '
        Appearance25.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance25
        Me.Label4.Location = New System.Drawing.Point(8, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 18)
        Me.Label4.TabIndex = 395
        Me.Label4.Text = "První srážka ve výplatě za :"
        '
        'Label5
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance26
        Me.Label5.Location = New System.Drawing.Point(8, 244)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(160, 18)
        Me.Label5.TabIndex = 396
        Me.Label5.Text = "Poslední srážka ve výplatě za :"
        '
        'Label6
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance27
        Me.Label6.Location = New System.Drawing.Point(8, 268)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(160, 18)
        Me.Label6.TabIndex = 397
        Me.Label6.Text = "Datum zavedení :"
        '
        'tPocetSrazek
        '
        Me.tPocetSrazek.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.tPocetSrazek.Location = New System.Drawing.Point(172, 188)
        Me.tPocetSrazek.MaxLength = 4
        Me.tPocetSrazek.Name = "tPocetSrazek"
        Me.tPocetSrazek.Size = New System.Drawing.Size(56, 19)
        Me.tPocetSrazek.TabIndex = 399
        Me.tPocetSrazek.Tag = "auto"
        '
        'tSrazkyCU
        '
        Me.tSrazkyCU.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.tSrazkyCU.Location = New System.Drawing.Point(172, 84)
        Me.tSrazkyCU.MaxLength = 80
        Me.tSrazkyCU.Name = "tSrazkyCU"
        Me.tSrazkyCU.Size = New System.Drawing.Size(216, 19)
        Me.tSrazkyCU.TabIndex = 401
        Me.tSrazkyCU.Tag = "admin"
        '
        'cboMonth
        '
        Me.cboMonth.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Me.cboMonth.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.cboMonth.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboMonth.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboMonth.Location = New System.Drawing.Point(172, 116)
        Me.cboMonth.MaxDropDownItems = 15
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(84, 19)
        Me.cboMonth.TabIndex = 402
        Me.cboMonth.Tag = "auto"
        '
        'cboYear
        '
        Me.cboYear.FormatString = ""
        Me.cboYear.Location = New System.Drawing.Point(260, 116)
        Me.cboYear.MaskInput = "nnnn"
        Me.cboYear.MaxValue = 2100
        Me.cboYear.MinValue = 2000
        Me.cboYear.Name = "cboYear"
        Me.cboYear.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.cboYear.Size = New System.Drawing.Size(76, 21)
        Me.cboYear.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.OnMouseEnter
        Me.cboYear.TabIndex = 403
        Me.cboYear.Tag = "auto"
        Me.cboYear.Value = 2000
        '
        'iSrazkaKonec
        '
        Me.iSrazkaKonec.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.iSrazkaKonec.Enabled = False
        Me.iSrazkaKonec.Location = New System.Drawing.Point(172, 244)
        Me.iSrazkaKonec.Name = "iSrazkaKonec"
        Me.iSrazkaKonec.Size = New System.Drawing.Size(116, 19)
        Me.iSrazkaKonec.TabIndex = 404
        '
        'iZavedeni
        '
        Me.iZavedeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.iZavedeni.Enabled = False
        Me.iZavedeni.Location = New System.Drawing.Point(172, 268)
        Me.iZavedeni.Name = "iZavedeni"
        Me.iZavedeni.Size = New System.Drawing.Size(116, 19)
        Me.iZavedeni.TabIndex = 406
        '
        'iSrazkaMena
        '
        Me.iSrazkaMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.iSrazkaMena.Enabled = False
        Me.iSrazkaMena.Location = New System.Drawing.Point(260, 220)
        Me.iSrazkaMena.Name = "iSrazkaMena"
        Me.iSrazkaMena.Size = New System.Drawing.Size(76, 19)
        Me.iSrazkaMena.TabIndex = 407
        '
        'Label1
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance29
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(160, 18)
        Me.Label1.TabIndex = 408
        Me.Label1.Text = "Zaměstnanec :"
        '
        'tZamestnanec
        '
        Me.tZamestnanec.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.tZamestnanec.Enabled = False
        Me.tZamestnanec.Location = New System.Drawing.Point(172, 12)
        Me.tZamestnanec.MaxLength = 80
        Me.tZamestnanec.Name = "tZamestnanec"
        Me.tZamestnanec.Size = New System.Drawing.Size(276, 19)
        Me.tZamestnanec.TabIndex = 409
        Me.tZamestnanec.Tag = ""
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraTextEditor1.Enabled = False
        Me.UltraTextEditor1.Location = New System.Drawing.Point(172, 140)
        Me.UltraTextEditor1.MaxLength = 80
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(164, 19)
        Me.UltraTextEditor1.TabIndex = 420
        Me.UltraTextEditor1.Tag = ""
        '
        'Label7
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance28
        Me.Label7.Location = New System.Drawing.Point(56, 140)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 18)
        Me.Label7.TabIndex = 419
        Me.Label7.Text = "První možná výplata :"
        '
        'tZavedl
        '
        Me.tZavedl.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.tZavedl.Enabled = False
        Me.tZavedl.Location = New System.Drawing.Point(172, 292)
        Me.tZavedl.MaxLength = 80
        Me.tZavedl.Name = "tZavedl"
        Me.tZavedl.Size = New System.Drawing.Size(276, 19)
        Me.tZavedl.TabIndex = 422
        Me.tZavedl.Tag = ""
        '
        'Label8
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance30
        Me.Label8.Location = New System.Drawing.Point(72, 292)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(96, 18)
        Me.Label8.TabIndex = 421
        Me.Label8.Text = "Zavedl :"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSize2
        '
        'frm_Srazky_Edit_Fill_Panel
        '
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.tZavedl)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.Label8)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.UltraTextEditor1)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.Label7)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.tZamestnanec)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.Label1)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.iSrazkaMena)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.iZavedeni)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.iSrazkaKonec)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.cboYear)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.cboMonth)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.tSrazkyCU)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.tPocetSrazek)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.Label6)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.Label5)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.Label4)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.Label3)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.iSrazkaVyse)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.Label2)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.btnCisMena)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.cboSrazkyMena)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.btnCisDruhSrazky)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.tSrazkyVyse)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.cboDruhSrazky)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.tSrazkyKym)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.Label51)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.Label50)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.Label48)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.Label44)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.btnClose)
        Me.frm_Srazky_Edit_Fill_Panel.Controls.Add(Me.btnOK)
        Me.frm_Srazky_Edit_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_Srazky_Edit_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_Srazky_Edit_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.frm_Srazky_Edit_Fill_Panel.Name = "frm_Srazky_Edit_Fill_Panel"
        Me.frm_Srazky_Edit_Fill_Panel.Size = New System.Drawing.Size(459, 370)
        Me.frm_Srazky_Edit_Fill_Panel.TabIndex = 0
        '
        '_frm_Srazky_Edit_Toolbars_Dock_Area_Left
        '
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Left.Name = "_frm_Srazky_Edit_Toolbars_Dock_Area_Left"
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 370)
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Srazky_Edit_Toolbars_Dock_Area_Right
        '
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(463, 24)
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Right.Name = "_frm_Srazky_Edit_Toolbars_Dock_Area_Right"
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 370)
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Srazky_Edit_Toolbars_Dock_Area_Top
        '
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Top.Name = "_frm_Srazky_Edit_Toolbars_Dock_Area_Top"
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(467, 24)
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_frm_Srazky_Edit_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 394)
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Bottom.Name = "_frm_Srazky_Edit_Toolbars_Dock_Area_Bottom"
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(467, 4)
        Me._frm_Srazky_Edit_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'frm_Srazky_Edit
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(467, 398)
        Me.Controls.Add(Me.frm_Srazky_Edit_Fill_Panel)
        Me.Controls.Add(Me._frm_Srazky_Edit_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Srazky_Edit_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Srazky_Edit_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Srazky_Edit_Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_Srazky_Edit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Srážky ze mzdy"
        CType(Me.tSrazkyVyse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDruhSrazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tSrazkyKym, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSrazkyMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSrazkaVyse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tPocetSrazek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tSrazkyCU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSrazkaKonec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iZavedeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.iSrazkaMena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tZamestnanec, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tZavedl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_Srazky_Edit_Fill_Panel.ResumeLayout(False)
        Me.frm_Srazky_Edit_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As Ixleza.Controls.IStandardButton
    Friend WithEvents btnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents tSrazkyVyse As Ixleza.Controls.ITextEditor
    Friend WithEvents tSrazkyKym As Ixleza.Controls.ITextEditor
    Public WithEvents Label51 As Ixleza.Controls.ILabel
    Public WithEvents Label50 As Ixleza.Controls.ILabel
    Public WithEvents Label48 As Ixleza.Controls.ILabel
    Public WithEvents Label44 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisDruhSrazky As Ixleza.Controls.IStandardButton
    Friend WithEvents cboDruhSrazky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboSrazkyMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisMena As Ixleza.Controls.IStandardButton
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents tSrazkyCU As Ixleza.Controls.ITextEditor
    Friend WithEvents cboYear As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents iSrazkaVyse As Ixleza.Controls.ITextEditor
    Friend WithEvents tPocetSrazek As Ixleza.Controls.ITextEditor
    Friend WithEvents cboMonth As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents iZavedeni As Ixleza.Controls.ITextEditor
    Friend WithEvents iSrazkaMena As Ixleza.Controls.ITextEditor
    Friend WithEvents iSrazkaKonec As Ixleza.Controls.ITextEditor
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents tZamestnanec As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTextEditor1 As Ixleza.Controls.ITextEditor
    Public WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents tZavedl As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents frm_Srazky_Edit_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_Srazky_Edit_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Srazky_Edit_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Srazky_Edit_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Srazky_Edit_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Public WithEvents Label8 As Ixleza.Controls.ILabel
End Class
End Namespace
