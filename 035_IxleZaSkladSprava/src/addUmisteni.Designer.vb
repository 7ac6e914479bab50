<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class addUmisteni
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(addUmisteni))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.cboUmisteni4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.cboUmisteni1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.btnCis_4 = New Ixleza.Controls.IStandardButton
        Me.cboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboPatro = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.BtnSave = New Ixleza.Controls.IStandardButton
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.cboUmisteni3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.cboUmisteni6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnCis_6 = New Ixleza.Controls.IStandardButton
        Me.btnCis_2 = New Ixleza.Controls.IStandardButton
        Me.cboUmisteni2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.btnCis_5 = New Ixleza.Controls.IStandardButton
        Me.btnCis_3 = New Ixleza.Controls.IStandardButton
        Me.btnCis_Patro = New Ixleza.Controls.IStandardButton
        Me.cboUmisteni5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnCis_1 = New Ixleza.Controls.IStandardButton
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.addUmisteni_Fill_Panel = New System.Windows.Forms.Panel
        Me.chkVychystavaci = New Ixleza.Controls.ISwitch
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.txtSektor = New Ixleza.Controls.ITextEditor
        Me.btnTiskPolice = New Ixleza.Controls.IStandardButton
        Me.cboVelikost = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.btnPrint = New Ixleza.Controls.IStandardButton
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.btnCis_Velikost = New Ixleza.Controls.IStandardButton
        Me.lblDeletedDate = New Ixleza.Controls.ILabel
        Me.lblDeletedUser = New Ixleza.Controls.ILabel
        Me.lblDeletedDateLabel = New Ixleza.Controls.ILabel
        Me.lblDeletedUserLabel = New Ixleza.Controls.ILabel
        Me.lblCreatedDate = New Ixleza.Controls.ILabel
        Me.lblCreatedUser = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.btnSaveCopy = New Ixleza.Controls.IStandardButton
        Me.btnSaveNew = New Ixleza.Controls.IStandardButton
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.IxlezaInfoPanel1 = New Core.IxlezaInfoPanel
        CType(Me.cboUmisteni4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUmisteni1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboPatro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUmisteni3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUmisteni6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUmisteni2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboUmisteni5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.addUmisteni_Fill_Panel.SuspendLayout()
        CType(Me.chkVychystavaci, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSektor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboVelikost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label3
        '
        Appearance1.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance1
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(10, 144)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(172, 18)
        Me.Label3.TabIndex = 325
        Me.Label3.Tag = "<LS:18#>"
        Me.Label3.Text = "Police :"
        '
        'cboUmisteni4
        '
        Me.cboUmisteni4.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboUmisteni4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboUmisteni4.Location = New System.Drawing.Point(184, 144)
        Me.cboUmisteni4.MaxDropDownItems = 15
        Me.cboUmisteni4.Name = "cboUmisteni4"
        Me.cboUmisteni4.Size = New System.Drawing.Size(94, 19)
        Me.cboUmisteni4.TabIndex = 6
        '
        'Label9
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance2
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(10, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(172, 18)
        Me.Label9.TabIndex = 329
        Me.Label9.Tag = "<LS:12#>"
        Me.Label9.Text = "Sklad :"
        '
        'cboUmisteni1
        '
        Me.cboUmisteni1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboUmisteni1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboUmisteni1.Enabled = False
        Me.cboUmisteni1.Location = New System.Drawing.Point(184, 84)
        Me.cboUmisteni1.MaxDropDownItems = 15
        Me.cboUmisteni1.Name = "cboUmisteni1"
        Me.cboUmisteni1.Size = New System.Drawing.Size(94, 19)
        Me.cboUmisteni1.TabIndex = 3
        '
        'Label1
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance3
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(10, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(172, 18)
        Me.Label1.TabIndex = 323
        Me.Label1.Tag = "<LS:17#>"
        Me.Label1.Text = "Regál :"
        '
        'btnCis_4
        '
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.btnCis_4.Appearance = Appearance4
        Me.btnCis_4.AutoTranslate = True
        Me.btnCis_4.ForeColor = System.Drawing.Color.Black
        Me.btnCis_4.Location = New System.Drawing.Point(280, 144)
        Me.btnCis_4.Name = "btnCis_4"
        Me.btnCis_4.Size = New System.Drawing.Size(22, 19)
        Me.btnCis_4.TabIndex = 319
        Me.btnCis_4.TabStop = False
        '
        'cboSklad
        '
        Me.cboSklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboSklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboSklad.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboSklad.Location = New System.Drawing.Point(184, 12)
        Me.cboSklad.MaxDropDownItems = 25
        Me.cboSklad.Name = "cboSklad"
        Me.cboSklad.Size = New System.Drawing.Size(378, 19)
        Me.cboSklad.TabIndex = 0
        Me.cboSklad.TabStop = False
        '
        'CboPatro
        '
        Me.CboPatro.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboPatro.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.CboPatro.Location = New System.Drawing.Point(184, 64)
        Me.CboPatro.MaxDropDownItems = 15
        Me.CboPatro.Name = "CboPatro"
        Me.CboPatro.Size = New System.Drawing.Size(94, 19)
        Me.CboPatro.TabIndex = 2
        '
        'Label6
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance5
        Me.Label6.AutoTranslate = True
        Me.Label6.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(10, 184)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(172, 18)
        Me.Label6.TabIndex = 327
        Me.Label6.Tag = "<LS:20#>"
        Me.Label6.Text = "Pořadí v oddílu police :"
        '
        'BtnSave
        '
        Me.BtnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSave.AutoTranslate = True
        Me.BtnSave.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnSave.Location = New System.Drawing.Point(256, 9)
        Me.BtnSave.Name = "BtnSave"
        Me.BtnSave.ShowOutline = False
        Me.BtnSave.Size = New System.Drawing.Size(72, 25)
        Me.BtnSave.TabIndex = 0
        Me.BtnSave.Tag = "<LS:27#>"
        Me.BtnSave.Text = "Uložit"
        '
        'Label5
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance6
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(10, 84)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(172, 18)
        Me.Label5.TabIndex = 322
        Me.Label5.Tag = "<LS:15#>"
        Me.Label5.Text = "Ulice :"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(527, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 3
        Me.BtnStorno.Tag = "<LS:30#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'cboUmisteni3
        '
        Me.cboUmisteni3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboUmisteni3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboUmisteni3.Location = New System.Drawing.Point(184, 124)
        Me.cboUmisteni3.MaxDropDownItems = 15
        Me.cboUmisteni3.Name = "cboUmisteni3"
        Me.cboUmisteni3.Size = New System.Drawing.Size(94, 19)
        Me.cboUmisteni3.TabIndex = 5
        '
        'Label10
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label10.Appearance = Appearance7
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(10, 64)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(172, 18)
        Me.Label10.TabIndex = 334
        Me.Label10.Tag = "<LS:14#>"
        Me.Label10.Text = "Podlaží :"
        '
        'cboUmisteni6
        '
        Me.cboUmisteni6.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboUmisteni6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboUmisteni6.Enabled = False
        Me.cboUmisteni6.Location = New System.Drawing.Point(184, 184)
        Me.cboUmisteni6.MaxDropDownItems = 15
        Me.cboUmisteni6.Name = "cboUmisteni6"
        Me.cboUmisteni6.Size = New System.Drawing.Size(94, 19)
        Me.cboUmisteni6.TabIndex = 8
        '
        'btnCis_6
        '
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.btnCis_6.Appearance = Appearance8
        Me.btnCis_6.AutoTranslate = True
        Me.btnCis_6.Enabled = False
        Me.btnCis_6.ForeColor = System.Drawing.Color.Black
        Me.btnCis_6.Location = New System.Drawing.Point(280, 184)
        Me.btnCis_6.Name = "btnCis_6"
        Me.btnCis_6.Size = New System.Drawing.Size(22, 19)
        Me.btnCis_6.TabIndex = 321
        Me.btnCis_6.TabStop = False
        '
        'btnCis_2
        '
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.btnCis_2.Appearance = Appearance9
        Me.btnCis_2.AutoTranslate = True
        Me.btnCis_2.ForeColor = System.Drawing.Color.Black
        Me.btnCis_2.Location = New System.Drawing.Point(280, 104)
        Me.btnCis_2.Name = "btnCis_2"
        Me.btnCis_2.Size = New System.Drawing.Size(22, 19)
        Me.btnCis_2.TabIndex = 317
        Me.btnCis_2.TabStop = False
        '
        'cboUmisteni2
        '
        Me.cboUmisteni2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboUmisteni2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboUmisteni2.Location = New System.Drawing.Point(184, 104)
        Me.cboUmisteni2.MaxDropDownItems = 15
        Me.cboUmisteni2.Name = "cboUmisteni2"
        Me.cboUmisteni2.Size = New System.Drawing.Size(94, 19)
        Me.cboUmisteni2.TabIndex = 4
        '
        'Label2
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance10
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(10, 104)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(172, 18)
        Me.Label2.TabIndex = 324
        Me.Label2.Tag = "<LS:16#>"
        Me.Label2.Text = "Řada :"
        '
        'btnCis_5
        '
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.btnCis_5.Appearance = Appearance11
        Me.btnCis_5.AutoTranslate = True
        Me.btnCis_5.ForeColor = System.Drawing.Color.Black
        Me.btnCis_5.Location = New System.Drawing.Point(280, 164)
        Me.btnCis_5.Name = "btnCis_5"
        Me.btnCis_5.Size = New System.Drawing.Size(22, 19)
        Me.btnCis_5.TabIndex = 320
        Me.btnCis_5.TabStop = False
        '
        'btnCis_3
        '
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Me.btnCis_3.Appearance = Appearance12
        Me.btnCis_3.AutoTranslate = True
        Me.btnCis_3.ForeColor = System.Drawing.Color.Black
        Me.btnCis_3.Location = New System.Drawing.Point(280, 124)
        Me.btnCis_3.Name = "btnCis_3"
        Me.btnCis_3.Size = New System.Drawing.Size(22, 19)
        Me.btnCis_3.TabIndex = 318
        Me.btnCis_3.TabStop = False
        '
        'btnCis_Patro
        '
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Me.btnCis_Patro.Appearance = Appearance13
        Me.btnCis_Patro.AutoTranslate = True
        Me.btnCis_Patro.ForeColor = System.Drawing.Color.Black
        Me.btnCis_Patro.Location = New System.Drawing.Point(280, 64)
        Me.btnCis_Patro.Name = "btnCis_Patro"
        Me.btnCis_Patro.Size = New System.Drawing.Size(22, 19)
        Me.btnCis_Patro.TabIndex = 333
        Me.btnCis_Patro.TabStop = False
        '
        'cboUmisteni5
        '
        Me.cboUmisteni5.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboUmisteni5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboUmisteni5.Location = New System.Drawing.Point(184, 164)
        Me.cboUmisteni5.MaxDropDownItems = 15
        Me.cboUmisteni5.Name = "cboUmisteni5"
        Me.cboUmisteni5.Size = New System.Drawing.Size(94, 19)
        Me.cboUmisteni5.TabIndex = 7
        '
        'btnCis_1
        '
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Me.btnCis_1.Appearance = Appearance14
        Me.btnCis_1.AutoTranslate = True
        Me.btnCis_1.Enabled = False
        Me.btnCis_1.ForeColor = System.Drawing.Color.Black
        Me.btnCis_1.Location = New System.Drawing.Point(280, 84)
        Me.btnCis_1.Name = "btnCis_1"
        Me.btnCis_1.Size = New System.Drawing.Size(22, 19)
        Me.btnCis_1.TabIndex = 316
        Me.btnCis_1.TabStop = False
        '
        'Label4
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance15
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(10, 164)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(172, 18)
        Me.Label4.TabIndex = 326
        Me.Label4.Tag = "<LS:19#>"
        Me.Label4.Text = "Oddíl police :"
        '
        'addUmisteni_Fill_Panel
        '
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.chkVychystavaci)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.UltraLabel4)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.txtSektor)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.btnTiskPolice)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.cboVelikost)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.btnPrint)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.btnCis_Velikost)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.lblDeletedDate)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.lblDeletedUser)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.lblDeletedDateLabel)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.lblDeletedUserLabel)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.lblCreatedDate)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.lblCreatedUser)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.UltraLabel2)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.Label3)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.cboUmisteni4)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.Label9)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.cboUmisteni1)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.Label1)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.btnCis_4)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.cboSklad)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.CboPatro)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.Label6)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.Label5)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.cboUmisteni3)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.Label10)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.cboUmisteni6)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.btnCis_6)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.btnCis_2)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.cboUmisteni2)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.Label2)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.btnCis_5)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.btnCis_3)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.btnCis_Patro)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.cboUmisteni5)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.btnCis_1)
        Me.addUmisteni_Fill_Panel.Controls.Add(Me.Label4)
        Me.addUmisteni_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.addUmisteni_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.addUmisteni_Fill_Panel.Location = New System.Drawing.Point(0, 30)
        Me.addUmisteni_Fill_Panel.Name = "addUmisteni_Fill_Panel"
        Me.addUmisteni_Fill_Panel.Size = New System.Drawing.Size(609, 420)
        Me.addUmisteni_Fill_Panel.TabIndex = 0
        '
        'chkVychystavaci
        '
        Appearance16.BackColor = System.Drawing.Color.Transparent
        Appearance16.BorderColor = System.Drawing.Color.Transparent
        Appearance16.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.chkVychystavaci.Appearance = Appearance16
        Me.chkVychystavaci.BackColor = System.Drawing.Color.Transparent
        Me.chkVychystavaci.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkVychystavaci.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.BorderColor = System.Drawing.Color.Transparent
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.chkVychystavaci.CheckedAppearance = Appearance17
        Me.chkVychystavaci.Location = New System.Drawing.Point(182, 376)
        Me.chkVychystavaci.Name = "chkVychystavaci"
        Me.chkVychystavaci.Size = New System.Drawing.Size(378, 20)
        Me.chkVychystavaci.Style = Infragistics.Win.EditCheckStyle.Button
        Me.chkVychystavaci.TabIndex = 350
        Me.chkVychystavaci.Text = "Vychystávací pozice"
        Me.chkVychystavaci.UseAppStyling = False
        Me.chkVychystavaci.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance18
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel4.Location = New System.Drawing.Point(480, 293)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel4.Size = New System.Drawing.Size(82, 16)
        Me.UltraLabel4.TabIndex = 349
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Sektor:"
        '
        'txtSektor
        '
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.FontData.SizeInPoints = 14.0!
        Appearance19.TextHAlignAsString = "Center"
        Appearance19.TextVAlignAsString = "Middle"
        Me.txtSektor.Appearance = Appearance19
        Me.txtSektor.AutoTranslate = True
        Me.txtSektor.Location = New System.Drawing.Point(480, 311)
        Me.txtSektor.MaxLength = 5
        Me.txtSektor.Name = "txtSektor"
        Me.txtSektor.Size = New System.Drawing.Size(82, 31)
        Me.txtSektor.TabIndex = 348
        Me.txtSektor.Text = "A1"
        '
        'btnTiskPolice
        '
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Me.btnTiskPolice.Appearance = Appearance20
        Me.btnTiskPolice.AutoTranslate = True
        Me.btnTiskPolice.Location = New System.Drawing.Point(182, 326)
        Me.btnTiskPolice.Name = "btnTiskPolice"
        Me.btnTiskPolice.ShowOutline = False
        Me.btnTiskPolice.Size = New System.Drawing.Size(151, 30)
        Me.btnTiskPolice.TabIndex = 10
        Me.btnTiskPolice.Tag = ""
        Me.btnTiskPolice.Text = "Tisk štítku na police"
        '
        'cboVelikost
        '
        Me.cboVelikost.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboVelikost.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cboVelikost.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboVelikost.Location = New System.Drawing.Point(184, 33)
        Me.cboVelikost.MaxDropDownItems = 15
        Me.cboVelikost.Name = "cboVelikost"
        Me.cboVelikost.Size = New System.Drawing.Size(350, 19)
        Me.cboVelikost.TabIndex = 1
        '
        'btnPrint
        '
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Me.btnPrint.Appearance = Appearance21
        Me.btnPrint.AutoTranslate = True
        Me.btnPrint.Location = New System.Drawing.Point(182, 293)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ShowOutline = False
        Me.btnPrint.Size = New System.Drawing.Size(151, 30)
        Me.btnPrint.TabIndex = 9
        Me.btnPrint.Tag = ""
        Me.btnPrint.Text = "Tisk pozičního čísla"
        '
        'UltraLabel3
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance22
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(10, 33)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(172, 18)
        Me.UltraLabel3.TabIndex = 347
        Me.UltraLabel3.Tag = "<LS:13#>"
        Me.UltraLabel3.Text = "Velikost a typ pozice :"
        '
        'btnCis_Velikost
        '
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Me.btnCis_Velikost.Appearance = Appearance23
        Me.btnCis_Velikost.AutoTranslate = True
        Me.btnCis_Velikost.ForeColor = System.Drawing.Color.Black
        Me.btnCis_Velikost.Location = New System.Drawing.Point(540, 33)
        Me.btnCis_Velikost.Name = "btnCis_Velikost"
        Me.btnCis_Velikost.Size = New System.Drawing.Size(22, 19)
        Me.btnCis_Velikost.TabIndex = 346
        Me.btnCis_Velikost.TabStop = False
        '
        'lblDeletedDate
        '
        Appearance24.TextHAlignAsString = "Left"
        Me.lblDeletedDate.Appearance = Appearance24
        Me.lblDeletedDate.AutoTranslate = False
        Me.lblDeletedDate.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDeletedDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDeletedDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDeletedDate.Location = New System.Drawing.Point(386, 242)
        Me.lblDeletedDate.Name = "lblDeletedDate"
        Me.lblDeletedDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDeletedDate.Size = New System.Drawing.Size(99, 18)
        Me.lblDeletedDate.TabIndex = 342
        Me.lblDeletedDate.Text = "d"
        Me.lblDeletedDate.WrapText = False
        '
        'lblDeletedUser
        '
        Appearance25.TextHAlignAsString = "Left"
        Me.lblDeletedUser.Appearance = Appearance25
        Me.lblDeletedUser.AutoTranslate = False
        Me.lblDeletedUser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDeletedUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDeletedUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDeletedUser.Location = New System.Drawing.Point(182, 242)
        Me.lblDeletedUser.Name = "lblDeletedUser"
        Me.lblDeletedUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDeletedUser.Size = New System.Drawing.Size(151, 18)
        Me.lblDeletedUser.TabIndex = 341
        Me.lblDeletedUser.Text = "d"
        Me.lblDeletedUser.WrapText = False
        '
        'lblDeletedDateLabel
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.lblDeletedDateLabel.Appearance = Appearance26
        Me.lblDeletedDateLabel.AutoTranslate = True
        Me.lblDeletedDateLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDeletedDateLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDeletedDateLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDeletedDateLabel.Location = New System.Drawing.Point(332, 242)
        Me.lblDeletedDateLabel.Name = "lblDeletedDateLabel"
        Me.lblDeletedDateLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDeletedDateLabel.Size = New System.Drawing.Size(48, 18)
        Me.lblDeletedDateLabel.TabIndex = 340
        Me.lblDeletedDateLabel.Tag = "<LS:24#>"
        Me.lblDeletedDateLabel.Text = "Datum :"
        '
        'lblDeletedUserLabel
        '
        Appearance27.TextHAlignAsString = "Right"
        Me.lblDeletedUserLabel.Appearance = Appearance27
        Me.lblDeletedUserLabel.AutoTranslate = True
        Me.lblDeletedUserLabel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDeletedUserLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDeletedUserLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDeletedUserLabel.Location = New System.Drawing.Point(8, 242)
        Me.lblDeletedUserLabel.Name = "lblDeletedUserLabel"
        Me.lblDeletedUserLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDeletedUserLabel.Size = New System.Drawing.Size(172, 18)
        Me.lblDeletedUserLabel.TabIndex = 339
        Me.lblDeletedUserLabel.Tag = "<LS:22#>"
        Me.lblDeletedUserLabel.Text = "Umístění odstranil :"
        '
        'lblCreatedDate
        '
        Appearance28.TextHAlignAsString = "Left"
        Me.lblCreatedDate.Appearance = Appearance28
        Me.lblCreatedDate.AutoTranslate = False
        Me.lblCreatedDate.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCreatedDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCreatedDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreatedDate.Location = New System.Drawing.Point(386, 218)
        Me.lblCreatedDate.Name = "lblCreatedDate"
        Me.lblCreatedDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCreatedDate.Size = New System.Drawing.Size(99, 18)
        Me.lblCreatedDate.TabIndex = 338
        Me.lblCreatedDate.Text = "d"
        Me.lblCreatedDate.WrapText = False
        '
        'lblCreatedUser
        '
        Appearance29.TextHAlignAsString = "Left"
        Me.lblCreatedUser.Appearance = Appearance29
        Me.lblCreatedUser.AutoTranslate = False
        Me.lblCreatedUser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCreatedUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCreatedUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreatedUser.Location = New System.Drawing.Point(182, 218)
        Me.lblCreatedUser.Name = "lblCreatedUser"
        Me.lblCreatedUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCreatedUser.Size = New System.Drawing.Size(151, 18)
        Me.lblCreatedUser.TabIndex = 337
        Me.lblCreatedUser.Text = "d"
        Me.lblCreatedUser.WrapText = False
        '
        'UltraLabel2
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance30
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(332, 218)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(48, 18)
        Me.UltraLabel2.TabIndex = 336
        Me.UltraLabel2.Tag = "<LS:23#>"
        Me.UltraLabel2.Text = "Datum :"
        '
        'UltraLabel1
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance31
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 218)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(172, 18)
        Me.UltraLabel1.TabIndex = 335
        Me.UltraLabel1.Tag = "<LS:21#>"
        Me.UltraLabel1.Text = "Umístění vytvořil :"
        '
        'btnSaveCopy
        '
        Me.btnSaveCopy.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveCopy.AutoTranslate = True
        Me.btnSaveCopy.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnSaveCopy.Location = New System.Drawing.Point(429, 9)
        Me.btnSaveCopy.Name = "btnSaveCopy"
        Me.btnSaveCopy.ShowOutline = False
        Me.btnSaveCopy.Size = New System.Drawing.Size(95, 25)
        Me.btnSaveCopy.TabIndex = 2
        Me.btnSaveCopy.Tag = "<LS:29#>"
        Me.btnSaveCopy.Text = "Uložit & kopie"
        Me.btnSaveCopy.UseMnemonic = False
        '
        'btnSaveNew
        '
        Me.btnSaveNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSaveNew.AutoTranslate = True
        Me.btnSaveNew.ImageSize = New System.Drawing.Size(12, 12)
        Me.btnSaveNew.Location = New System.Drawing.Point(331, 9)
        Me.btnSaveNew.Name = "btnSaveNew"
        Me.btnSaveNew.ShowOutline = False
        Me.btnSaveNew.Size = New System.Drawing.Size(95, 25)
        Me.btnSaveNew.TabIndex = 1
        Me.btnSaveNew.Tag = "<LS:28#>"
        Me.btnSaveNew.Text = "Uložit & nové"
        Me.btnSaveNew.UseMnemonic = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnSave)
        Me.Panel6.Controls.Add(Me.btnSaveNew)
        Me.Panel6.Controls.Add(Me.btnSaveCopy)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 450)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(609, 44)
        Me.Panel6.TabIndex = 0
        '
        'UltraLabel7
        '
        Appearance32.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance32.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraLabel7.Appearance = Appearance32
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(609, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'IxlezaInfoPanel1
        '
        Me.IxlezaInfoPanel1.CloseButton = True
        Me.IxlezaInfoPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaInfoPanel1.Key = ""
        Me.IxlezaInfoPanel1.LinkButtonEnabled = False
        Me.IxlezaInfoPanel1.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaInfoPanel1.Name = "IxlezaInfoPanel1"
        Me.IxlezaInfoPanel1.Size = New System.Drawing.Size(609, 30)
        Me.IxlezaInfoPanel1.TabIndex = 430
        Me.IxlezaInfoPanel1.Visible = False
        '
        'addUmisteni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(609, 494)
        Me.Controls.Add(Me.addUmisteni_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.IxlezaInfoPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "addUmisteni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:11#>"
        Me.Text = "Umístění ve skladu"
        CType(Me.cboUmisteni4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUmisteni1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboPatro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUmisteni3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUmisteni6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUmisteni2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboUmisteni5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.addUmisteni_Fill_Panel.ResumeLayout(False)
        Me.addUmisteni_Fill_Panel.PerformLayout()
        CType(Me.chkVychystavaci, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSektor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboVelikost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents cboUmisteni4 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Public WithEvents cboUmisteni1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents btnCis_4 As Ixleza.Controls.IStandardButton
    Public WithEvents cboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboPatro As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents BtnSave As Ixleza.Controls.IStandardButton
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents cboUmisteni3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Public WithEvents cboUmisteni6 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCis_6 As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCis_2 As Ixleza.Controls.IStandardButton
    Public WithEvents cboUmisteni2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents btnCis_5 As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCis_3 As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCis_Patro As Ixleza.Controls.IStandardButton
    Public WithEvents cboUmisteni5 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCis_1 As Ixleza.Controls.IStandardButton
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents addUmisteni_Fill_Panel As System.Windows.Forms.Panel
    Public WithEvents lblCreatedDate As Ixleza.Controls.ILabel
    Public WithEvents lblCreatedUser As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents lblDeletedDate As Ixleza.Controls.ILabel
    Public WithEvents lblDeletedUser As Ixleza.Controls.ILabel
    Public WithEvents lblDeletedDateLabel As Ixleza.Controls.ILabel
    Public WithEvents lblDeletedUserLabel As Ixleza.Controls.ILabel
    Friend WithEvents btnSaveCopy As Ixleza.Controls.IStandardButton
    Friend WithEvents btnSaveNew As Ixleza.Controls.IStandardButton
    Public WithEvents cboVelikost As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents btnCis_Velikost As Ixleza.Controls.IStandardButton
    Friend WithEvents btnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents btnTiskPolice As Ixleza.Controls.IStandardButton
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents txtSektor As Ixleza.Controls.ITextEditor
    Friend WithEvents chkVychystavaci As Ixleza.Controls.ISwitch
End Class
