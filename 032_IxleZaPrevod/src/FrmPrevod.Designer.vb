Partial Class FrmPrevod
    Inherits Ixleza.Controls.IForm

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not (components) Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPrevod))
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblStavPrevodu = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.LblCislo = New Ixleza.Controls.ILabel()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.LblDatum = New Ixleza.Controls.ILabel()
        Me.Label21 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.CboSkladZdroj = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.CboDruhVydeje = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.CboSkladCil = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.CboDruhPrijmu = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.FrmPrevod_Fill_Panel = New System.Windows.Forms.Panel()
        Me.MenuSplitterH1 = New Ixleza.Controls.MenuSplitterH()
        Me.Synaptic_Prevod_Polozky1 = New IxleZa.Prevod.Synaptic_Prevod_Polozky()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnKorekce = New Ixleza.Controls.IStandardButton()
        Me.btnOnePhase = New Ixleza.Controls.IStandardButton()
        Me.btnPhase1 = New Ixleza.Controls.IStandardButton()
        Me.btnPhase2 = New Ixleza.Controls.IStandardButton()
        Me.btnPrint = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.UltraTabPageControl23 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl21 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnCisDokDod3 = New Ixleza.Controls.IStandardButton()
        Me.Label20 = New Ixleza.Controls.ILabel()
        Me.btnCisDokDod2 = New Ixleza.Controls.IStandardButton()
        Me.CboDokladDodavatele_1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.btnCisDokDod1 = New Ixleza.Controls.IStandardButton()
        Me.TxtDokladDodavatele_1 = New Ixleza.Controls.ITextEditor()
        Me.TxtDokladDodavatele_3 = New Ixleza.Controls.ITextEditor()
        Me.Label24 = New Ixleza.Controls.ILabel()
        Me.CboDokladDodavatele_3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.CboDokladDodavatele_2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label25 = New Ixleza.Controls.ILabel()
        Me.TxtDokladDodavatele_2 = New Ixleza.Controls.ITextEditor()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSkladZdroj, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDruhVydeje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboSkladCil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDruhPrijmu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmPrevod_Fill_Panel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.UltraTabPageControl21.SuspendLayout()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStavPrevodu
        '
        Me.lblStavPrevodu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 8.25!
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Left"
        Me.lblStavPrevodu.Appearance = Appearance1
        Me.lblStavPrevodu.AutoTranslate = False
        Me.lblStavPrevodu.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblStavPrevodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStavPrevodu.ForeColor = System.Drawing.Color.Crimson
        Me.lblStavPrevodu.Location = New System.Drawing.Point(586, 52)
        Me.lblStavPrevodu.Name = "lblStavPrevodu"
        Me.lblStavPrevodu.Size = New System.Drawing.Size(224, 16)
        Me.lblStavPrevodu.TabIndex = 331
        Me.lblStavPrevodu.Text = "2003001001"
        '
        'UltraLabel4
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance6
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(455, 49)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(124, 19)
        Me.UltraLabel4.TabIndex = 330
        Me.UltraLabel4.Tag = ""
        Me.UltraLabel4.Text = "Stav převodu :"
        '
        'LblCislo
        '
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.FontData.SizeInPoints = 8.25!
        Appearance8.ForeColor = System.Drawing.Color.Black
        Appearance8.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance8
        Me.LblCislo.AutoTranslate = False
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(585, 13)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(100, 17)
        Me.LblCislo.TabIndex = 12
        Me.LblCislo.Text = "2003001001"
        '
        'LblUzivatel
        '
        Me.LblUzivatel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.FontData.SizeInPoints = 8.25!
        Appearance9.ForeColor = System.Drawing.Color.Black
        Appearance9.TextHAlignAsString = "Left"
        Me.LblUzivatel.Appearance = Appearance9
        Me.LblUzivatel.AutoTranslate = False
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblUzivatel.ForeColor = System.Drawing.Color.Crimson
        Me.LblUzivatel.Location = New System.Drawing.Point(586, 33)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(224, 17)
        Me.LblUzivatel.TabIndex = 325
        Me.LblUzivatel.Text = "2003001001"
        '
        'UltraLabel9
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance11
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(668, 13)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(72, 17)
        Me.UltraLabel9.TabIndex = 323
        Me.UltraLabel9.Tag = "<LS:50#>"
        Me.UltraLabel9.Text = "Datum :"
        '
        'UltraLabel8
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance12
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(456, 31)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(124, 20)
        Me.UltraLabel8.TabIndex = 322
        Me.UltraLabel8.Tag = "<LS:49#>"
        Me.UltraLabel8.Text = "Zavedl :"
        '
        'LblDatum
        '
        Me.LblDatum.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblDatum.AutoTranslate = False
        Me.LblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDatum.Location = New System.Drawing.Point(746, 12)
        Me.LblDatum.Name = "LblDatum"
        Me.LblDatum.Size = New System.Drawing.Size(186, 18)
        Me.LblDatum.TabIndex = 7
        '
        'Label21
        '
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.Label21.Appearance = Appearance13
        Me.Label21.AutoTranslate = True
        Me.Label21.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(445, 13)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(134, 17)
        Me.Label21.TabIndex = 13
        Me.Label21.Tag = "<LS:48#>"
        Me.Label21.Text = "Interní číslo převodu :"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(585, 74)
        Me.TxtPoznamka.Multiline = True
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(347, 38)
        Me.TxtPoznamka.TabIndex = 1
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance2
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(129, 20)
        Me.Label1.TabIndex = 131
        Me.Label1.Tag = "<LS:44#>"
        Me.Label1.Text = "Zdrojový sklad :"
        '
        'CboSkladZdroj
        '
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.CboSkladZdroj.Appearance = Appearance3
        Me.CboSkladZdroj.AutoSize = False
        Me.CboSkladZdroj.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSkladZdroj.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboSkladZdroj.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboSkladZdroj.Location = New System.Drawing.Point(147, 14)
        Me.CboSkladZdroj.Name = "CboSkladZdroj"
        Me.CboSkladZdroj.Size = New System.Drawing.Size(287, 20)
        Me.CboSkladZdroj.TabIndex = 130
        '
        'Label4
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance5
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(12, 36)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(129, 20)
        Me.Label4.TabIndex = 132
        Me.Label4.Tag = "<LS:45#>"
        Me.Label4.Text = "Druh výdeje :"
        '
        'CboDruhVydeje
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.CboDruhVydeje.Appearance = Appearance10
        Me.CboDruhVydeje.AutoSize = False
        Me.CboDruhVydeje.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDruhVydeje.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboDruhVydeje.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDruhVydeje.Location = New System.Drawing.Point(147, 36)
        Me.CboDruhVydeje.Name = "CboDruhVydeje"
        Me.CboDruhVydeje.Size = New System.Drawing.Size(287, 20)
        Me.CboDruhVydeje.TabIndex = 133
        '
        'Label3
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance4
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(10, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(131, 20)
        Me.Label3.TabIndex = 130
        Me.Label3.Tag = "<LS:46#>"
        Me.Label3.Text = "Císlový sklad :"
        '
        'CboSkladCil
        '
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.CboSkladCil.Appearance = Appearance7
        Me.CboSkladCil.AutoSize = False
        Me.CboSkladCil.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboSkladCil.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboSkladCil.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboSkladCil.Location = New System.Drawing.Point(147, 70)
        Me.CboSkladCil.Name = "CboSkladCil"
        Me.CboSkladCil.Size = New System.Drawing.Size(287, 20)
        Me.CboSkladCil.TabIndex = 129
        '
        'Label8
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance15
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(10, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 20)
        Me.Label8.TabIndex = 134
        Me.Label8.Tag = "<LS:47#>"
        Me.Label8.Text = "Druh příjmu :"
        '
        'CboDruhPrijmu
        '
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Me.CboDruhPrijmu.Appearance = Appearance14
        Me.CboDruhPrijmu.AutoSize = False
        Me.CboDruhPrijmu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDruhPrijmu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboDruhPrijmu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDruhPrijmu.Location = New System.Drawing.Point(147, 92)
        Me.CboDruhPrijmu.Name = "CboDruhPrijmu"
        Me.CboDruhPrijmu.Size = New System.Drawing.Size(287, 20)
        Me.CboDruhPrijmu.TabIndex = 135
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(901, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 277
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.Image = My.Resources.Resources.Save
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance31
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(823, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 276
        Me.BtnOK.Text = "Uložit"
        '
        'FrmPrevod_Fill_Panel
        '
        Me.FrmPrevod_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.FrmPrevod_Fill_Panel.Controls.Add(Me.MenuSplitterH1)
        Me.FrmPrevod_Fill_Panel.Controls.Add(Me.Synaptic_Prevod_Polozky1)
        Me.FrmPrevod_Fill_Panel.Controls.Add(Me.Panel2)
        Me.FrmPrevod_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmPrevod_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmPrevod_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.FrmPrevod_Fill_Panel.Name = "FrmPrevod_Fill_Panel"
        Me.FrmPrevod_Fill_Panel.Size = New System.Drawing.Size(985, 579)
        Me.FrmPrevod_Fill_Panel.TabIndex = 0
        '
        'MenuSplitterH1
        '
        Me.MenuSplitterH1.Dock = System.Windows.Forms.DockStyle.Top
        Me.MenuSplitterH1.Location = New System.Drawing.Point(0, 126)
        Me.MenuSplitterH1.Name = "MenuSplitterH1"
        Me.MenuSplitterH1.PaddingLeft = 0
        Me.MenuSplitterH1.PaddingRight = 0
        Me.MenuSplitterH1.PanelColor1 = System.Drawing.Color.White
        Me.MenuSplitterH1.PanelColor2 = System.Drawing.Color.DarkGray
        Me.MenuSplitterH1.Size = New System.Drawing.Size(985, 2)
        Me.MenuSplitterH1.TabIndex = 418
        '
        'Synaptic_Prevod_Polozky1
        '
        Me.Synaptic_Prevod_Polozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Prevod_Polozky1.Location = New System.Drawing.Point(0, 126)
        Me.Synaptic_Prevod_Polozky1.Name = "Synaptic_Prevod_Polozky1"
        Me.Synaptic_Prevod_Polozky1.Size = New System.Drawing.Size(985, 453)
        Me.Synaptic_Prevod_Polozky1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TxtPoznamka)
        Me.Panel2.Controls.Add(Me.lblStavPrevodu)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.UltraLabel4)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.LblCislo)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.LblUzivatel)
        Me.Panel2.Controls.Add(Me.CboSkladCil)
        Me.Panel2.Controls.Add(Me.UltraLabel9)
        Me.Panel2.Controls.Add(Me.CboDruhVydeje)
        Me.Panel2.Controls.Add(Me.UltraLabel8)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.LblDatum)
        Me.Panel2.Controls.Add(Me.CboDruhPrijmu)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.CboSkladZdroj)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 15)
        Me.Panel2.Size = New System.Drawing.Size(985, 126)
        Me.Panel2.TabIndex = 417
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.Controls.Add(Me.btnKorekce)
        Me.Panel3.Controls.Add(Me.btnOnePhase)
        Me.Panel3.Controls.Add(Me.btnPhase1)
        Me.Panel3.Controls.Add(Me.btnPhase2)
        Me.Panel3.Controls.Add(Me.btnPrint)
        Me.Panel3.Controls.Add(Me.UltraLabel2)
        Me.Panel3.Controls.Add(Me.BtnStorno)
        Me.Panel3.Controls.Add(Me.BtnOK)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 621)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(985, 44)
        Me.Panel3.TabIndex = 426
        '
        'btnKorekce
        '
        Me.btnKorekce.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.Image = My.Resources.Resources.Document_Refresh
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnKorekce.Appearance = Appearance19
        Me.btnKorekce.AutoTranslate = True
        Me.btnKorekce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnKorekce.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnKorekce.Location = New System.Drawing.Point(269, 10)
        Me.btnKorekce.Name = "btnKorekce"
        Me.btnKorekce.ShowOutline = False
        Me.btnKorekce.Size = New System.Drawing.Size(113, 25)
        Me.btnKorekce.TabIndex = 283
        Me.btnKorekce.Text = "Korekce chyb"
        '
        'btnOnePhase
        '
        Me.btnOnePhase.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.Image = My.Resources.Resources.Document_Refresh
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnOnePhase.Appearance = Appearance18
        Me.btnOnePhase.AutoTranslate = True
        Me.btnOnePhase.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnOnePhase.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOnePhase.Location = New System.Drawing.Point(388, 10)
        Me.btnOnePhase.Name = "btnOnePhase"
        Me.btnOnePhase.ShowOutline = False
        Me.btnOnePhase.Size = New System.Drawing.Size(113, 25)
        Me.btnOnePhase.TabIndex = 282
        Me.btnOnePhase.Text = "Zapsat převod"
        '
        'btnPhase1
        '
        Me.btnPhase1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.Image = My.Resources.Resources.Document_Move_Up
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnPhase1.Appearance = Appearance33
        Me.btnPhase1.AutoTranslate = True
        Me.btnPhase1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnPhase1.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnPhase1.Location = New System.Drawing.Point(507, 10)
        Me.btnPhase1.Name = "btnPhase1"
        Me.btnPhase1.ShowOutline = False
        Me.btnPhase1.Size = New System.Drawing.Size(113, 25)
        Me.btnPhase1.TabIndex = 281
        Me.btnPhase1.Text = "Zapsat výdej"
        '
        'btnPhase2
        '
        Me.btnPhase2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.Image = My.Resources.Resources.Document_Move_Down
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnPhase2.Appearance = Appearance28
        Me.btnPhase2.AutoTranslate = True
        Me.btnPhase2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnPhase2.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnPhase2.Location = New System.Drawing.Point(626, 10)
        Me.btnPhase2.Name = "btnPhase2"
        Me.btnPhase2.ShowOutline = False
        Me.btnPhase2.Size = New System.Drawing.Size(113, 25)
        Me.btnPhase2.TabIndex = 280
        Me.btnPhase2.Text = "Zapsat příjem"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnPrint.Appearance = Appearance21
        Me.btnPrint.AutoTranslate = True
        Me.btnPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.btnPrint.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnPrint.Location = New System.Drawing.Point(745, 10)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.ShowOutline = False
        Me.btnPrint.Size = New System.Drawing.Size(72, 25)
        Me.btnPrint.TabIndex = 279
        Me.btnPrint.Text = "Tisk"
        '
        'UltraLabel2
        '
        Appearance22.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance22.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraLabel2.Appearance = Appearance22
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(985, 1)
        Me.UltraLabel2.TabIndex = 8
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl23
        '
        Me.UltraTabPageControl23.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl23.Name = "UltraTabPageControl23"
        Me.UltraTabPageControl23.Size = New System.Drawing.Size(492, 128)
        '
        'UltraTabPageControl21
        '
        Me.UltraTabPageControl21.Controls.Add(Me.btnCisDokDod3)
        Me.UltraTabPageControl21.Controls.Add(Me.Label20)
        Me.UltraTabPageControl21.Controls.Add(Me.btnCisDokDod2)
        Me.UltraTabPageControl21.Controls.Add(Me.CboDokladDodavatele_1)
        Me.UltraTabPageControl21.Controls.Add(Me.btnCisDokDod1)
        Me.UltraTabPageControl21.Controls.Add(Me.TxtDokladDodavatele_1)
        Me.UltraTabPageControl21.Controls.Add(Me.TxtDokladDodavatele_3)
        Me.UltraTabPageControl21.Controls.Add(Me.Label24)
        Me.UltraTabPageControl21.Controls.Add(Me.CboDokladDodavatele_3)
        Me.UltraTabPageControl21.Controls.Add(Me.CboDokladDodavatele_2)
        Me.UltraTabPageControl21.Controls.Add(Me.Label25)
        Me.UltraTabPageControl21.Controls.Add(Me.TxtDokladDodavatele_2)
        Me.UltraTabPageControl21.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl21.Name = "UltraTabPageControl21"
        Me.UltraTabPageControl21.Size = New System.Drawing.Size(492, 128)
        '
        'btnCisDokDod3
        '
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Me.btnCisDokDod3.Appearance = Appearance23
        Me.btnCisDokDod3.AutoTranslate = True
        Me.btnCisDokDod3.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod3.Location = New System.Drawing.Point(431, 56)
        Me.btnCisDokDod3.Name = "btnCisDokDod3"
        Me.btnCisDokDod3.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod3.TabIndex = 287
        Me.btnCisDokDod3.TabStop = False
        '
        'Label20
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label20.Appearance = Appearance17
        Me.Label20.AutoTranslate = True
        Me.Label20.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(3, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 20)
        Me.Label20.TabIndex = 252
        Me.Label20.Text = "Doklad 1 :"
        '
        'btnCisDokDod2
        '
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Me.btnCisDokDod2.Appearance = Appearance25
        Me.btnCisDokDod2.AutoTranslate = True
        Me.btnCisDokDod2.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod2.Location = New System.Drawing.Point(431, 34)
        Me.btnCisDokDod2.Name = "btnCisDokDod2"
        Me.btnCisDokDod2.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod2.TabIndex = 286
        Me.btnCisDokDod2.TabStop = False
        '
        'CboDokladDodavatele_1
        '
        Appearance29.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_1.Appearance = Appearance29
        Me.CboDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboDokladDodavatele_1.Location = New System.Drawing.Point(69, 12)
        Me.CboDokladDodavatele_1.Name = "CboDokladDodavatele_1"
        Me.CboDokladDodavatele_1.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_1.TabIndex = 251
        Me.CboDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btnCisDokDod1
        '
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Me.btnCisDokDod1.Appearance = Appearance27
        Me.btnCisDokDod1.AutoTranslate = True
        Me.btnCisDokDod1.ForeColor = System.Drawing.Color.Black
        Me.btnCisDokDod1.Location = New System.Drawing.Point(431, 12)
        Me.btnCisDokDod1.Name = "btnCisDokDod1"
        Me.btnCisDokDod1.Size = New System.Drawing.Size(21, 19)
        Me.btnCisDokDod1.TabIndex = 285
        Me.btnCisDokDod1.TabStop = False
        '
        'TxtDokladDodavatele_1
        '
        Appearance30.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_1.Appearance = Appearance30
        Me.TxtDokladDodavatele_1.AutoTranslate = True
        Me.TxtDokladDodavatele_1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_1.Location = New System.Drawing.Point(221, 12)
        Me.TxtDokladDodavatele_1.Name = "TxtDokladDodavatele_1"
        Me.TxtDokladDodavatele_1.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_1.TabIndex = 278
        Me.TxtDokladDodavatele_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtDokladDodavatele_3
        '
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_3.Appearance = Appearance32
        Me.TxtDokladDodavatele_3.AutoTranslate = True
        Me.TxtDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_3.Location = New System.Drawing.Point(221, 56)
        Me.TxtDokladDodavatele_3.Name = "TxtDokladDodavatele_3"
        Me.TxtDokladDodavatele_3.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_3.TabIndex = 284
        Me.TxtDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label24
        '
        Appearance20.TextHAlignAsString = "Right"
        Me.Label24.Appearance = Appearance20
        Me.Label24.AutoTranslate = True
        Me.Label24.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(3, 34)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(64, 20)
        Me.Label24.TabIndex = 280
        Me.Label24.Text = "Doklad 2 :"
        '
        'CboDokladDodavatele_3
        '
        Appearance26.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_3.Appearance = Appearance26
        Me.CboDokladDodavatele_3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboDokladDodavatele_3.Location = New System.Drawing.Point(69, 56)
        Me.CboDokladDodavatele_3.Name = "CboDokladDodavatele_3"
        Me.CboDokladDodavatele_3.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_3.TabIndex = 282
        Me.CboDokladDodavatele_3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'CboDokladDodavatele_2
        '
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Me.CboDokladDodavatele_2.Appearance = Appearance24
        Me.CboDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDokladDodavatele_2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboDokladDodavatele_2.Location = New System.Drawing.Point(69, 34)
        Me.CboDokladDodavatele_2.Name = "CboDokladDodavatele_2"
        Me.CboDokladDodavatele_2.Size = New System.Drawing.Size(150, 19)
        Me.CboDokladDodavatele_2.TabIndex = 279
        Me.CboDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label25
        '
        Appearance34.TextHAlignAsString = "Right"
        Me.Label25.Appearance = Appearance34
        Me.Label25.AutoTranslate = True
        Me.Label25.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label25.Location = New System.Drawing.Point(3, 56)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 20)
        Me.Label25.TabIndex = 283
        Me.Label25.Text = "Doklad 3 :"
        '
        'TxtDokladDodavatele_2
        '
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatele_2.Appearance = Appearance16
        Me.TxtDokladDodavatele_2.AutoTranslate = True
        Me.TxtDokladDodavatele_2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatele_2.Location = New System.Drawing.Point(221, 34)
        Me.TxtDokladDodavatele_2.Name = "TxtDokladDodavatele_2"
        Me.TxtDokladDodavatele_2.Size = New System.Drawing.Size(204, 19)
        Me.TxtDokladDodavatele_2.TabIndex = 281
        Me.TxtDokladDodavatele_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Skladový převod"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources._next
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(985, 42)
        Me.ICaptionEditForm1.TabIndex = 427
        '
        'FrmPrevod
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(985, 665)
        Me.Controls.Add(Me.FrmPrevod_Fill_Panel)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "FrmPrevod"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Skladový převod"
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSkladZdroj, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDruhVydeje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboSkladCil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDruhPrijmu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmPrevod_Fill_Panel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.UltraTabPageControl21.ResumeLayout(False)
        Me.UltraTabPageControl21.PerformLayout()
        CType(Me.CboDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatele_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MenuSplitterH1 As Ixleza.Controls.MenuSplitterH
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents FrmPrevod_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents Label21 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl23 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnCisDokDod3 As Ixleza.Controls.IStandardButton
    Friend WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisDokDod2 As Ixleza.Controls.IStandardButton
    Friend WithEvents CboDokladDodavatele_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisDokDod1 As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtDokladDodavatele_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtDokladDodavatele_3 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label24 As Ixleza.Controls.ILabel
    Friend WithEvents CboDokladDodavatele_3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokladDodavatele_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label25 As Ixleza.Controls.ILabel
    Friend WithEvents TxtDokladDodavatele_2 As Ixleza.Controls.ITextEditor
    Friend WithEvents btnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents btnPhase1 As Ixleza.Controls.IStandardButton
    Friend WithEvents btnPhase2 As Ixleza.Controls.IStandardButton
    Friend WithEvents lblStavPrevodu As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents btnOnePhase As Ixleza.Controls.IStandardButton
    Friend WithEvents btnKorekce As Ixleza.Controls.IStandardButton
    Friend WithEvents LblDatum As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Synaptic_Prevod_Polozky1 As Synaptic_Prevod_Polozky
    Public WithEvents CboSkladZdroj As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboSkladCil As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents CboDruhVydeje As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents CboDruhPrijmu As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
