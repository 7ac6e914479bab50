<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Minicross_Polozka
    Inherits Ixleza.Controls.IForm

    Friend WithEvents txtZnacka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents txtPrefix As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents lblZmeneno As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents lblVytvoreno As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmBaleni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Private components As System.ComponentModel.IContainer
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtCiziKod As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtCiziNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtBarCode As Ixleza.Controls.ITextEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Add_Minicross_Polozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents ChkOkCon As Ixleza.Controls.IStandardCheckBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.TxtCiziKod = New Ixleza.Controls.ITextEditor
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.TxtCiziNazev = New Ixleza.Controls.ITextEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.ChkOkCon = New Ixleza.Controls.IStandardCheckBox
        Me.TxtBarCode = New Ixleza.Controls.ITextEditor
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Add_Minicross_Polozka_Fill_Panel = New System.Windows.Forms.Panel
        Me.lblZmeneno = New Ixleza.Controls.ILabel
        Me.ILabel4 = New Ixleza.Controls.ILabel
        Me.lblVytvoreno = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.nmBaleni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.txtPrefix = New Ixleza.Controls.ITextEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.CtlProductGroup1 = New Core.ctlProductGroup
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.txtZnacka = New Ixleza.Controls.ITextEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCiziNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkOkCon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBarCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Minicross_Polozka_Fill_Panel.SuspendLayout()
        CType(Me.nmBaleni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(695, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:205#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(617, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:204#>"
        Me.BtnOK.Text = "Uložit"
        '
        'TxtCiziKod
        '
        Appearance20.FontData.SizeInPoints = 14.0!
        Me.TxtCiziKod.Appearance = Appearance20
        Me.TxtCiziKod.AutoSize = False
        Me.TxtCiziKod.AutoTranslate = True
        Me.TxtCiziKod.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtCiziKod.Location = New System.Drawing.Point(265, 38)
        Me.TxtCiziKod.Name = "TxtCiziKod"
        Me.TxtCiziKod.Size = New System.Drawing.Size(218, 33)
        Me.TxtCiziKod.TabIndex = 1
        Me.TxtCiziKod.Text = "000000 0000"
        '
        'Label9
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance11
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(265, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(218, 16)
        Me.Label9.TabIndex = 263
        Me.Label9.Tag = ""
        Me.Label9.Text = "Objednací číslo:"
        '
        'TxtCiziNazev
        '
        Me.TxtCiziNazev.AutoTranslate = True
        Me.TxtCiziNazev.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtCiziNazev.Location = New System.Drawing.Point(201, 75)
        Me.TxtCiziNazev.Name = "TxtCiziNazev"
        Me.TxtCiziNazev.Size = New System.Drawing.Size(555, 19)
        Me.TxtCiziNazev.TabIndex = 3
        '
        'Label1
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance12
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(14, 77)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(181, 16)
        Me.Label1.TabIndex = 265
        Me.Label1.Tag = ""
        Me.Label1.Text = "Název u dodavatele:"
        '
        'ChkOkCon
        '
        Me.ChkOkCon.AutoTranslate = True
        Me.ChkOkCon.Location = New System.Drawing.Point(201, 171)
        Me.ChkOkCon.Name = "ChkOkCon"
        Me.ChkOkCon.Size = New System.Drawing.Size(555, 16)
        Me.ChkOkCon.TabIndex = 7
        Me.ChkOkCon.Tag = ""
        Me.ChkOkCon.Text = "Preferovat v objednávkách"
        '
        'TxtBarCode
        '
        Me.TxtBarCode.AutoTranslate = True
        Me.TxtBarCode.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtBarCode.Location = New System.Drawing.Point(201, 205)
        Me.TxtBarCode.Name = "TxtBarCode"
        Me.TxtBarCode.Size = New System.Drawing.Size(282, 19)
        Me.TxtBarCode.TabIndex = 4
        '
        'Label3
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance21
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(14, 207)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(181, 16)
        Me.Label3.TabIndex = 270
        Me.Label3.Tag = ""
        Me.Label3.Text = "Čárový kód dodavatele:"
        '
        'Add_Minicross_Polozka_Fill_Panel
        '
        Me.Add_Minicross_Polozka_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.lblZmeneno)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.ILabel4)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.lblVytvoreno)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.ILabel1)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.nmBaleni)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.UltraLabel5)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.UltraLabel4)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.txtPrefix)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.UltraLabel3)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.CtlProductGroup1)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.txtZnacka)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.UltraLabel1)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.TxtBarCode)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.Label3)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.ChkOkCon)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.TxtCiziNazev)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.Label1)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.TxtCiziKod)
        Me.Add_Minicross_Polozka_Fill_Panel.Controls.Add(Me.Label9)
        Me.Add_Minicross_Polozka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Minicross_Polozka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Minicross_Polozka_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_Minicross_Polozka_Fill_Panel.Name = "Add_Minicross_Polozka_Fill_Panel"
        Me.Add_Minicross_Polozka_Fill_Panel.Size = New System.Drawing.Size(775, 370)
        Me.InboxControlStyler1.SetStyleSettings(Me.Add_Minicross_Polozka_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Add_Minicross_Polozka_Fill_Panel.TabIndex = 0
        '
        'lblZmeneno
        '
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblZmeneno.Appearance = Appearance1
        Me.lblZmeneno.AutoTranslate = True
        Me.lblZmeneno.Location = New System.Drawing.Point(201, 289)
        Me.lblZmeneno.Name = "lblZmeneno"
        Me.lblZmeneno.Size = New System.Drawing.Size(555, 16)
        Me.lblZmeneno.TabIndex = 283
        Me.lblZmeneno.Tag = ""
        Me.lblZmeneno.Text = "Prefix:"
        '
        'ILabel4
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.ILabel4.Appearance = Appearance8
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Location = New System.Drawing.Point(14, 290)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Size = New System.Drawing.Size(181, 16)
        Me.ILabel4.TabIndex = 282
        Me.ILabel4.Tag = ""
        Me.ILabel4.Text = "Změněno:"
        '
        'lblVytvoreno
        '
        Appearance19.TextHAlignAsString = "Left"
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblVytvoreno.Appearance = Appearance19
        Me.lblVytvoreno.AutoTranslate = True
        Me.lblVytvoreno.Location = New System.Drawing.Point(201, 267)
        Me.lblVytvoreno.Name = "lblVytvoreno"
        Me.lblVytvoreno.Size = New System.Drawing.Size(555, 16)
        Me.lblVytvoreno.TabIndex = 281
        Me.lblVytvoreno.Tag = ""
        Me.lblVytvoreno.Text = "Prefix:"
        '
        'ILabel1
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.ILabel1.Appearance = Appearance16
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(14, 268)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(181, 16)
        Me.ILabel1.TabIndex = 280
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Vytvořeno:"
        '
        'nmBaleni
        '
        Me.nmBaleni.FormatString = "#0.00"
        Me.nmBaleni.Location = New System.Drawing.Point(201, 227)
        Me.nmBaleni.MaskDisplayMode = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskMode)
        Me.nmBaleni.MaskInput = "nnnnn.n"
        Me.nmBaleni.MaxValue = 100000
        Me.nmBaleni.MinValue = 0
        Me.nmBaleni.Name = "nmBaleni"
        Me.nmBaleni.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.nmBaleni.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmBaleni.Size = New System.Drawing.Size(87, 21)
        Me.nmBaleni.SpinButtonDisplayStyle = CType(1, Infragistics.Win.ButtonDisplayStyle)
        Me.nmBaleni.SpinIncrement = 1
        Me.nmBaleni.TabIndex = 5
        '
        'UltraLabel5
        '
        Appearance10.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance10
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(14, 231)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(181, 16)
        Me.UltraLabel5.TabIndex = 279
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Množství v balení:"
        '
        'UltraLabel4
        '
        Appearance13.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance13
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Location = New System.Drawing.Point(14, 98)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(181, 19)
        Me.UltraLabel4.TabIndex = 278
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Číslo skupiny (kat. číslo):"
        '
        'txtPrefix
        '
        Appearance14.FontData.SizeInPoints = 14.0!
        Me.txtPrefix.Appearance = Appearance14
        Me.txtPrefix.AutoSize = False
        Me.txtPrefix.AutoTranslate = True
        Me.txtPrefix.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.txtPrefix.Location = New System.Drawing.Point(201, 38)
        Me.txtPrefix.MaxLength = 3
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(62, 33)
        Me.txtPrefix.TabIndex = 0
        Me.txtPrefix.Text = "BBB"
        '
        'UltraLabel3
        '
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance15
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(201, 21)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(62, 16)
        Me.UltraLabel3.TabIndex = 277
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Prefix:"
        '
        'CtlProductGroup1
        '
        Me.CtlProductGroup1.BackColor = System.Drawing.Color.Transparent
        Me.CtlProductGroup1.GetPodprodukt = False
        Me.CtlProductGroup1.GroupCode = "ABC123456"
        Me.CtlProductGroup1.IDDodavatel = -1
        Me.CtlProductGroup1.IDPodprodukt = -1
        Me.CtlProductGroup1.IDSklad = -1
        Me.CtlProductGroup1.IDSkupina = -1
        Me.CtlProductGroup1.isReadOnly = False
        Me.CtlProductGroup1.Location = New System.Drawing.Point(201, 98)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(555, 55)
        Me.CtlProductGroup1.TabIndex = 6
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.Controls.Add(Me.BtnStorno)
        Me.Panel2.Controls.Add(Me.BtnOK)
        Me.Panel2.Controls.Add(Me.UltraLabel2)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 326)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(775, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel2.TabIndex = 8
        '
        'UltraLabel2
        '
        Appearance17.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance17.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance17.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel2.Appearance = Appearance17
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = CType(1, Infragistics.Win.UIElementBorderStyle)
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(775, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtZnacka
        '
        Appearance18.FontData.SizeInPoints = 14.0!
        Me.txtZnacka.Appearance = Appearance18
        Me.txtZnacka.AutoSize = False
        Me.txtZnacka.AutoTranslate = True
        Me.txtZnacka.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.txtZnacka.Location = New System.Drawing.Point(485, 38)
        Me.txtZnacka.Name = "txtZnacka"
        Me.txtZnacka.Size = New System.Drawing.Size(271, 33)
        Me.txtZnacka.TabIndex = 2
        '
        'UltraLabel1
        '
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance31
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(485, 18)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(271, 19)
        Me.UltraLabel1.TabIndex = 274
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Výrobce/značka (u dodavatele):"
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = CType(0, Infragistics.Win.AppStyling.Runtime.ApplyAppStyling)
        '
        'Add_Minicross_Polozka
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(775, 370)
        Me.Controls.Add(Me.Add_Minicross_Polozka_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Add_Minicross_Polozka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[True]))
        Me.Text = "Položka převodníku"
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCiziNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkOkCon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBarCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Minicross_Polozka_Fill_Panel.ResumeLayout(False)
        Me.Add_Minicross_Polozka_Fill_Panel.PerformLayout()
        CType(Me.nmBaleni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
