<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Kontrola
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents btnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnPodpis As Ixleza.Controls.IStandardButton
    Friend WithEvents LblDatumPodpis As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatelPodpis As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents txtStav_Kontrolni As Ixleza.Controls.ITextEditor
    Friend WithEvents txtStav_Fyzicky As Ixleza.Controls.ITextEditor
    Friend WithEvents CboVysledky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnCis_Vysledky As Ixleza.Controls.IStandardButton
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents calDatum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents txtStav_Rozdil As Ixleza.Controls.ITextEditor
    Friend WithEvents Add_Kontrola_Fill_Panel As System.Windows.Forms.Panel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Kontrola))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.btnTisk = New Ixleza.Controls.IStandardButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.CboVysledky = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.BtnCis_Vysledky = New Ixleza.Controls.IStandardButton
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.txtStav_Rozdil = New Ixleza.Controls.ITextEditor
        Me.txtStav_Fyzicky = New Ixleza.Controls.ITextEditor
        Me.txtStav_Kontrolni = New Ixleza.Controls.ITextEditor
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.Label6 = New Ixleza.Controls.ILabel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPoznamka = New Ixleza.Controls.ITextEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.calDatum = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.BtnPodpis = New Ixleza.Controls.IStandardButton
        Me.LblDatumPodpis = New Ixleza.Controls.ILabel
        Me.LblUzivatelPodpis = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Add_Kontrola_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        CType(Me.CboVysledky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStav_Rozdil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStav_Fyzicky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStav_Kontrolni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.calDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Add_Kontrola_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(593, 277)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 295
        Me.BtnStorno.Tag = "<LS:13#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(499, 277)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 294
        Me.BtnOK.Tag = "<LS:12#>"
        Me.BtnOK.Text = "Uložit"
        '
        'btnTisk
        '
        Me.btnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnTisk.Appearance = Appearance2
        Me.btnTisk.AutoTranslate = True
        Me.btnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTisk.Location = New System.Drawing.Point(407, 277)
        Me.btnTisk.Name = "btnTisk"
        Me.btnTisk.ShowOutline = False
        Me.btnTisk.Size = New System.Drawing.Size(88, 28)
        Me.btnTisk.TabIndex = 299
        Me.btnTisk.Tag = "<LS:11#>"
        Me.btnTisk.Text = "Tisk"
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.CboVysledky)
        Me.Panel1.Controls.Add(Me.BtnCis_Vysledky)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtStav_Rozdil)
        Me.Panel1.Controls.Add(Me.txtStav_Fyzicky)
        Me.Panel1.Controls.Add(Me.txtStav_Kontrolni)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.calDatum)
        Me.Panel1.Location = New System.Drawing.Point(2, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(685, 272)
        Me.Panel1.TabIndex = 300
        '
        'CboVysledky
        '
        Me.CboVysledky.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.CboVysledky.Location = New System.Drawing.Point(164, 118)
        Me.CboVysledky.Name = "CboVysledky"
        Me.CboVysledky.Size = New System.Drawing.Size(484, 21)
        Me.CboVysledky.TabIndex = 290
        Me.CboVysledky.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnCis_Vysledky
        '
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.BtnCis_Vysledky.Appearance = Appearance3
        Me.BtnCis_Vysledky.AutoTranslate = True
        Me.BtnCis_Vysledky.ForeColor = System.Drawing.Color.Black
        Me.BtnCis_Vysledky.Location = New System.Drawing.Point(650, 116)
        Me.BtnCis_Vysledky.Name = "BtnCis_Vysledky"
        Me.BtnCis_Vysledky.ShowOutline = False
        Me.BtnCis_Vysledky.Size = New System.Drawing.Size(21, 22)
        Me.BtnCis_Vysledky.TabIndex = 289
        Me.BtnCis_Vysledky.TabStop = False
        '
        'Label4
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance4
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.SystemColors.ActiveBorder
        Me.Label4.Location = New System.Drawing.Point(4, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(156, 23)
        Me.Label4.TabIndex = 288
        Me.Label4.Tag = "<LS:6#>"
        Me.Label4.Text = "Výsledek kontroly :"
        '
        'txtStav_Rozdil
        '
        Me.txtStav_Rozdil.AutoTranslate = True
        Me.txtStav_Rozdil.Enabled = False
        Me.txtStav_Rozdil.Location = New System.Drawing.Point(164, 90)
        Me.txtStav_Rozdil.Name = "txtStav_Rozdil"
        Me.txtStav_Rozdil.Size = New System.Drawing.Size(152, 21)
        Me.txtStav_Rozdil.TabIndex = 287
        '
        'txtStav_Fyzicky
        '
        Me.txtStav_Fyzicky.AutoTranslate = True
        Me.txtStav_Fyzicky.Location = New System.Drawing.Point(164, 62)
        Me.txtStav_Fyzicky.Name = "txtStav_Fyzicky"
        Me.txtStav_Fyzicky.Size = New System.Drawing.Size(152, 21)
        Me.txtStav_Fyzicky.TabIndex = 286
        '
        'txtStav_Kontrolni
        '
        Me.txtStav_Kontrolni.AutoTranslate = True
        Me.txtStav_Kontrolni.Enabled = False
        Me.txtStav_Kontrolni.Location = New System.Drawing.Point(164, 34)
        Me.txtStav_Kontrolni.Name = "txtStav_Kontrolni"
        Me.txtStav_Kontrolni.Size = New System.Drawing.Size(152, 21)
        Me.txtStav_Kontrolni.TabIndex = 285
        '
        'Label7
        '
        Appearance5.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance5
        Me.Label7.AutoTranslate = True
        Me.Label7.Location = New System.Drawing.Point(4, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(158, 23)
        Me.Label7.TabIndex = 284
        Me.Label7.Tag = "<LS:5#>"
        Me.Label7.Text = "Rozdíl stavu pokladny :"
        '
        'Label6
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.Label6.Appearance = Appearance6
        Me.Label6.AutoTranslate = True
        Me.Label6.Location = New System.Drawing.Point(4, 60)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(156, 23)
        Me.Label6.TabIndex = 283
        Me.Label6.Tag = "<LS:4#>"
        Me.Label6.Text = "Fyzický stav pokladny :"
        '
        'Label5
        '
        Appearance7.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance7
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(4, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(156, 23)
        Me.Label5.TabIndex = 282
        Me.Label5.Tag = "<LS:3#>"
        Me.Label5.Text = "Kontrolní stav pokladny :"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPoznamka)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(670, 106)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = "<LS:7#>"
        Me.GroupBox1.Text = "Poznámka"
        '
        'txtPoznamka
        '
        Me.txtPoznamka.AutoTranslate = True
        Me.txtPoznamka.Location = New System.Drawing.Point(4, 16)
        Me.txtPoznamka.Multiline = True
        Me.txtPoznamka.Name = "txtPoznamka"
        Me.txtPoznamka.Size = New System.Drawing.Size(662, 86)
        Me.txtPoznamka.TabIndex = 0
        '
        'Label1
        '
        Appearance8.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance8
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Tag = "<LS:2#>"
        Me.Label1.Text = "Datum kontroly :"
        '
        'calDatum
        '
        Me.calDatum.Enabled = False
        Me.calDatum.Location = New System.Drawing.Point(162, 6)
        Me.calDatum.Name = "calDatum"
        Me.calDatum.NonAutoSizeHeight = 23
        Me.calDatum.Size = New System.Drawing.Size(154, 21)
        Me.calDatum.TabIndex = 0
        '
        'BtnPodpis
        '
        Me.BtnPodpis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnPodpis.Appearance = Appearance9
        Me.BtnPodpis.AutoTranslate = True
        Me.BtnPodpis.Location = New System.Drawing.Point(11, 278)
        Me.BtnPodpis.Name = "BtnPodpis"
        Me.BtnPodpis.ShowOutline = False
        Me.BtnPodpis.Size = New System.Drawing.Size(94, 28)
        Me.BtnPodpis.TabIndex = 315
        Me.BtnPodpis.Tag = "<LS:8#>"
        Me.BtnPodpis.Text = "Podepsat"
        '
        'LblDatumPodpis
        '
        Me.LblDatumPodpis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.TextHAlignAsString = "Left"
        Me.LblDatumPodpis.Appearance = Appearance10
        Me.LblDatumPodpis.AutoTranslate = True
        Me.LblDatumPodpis.Location = New System.Drawing.Point(239, 292)
        Me.LblDatumPodpis.Name = "LblDatumPodpis"
        Me.LblDatumPodpis.Size = New System.Drawing.Size(164, 14)
        Me.LblDatumPodpis.TabIndex = 322
        '
        'LblUzivatelPodpis
        '
        Me.LblUzivatelPodpis.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.TextHAlignAsString = "Left"
        Me.LblUzivatelPodpis.Appearance = Appearance11
        Me.LblUzivatelPodpis.AutoTranslate = True
        Me.LblUzivatelPodpis.Location = New System.Drawing.Point(239, 276)
        Me.LblUzivatelPodpis.Name = "LblUzivatelPodpis"
        Me.LblUzivatelPodpis.Size = New System.Drawing.Size(164, 14)
        Me.LblUzivatelPodpis.TabIndex = 321
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance12
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(107, 292)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(130, 14)
        Me.Label3.TabIndex = 320
        Me.Label3.Tag = "<LS:10#>"
        Me.Label3.Text = "Den :"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance13
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(107, 276)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(130, 14)
        Me.Label2.TabIndex = 319
        Me.Label2.Tag = "<LS:9#>"
        Me.Label2.Text = "Podepsáno uživatelem :"
        '
        'Add_Kontrola_Fill_Panel
        '
        Me.Add_Kontrola_Fill_Panel.Controls.Add(Me.LblDatumPodpis)
        Me.Add_Kontrola_Fill_Panel.Controls.Add(Me.LblUzivatelPodpis)
        Me.Add_Kontrola_Fill_Panel.Controls.Add(Me.Label3)
        Me.Add_Kontrola_Fill_Panel.Controls.Add(Me.Label2)
        Me.Add_Kontrola_Fill_Panel.Controls.Add(Me.BtnPodpis)
        Me.Add_Kontrola_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Add_Kontrola_Fill_Panel.Controls.Add(Me.btnTisk)
        Me.Add_Kontrola_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.Add_Kontrola_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.Add_Kontrola_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_Kontrola_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_Kontrola_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Add_Kontrola_Fill_Panel.Name = "Add_Kontrola_Fill_Panel"
        Me.Add_Kontrola_Fill_Panel.Size = New System.Drawing.Size(687, 311)
        Me.Add_Kontrola_Fill_Panel.TabIndex = 0
        '
        'Add_Kontrola
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(687, 311)
        Me.Controls.Add(Me.Add_Kontrola_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Add_Kontrola"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:1#>"
        Me.Text = "Kontrola pokladní knihy"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.CboVysledky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStav_Rozdil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStav_Fyzicky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStav_Kontrolni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.txtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.calDatum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Add_Kontrola_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
