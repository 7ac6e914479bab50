<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Import_VazaneProdukty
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Find")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Edit")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Refresh")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkOmezitNaStat = New Ixleza.Controls.IStandardCheckBox()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.cboMnozstvi = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkDodavatel = New Ixleza.Controls.IStandardCheckBox()
        Me.cboStat = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cboDodavatel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.chkOdstranitPuvodni = New System.Windows.Forms.CheckBox()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.cbo_PriplatekCena = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_CisloSkupiny = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.cbo_Vyrobce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_PriplatekNazev = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cbo_PriplatekKod = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.CtlDataSource1 = New Core.ctlDataSource()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.lblImportInfo = New Ixleza.Controls.ILabel()
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.BtnStart = New Ixleza.Controls.IStandardButton()
        Me.pnButtons = New System.Windows.Forms.Panel()
        Me.btnStop = New Ixleza.Controls.IStandardButton()
        Me.btnCancel = New Ixleza.Controls.IStandardButton()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1.SuspendLayout()
        CType(Me.chkOmezitNaStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_PriplatekCena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_PriplatekNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_PriplatekKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnButtons.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkOmezitNaStat)
        Me.Panel1.Controls.Add(Me.ILabel2)
        Me.Panel1.Controls.Add(Me.cboMnozstvi)
        Me.Panel1.Controls.Add(Me.chkDodavatel)
        Me.Panel1.Controls.Add(Me.cboStat)
        Me.Panel1.Controls.Add(Me.cboDodavatel)
        Me.Panel1.Controls.Add(Me.chkOdstranitPuvodni)
        Me.Panel1.Controls.Add(Me.UltraLabel10)
        Me.Panel1.Controls.Add(Me.UltraLabel8)
        Me.Panel1.Controls.Add(Me.cbo_PriplatekCena)
        Me.Panel1.Controls.Add(Me.cbo_CisloSkupiny)
        Me.Panel1.Controls.Add(Me.UltraLabel9)
        Me.Panel1.Controls.Add(Me.cbo_Vyrobce)
        Me.Panel1.Controls.Add(Me.cbo_PriplatekNazev)
        Me.Panel1.Controls.Add(Me.cbo_PriplatekKod)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.CtlDataSource1)
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.UltraLabel3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(15)
        Me.Panel1.Size = New System.Drawing.Size(726, 387)
        Me.Panel1.TabIndex = 254
        '
        'chkOmezitNaStat
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.chkOmezitNaStat.Appearance = Appearance1
        Me.chkOmezitNaStat.AutoTranslate = True
        Me.chkOmezitNaStat.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOmezitNaStat.Location = New System.Drawing.Point(12, 157)
        Me.chkOmezitNaStat.Name = "chkOmezitNaStat"
        Me.chkOmezitNaStat.Size = New System.Drawing.Size(175, 20)
        Me.chkOmezitNaStat.TabIndex = 386
        Me.chkOmezitNaStat.Text = "Omezení na stát odběratele"
        '
        'ILabel2
        '
        Appearance2.ForeColor = System.Drawing.Color.Black
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance2
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel2.ForeColor = System.Drawing.Color.Gray
        Me.ILabel2.Location = New System.Drawing.Point(26, 271)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(161, 19)
        Me.ILabel2.TabIndex = 385
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Množství:"
        '
        'cboMnozstvi
        '
        Me.cboMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboMnozstvi.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboMnozstvi.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboMnozstvi.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboMnozstvi.Location = New System.Drawing.Point(193, 272)
        Me.cboMnozstvi.Name = "cboMnozstvi"
        Me.cboMnozstvi.Size = New System.Drawing.Size(491, 19)
        Me.cboMnozstvi.TabIndex = 384
        Me.cboMnozstvi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkDodavatel
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.chkDodavatel.Appearance = Appearance3
        Me.chkDodavatel.AutoTranslate = True
        Me.chkDodavatel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDodavatel.Checked = True
        Me.chkDodavatel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDodavatel.Location = New System.Drawing.Point(12, 135)
        Me.chkDodavatel.Name = "chkDodavatel"
        Me.chkDodavatel.Size = New System.Drawing.Size(175, 20)
        Me.chkDodavatel.TabIndex = 383
        Me.chkDodavatel.Text = "Pouze pokude je dodavatel"
        '
        'cboStat
        '
        Me.cboStat.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStat.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboStat.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboStat.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboStat.Location = New System.Drawing.Point(193, 157)
        Me.cboStat.Name = "cboStat"
        Me.cboStat.Size = New System.Drawing.Size(491, 19)
        Me.cboStat.TabIndex = 381
        Me.cboStat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cboDodavatel
        '
        Me.cboDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance10.Image = Global.IxleZa.Produkty.My.Resources.Resources.Find_16
        Appearance10.ImageHAlign = CType(2, Infragistics.Win.HAlign)
        Appearance10.ImageVAlign = CType(2, Infragistics.Win.VAlign)
        Appearance10.TextHAlignAsString = "Center"
        EditorButton1.Appearance = Appearance10
        EditorButton1.Key = "Find"
        Appearance11.Image = Global.IxleZa.Produkty.My.Resources.Resources.Zastupce
        Appearance11.ImageHAlign = CType(2, Infragistics.Win.HAlign)
        EditorButton2.Appearance = Appearance11
        EditorButton2.Key = "Edit"
        Appearance12.Image = Global.IxleZa.Produkty.My.Resources.Resources.Refresh_16
        Appearance12.ImageHAlign = CType(2, Infragistics.Win.HAlign)
        EditorButton3.Appearance = Appearance12
        EditorButton3.Key = "Refresh"
        Me.cboDodavatel.ButtonsRight.Add(EditorButton1)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton2)
        Me.cboDodavatel.ButtonsRight.Add(EditorButton3)
        Me.cboDodavatel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboDodavatel.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cboDodavatel.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cboDodavatel.Location = New System.Drawing.Point(193, 135)
        Me.cboDodavatel.Name = "cboDodavatel"
        Me.cboDodavatel.Size = New System.Drawing.Size(491, 19)
        Me.cboDodavatel.TabIndex = 375
        Me.cboDodavatel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkOdstranitPuvodni
        '
        Me.chkOdstranitPuvodni.BackColor = System.Drawing.Color.Transparent
        Me.chkOdstranitPuvodni.Location = New System.Drawing.Point(193, 312)
        Me.chkOdstranitPuvodni.Name = "chkOdstranitPuvodni"
        Me.chkOdstranitPuvodni.Size = New System.Drawing.Size(491, 23)
        Me.chkOdstranitPuvodni.TabIndex = 372
        Me.chkOdstranitPuvodni.Tag = "<LS:193#>"
        Me.chkOdstranitPuvodni.Text = "Odstranit všechny původní vázané produkty u importovaných karet"
        Me.chkOdstranitPuvodni.UseVisualStyleBackColor = False
        '
        'UltraLabel10
        '
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance4
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel10.Location = New System.Drawing.Point(26, 250)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel10.TabIndex = 365
        Me.UltraLabel10.Tag = "<LS:192#>"
        Me.UltraLabel10.Text = "Vázaný produkt - MOC :"
        '
        'UltraLabel8
        '
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance5
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(31, 21)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(156, 19)
        Me.UltraLabel8.TabIndex = 360
        Me.UltraLabel8.Tag = "<LS:186#>"
        Me.UltraLabel8.Text = "Databáze k importu :"
        '
        'cbo_PriplatekCena
        '
        Me.cbo_PriplatekCena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_PriplatekCena.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_PriplatekCena.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_PriplatekCena.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_PriplatekCena.Location = New System.Drawing.Point(193, 251)
        Me.cbo_PriplatekCena.Name = "cbo_PriplatekCena"
        Me.cbo_PriplatekCena.Size = New System.Drawing.Size(491, 19)
        Me.cbo_PriplatekCena.TabIndex = 364
        Me.cbo_PriplatekCena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_CisloSkupiny
        '
        Me.cbo_CisloSkupiny.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_CisloSkupiny.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_CisloSkupiny.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_CisloSkupiny.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_CisloSkupiny.Location = New System.Drawing.Point(193, 67)
        Me.cbo_CisloSkupiny.Name = "cbo_CisloSkupiny"
        Me.cbo_CisloSkupiny.Size = New System.Drawing.Size(491, 19)
        Me.cbo_CisloSkupiny.TabIndex = 338
        Me.cbo_CisloSkupiny.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel9
        '
        Appearance6.ForeColor = System.Drawing.Color.Black
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance6
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel9.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel9.Location = New System.Drawing.Point(26, 229)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel9.TabIndex = 362
        Me.UltraLabel9.Tag = "<LS:191#>"
        Me.UltraLabel9.Text = "Vázaný produkt - název :"
        '
        'cbo_Vyrobce
        '
        Me.cbo_Vyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_Vyrobce.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_Vyrobce.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_Vyrobce.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_Vyrobce.Location = New System.Drawing.Point(193, 88)
        Me.cbo_Vyrobce.Name = "cbo_Vyrobce"
        Me.cbo_Vyrobce.Size = New System.Drawing.Size(491, 19)
        Me.cbo_Vyrobce.TabIndex = 340
        Me.cbo_Vyrobce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_PriplatekNazev
        '
        Me.cbo_PriplatekNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_PriplatekNazev.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_PriplatekNazev.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_PriplatekNazev.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_PriplatekNazev.Location = New System.Drawing.Point(193, 230)
        Me.cbo_PriplatekNazev.Name = "cbo_PriplatekNazev"
        Me.cbo_PriplatekNazev.Size = New System.Drawing.Size(491, 19)
        Me.cbo_PriplatekNazev.TabIndex = 361
        Me.cbo_PriplatekNazev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cbo_PriplatekKod
        '
        Me.cbo_PriplatekKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cbo_PriplatekKod.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cbo_PriplatekKod.DisplayStyle = CType(5, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.cbo_PriplatekKod.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.cbo_PriplatekKod.Location = New System.Drawing.Point(193, 209)
        Me.cbo_PriplatekKod.Name = "cbo_PriplatekKod"
        Me.cbo_PriplatekKod.Size = New System.Drawing.Size(491, 19)
        Me.cbo_PriplatekKod.TabIndex = 341
        Me.cbo_PriplatekKod.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.Label16.Location = New System.Drawing.Point(26, 67)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(161, 19)
        Me.Label16.TabIndex = 343
        Me.Label16.Tag = ""
        Me.Label16.Text = "Číslo skupiny (kat. číslo):"
        '
        'CtlDataSource1
        '
        Me.CtlDataSource1.ImportFileType = Core.ctlDataSource.ImportType.Excel2007
        Me.CtlDataSource1.Location = New System.Drawing.Point(193, 21)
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
        Me.UltraLabel2.Location = New System.Drawing.Point(26, 88)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel2.TabIndex = 345
        Me.UltraLabel2.Tag = ""
        Me.UltraLabel2.Text = "Výrobce/značka:"
        '
        'UltraLabel3
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance13
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel3.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel3.Location = New System.Drawing.Point(26, 208)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(161, 19)
        Me.UltraLabel3.TabIndex = 346
        Me.UltraLabel3.Tag = "<LS:190#>"
        Me.UltraLabel3.Text = "Vázaný produkt - kód :"
        '
        'lblImportInfo
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblImportInfo.Appearance = Appearance14
        Me.lblImportInfo.AutoTranslate = True
        Me.lblImportInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo.Location = New System.Drawing.Point(193, 13)
        Me.lblImportInfo.Name = "lblImportInfo"
        Me.lblImportInfo.Size = New System.Drawing.Size(278, 21)
        Me.lblImportInfo.TabIndex = 344
        Me.lblImportInfo.Tag = "<LS:194#>"
        Me.lblImportInfo.Text = "Číslo skupiny :"
        '
        'UltraProgressBar1
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Appearance15.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance15
        Me.UltraProgressBar1.BorderStyle = CType(16, Infragistics.Win.UIElementBorderStyle)
        Appearance9.BackColor = System.Drawing.Color.MidnightBlue
        Appearance9.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance9.BackGradientStyle = CType(35, Infragistics.Win.GradientStyle)
        Me.UltraProgressBar1.FillAppearance = Appearance9
        Me.UltraProgressBar1.Location = New System.Drawing.Point(15, 13)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(172, 21)
        Me.UltraProgressBar1.TabIndex = 337
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'BtnStart
        '
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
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
        Me.pnButtons.Controls.Add(Me.UltraProgressBar1)
        Me.pnButtons.Controls.Add(Me.BtnStart)
        Me.pnButtons.Controls.Add(Me.btnCancel)
        Me.pnButtons.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnButtons.Location = New System.Drawing.Point(0, 429)
        Me.pnButtons.Name = "pnButtons"
        Me.pnButtons.Size = New System.Drawing.Size(726, 46)
        Me.pnButtons.TabIndex = 253
        '
        'btnStop
        '
        Me.btnStop.AutoTranslate = True
        Me.btnStop.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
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
        Me.btnCancel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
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
        Me.ICaptionEditForm1.Image = Global.IxleZa.Produkty.My.Resources.Resources.import_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(726, 42)
        Me.ICaptionEditForm1.TabIndex = 266
        '
        'Import_VazaneProdukty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(726, 475)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnButtons)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "Import_VazaneProdukty"
        Me.Tag = ""
        Me.Text = "Import příplatků - nezbožové karty"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkOmezitNaStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_PriplatekCena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_CisloSkupiny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_Vyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_PriplatekNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_PriplatekKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnButtons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkOdstranitPuvodni As System.Windows.Forms.CheckBox
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_PriplatekCena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_PriplatekNazev As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents CtlDataSource1 As Core.ctlDataSource
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents cbo_PriplatekKod As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_Vyrobce As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cbo_CisloSkupiny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblImportInfo As Ixleza.Controls.ILabel
    Friend WithEvents UltraProgressBar1 As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents pnButtons As System.Windows.Forms.Panel
    Friend WithEvents btnStop As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents cboDodavatel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkDodavatel As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboStat As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboMnozstvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkOmezitNaStat As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
