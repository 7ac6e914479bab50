<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_Kontakt
    Inherits Ixleza.Controls.IForm

    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents chkTechnicky As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkAdministrativa As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkObchod As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents cboTypZakladni As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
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
  Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
  Friend WithEvents Label2 As Ixleza.Controls.ILabel
  Friend WithEvents Label3 As Ixleza.Controls.ILabel
  Friend WithEvents ChkHlavni As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents BtnCisTypKont As Ixleza.Controls.IStandardButton
  Friend WithEvents Add_Kontakt_Fill_Panel As System.Windows.Forms.Panel
  Friend WithEvents CboTypKontaktu As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents cboKontakt As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents Label4 As Ixleza.Controls.ILabel
  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim UltraLabel1Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraLabel2Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_Kontakt))
    Dim ILabel1Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim UltraLabel6Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.BtnStorno = New Ixleza.Controls.IStandardButton
    Me.BtnOK = New Ixleza.Controls.IStandardButton
    Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
    Me.Label2 = New Ixleza.Controls.ILabel
    Me.Label3 = New Ixleza.Controls.ILabel
    Me.ChkHlavni = New Ixleza.Controls.IStandardCheckBox
    Me.BtnCisTypKont = New Ixleza.Controls.IStandardButton
    Me.Label4 = New Ixleza.Controls.ILabel
    Me.Add_Kontakt_Fill_Panel = New System.Windows.Forms.Panel
    Me.cboTypZakladni = New Infragistics.Win.UltraWinEditors.UltraComboEditor
    Me.ILabel1 = New Ixleza.Controls.ILabel
    Me.chkTechnicky = New Ixleza.Controls.IStandardCheckBox
    Me.chkAdministrativa = New Ixleza.Controls.IStandardCheckBox
    Me.chkObchod = New Ixleza.Controls.IStandardCheckBox
    Me.cboKontakt = New Infragistics.Win.UltraWinEditors.UltraComboEditor
    Me.CboTypKontaktu = New Infragistics.Win.UltraWinEditors.UltraComboEditor
    Me.Panel8 = New System.Windows.Forms.Panel
    Me.UltraLabel6 = New Ixleza.Controls.ILabel
    CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ChkHlavni, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Add_Kontakt_Fill_Panel.SuspendLayout()
    CType(Me.cboTypZakladni, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.chkTechnicky, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.chkAdministrativa, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.chkObchod, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cboKontakt, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CboTypKontaktu, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel8.SuspendLayout()
    Me.SuspendLayout()
    '
    'BtnStorno
    '
    Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.BtnStorno.AutoTranslate = True
    Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.BtnStorno.ForeColor = System.Drawing.Color.Black
    Me.BtnStorno.Location = New System.Drawing.Point(540, 10)
    Me.BtnStorno.Name = "BtnStorno"
    Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
    Me.BtnStorno.TabIndex = 1
    Me.BtnStorno.Tag = "<LS:172#>"
    Me.BtnStorno.Text = "Storno"
    '
    'BtnOK
    '
    Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.BtnOK.AutoTranslate = True
    Me.BtnOK.ForeColor = System.Drawing.Color.Black
    Me.BtnOK.Location = New System.Drawing.Point(462, 10)
    Me.BtnOK.Name = "BtnOK"
    Me.BtnOK.Size = New System.Drawing.Size(72, 25)
    Me.BtnOK.TabIndex = 0
    Me.BtnOK.Tag = "<LS:171#>"
    Me.BtnOK.Text = "Uložit"
    '
    'TxtPoznamka
    '
    Me.TxtPoznamka.AutoTranslate = True
    Me.TxtPoznamka.Location = New System.Drawing.Point(206, 91)
    Me.TxtPoznamka.Multiline = True
    Me.TxtPoznamka.Name = "TxtPoznamka"
    Me.TxtPoznamka.Size = New System.Drawing.Size(343, 50)
    Me.TxtPoznamka.TabIndex = 2
    '
    'Label2
    '
    UltraLabel1Appearance.TextHAlignAsString = "Right"
    UltraLabel1Appearance.TextVAlignAsString = "Middle"
    Me.Label2.Appearance = UltraLabel1Appearance
    Me.Label2.AutoTranslate = True
    Me.Label2.Location = New System.Drawing.Point(14, 69)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(188, 16)
    Me.Label2.TabIndex = 19
    Me.Label2.Tag = "<LS:167#>"
    Me.Label2.Text = "Kontakt :"
    '
    'Label3
    '
    UltraLabel2Appearance.TextHAlignAsString = "Right"
    UltraLabel2Appearance.TextVAlignAsString = "Middle"
    Me.Label3.Appearance = UltraLabel2Appearance
    Me.Label3.AutoTranslate = True
    Me.Label3.Location = New System.Drawing.Point(12, 91)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(190, 16)
    Me.Label3.TabIndex = 20
    Me.Label3.Tag = "<LS:168#>"
    Me.Label3.Text = "Poznámka :"
    '
    'ChkHlavni
    '
    Me.ChkHlavni.AutoTranslate = True
    Me.ChkHlavni.Location = New System.Drawing.Point(206, 147)
    Me.ChkHlavni.Name = "ChkHlavni"
    Me.ChkHlavni.Size = New System.Drawing.Size(280, 16)
    Me.ChkHlavni.TabIndex = 3
    Me.ChkHlavni.Tag = "<LS:169#>"
    Me.ChkHlavni.Text = "Hlavní kontakt (použít při tisku atd.)"
    '
    'BtnCisTypKont
    '
    Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
    Me.BtnCisTypKont.Appearance = Appearance3
    Me.BtnCisTypKont.AutoTranslate = True
    Me.BtnCisTypKont.ForeColor = System.Drawing.Color.Black
    Me.BtnCisTypKont.Location = New System.Drawing.Point(555, 47)
    Me.BtnCisTypKont.Name = "BtnCisTypKont"
    Me.BtnCisTypKont.Size = New System.Drawing.Size(24, 21)
    Me.BtnCisTypKont.TabIndex = 204
    Me.BtnCisTypKont.TabStop = False
    '
    'Label4
    '
    Me.Label4.AutoTranslate = True
    Me.Label4.Location = New System.Drawing.Point(206, 170)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(288, 44)
    Me.Label4.TabIndex = 205
    Me.Label4.Tag = ""
    Me.Label4.Text = "Informace : Telefonní čísla je potřeba uvádět včetně mezinárodního telefonního pře" & _
        "dčíslí (prefixu)"
    '
    'Add_Kontakt_Fill_Panel
    '
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.cboTypZakladni)
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.ILabel1)
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.chkTechnicky)
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.chkAdministrativa)
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.chkObchod)
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.cboKontakt)
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.CboTypKontaktu)
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.Label4)
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.BtnCisTypKont)
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.ChkHlavni)
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.TxtPoznamka)
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.Label3)
    Me.Add_Kontakt_Fill_Panel.Controls.Add(Me.Label2)
    Me.Add_Kontakt_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
    Me.Add_Kontakt_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
    Me.Add_Kontakt_Fill_Panel.Location = New System.Drawing.Point(0, 0)
    Me.Add_Kontakt_Fill_Panel.Name = "Add_Kontakt_Fill_Panel"
    Me.Add_Kontakt_Fill_Panel.Size = New System.Drawing.Size(621, 326)
    Me.Add_Kontakt_Fill_Panel.TabIndex = 0
    '
    'cboTypZakladni
    '
    Me.cboTypZakladni.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
    Me.cboTypZakladni.Location = New System.Drawing.Point(206, 22)
    Me.cboTypZakladni.MaxDropDownItems = 20
    Me.cboTypZakladni.Name = "cboTypZakladni"
    Me.cboTypZakladni.Size = New System.Drawing.Size(343, 21)
    Me.cboTypZakladni.TabIndex = 206
    '
    'ILabel1
    '
    ILabel1Appearance.TextHAlignAsString = "Right"
    ILabel1Appearance.TextVAlignAsString = "Middle"
    Me.ILabel1.Appearance = ILabel1Appearance
    Me.ILabel1.AutoTranslate = True
    Me.ILabel1.Location = New System.Drawing.Point(12, 24)
    Me.ILabel1.Name = "ILabel1"
    Me.ILabel1.Size = New System.Drawing.Size(190, 16)
    Me.ILabel1.TabIndex = 207
    Me.ILabel1.Tag = "<LS:166#>"
    Me.ILabel1.Text = "Typ kontaktu :"
    '
    'chkTechnicky
    '
    Me.chkTechnicky.AutoTranslate = True
    Me.chkTechnicky.Location = New System.Drawing.Point(206, 264)
    Me.chkTechnicky.Name = "chkTechnicky"
    Me.chkTechnicky.Size = New System.Drawing.Size(280, 16)
    Me.chkTechnicky.TabIndex = 6
    Me.chkTechnicky.Tag = ""
    Me.chkTechnicky.Text = "Technický"
    '
    'chkAdministrativa
    '
    Me.chkAdministrativa.AutoTranslate = True
    Me.chkAdministrativa.Location = New System.Drawing.Point(206, 242)
    Me.chkAdministrativa.Name = "chkAdministrativa"
    Me.chkAdministrativa.Size = New System.Drawing.Size(280, 16)
    Me.chkAdministrativa.TabIndex = 5
    Me.chkAdministrativa.Tag = ""
    Me.chkAdministrativa.Text = "Administrativní"
    '
    'chkObchod
    '
    Me.chkObchod.AutoTranslate = True
    Me.chkObchod.Location = New System.Drawing.Point(206, 220)
    Me.chkObchod.Name = "chkObchod"
    Me.chkObchod.Size = New System.Drawing.Size(280, 16)
    Me.chkObchod.TabIndex = 4
    Me.chkObchod.Tag = ""
    Me.chkObchod.Text = "Obchodní"
    '
    'cboKontakt
    '
    Me.cboKontakt.Location = New System.Drawing.Point(206, 68)
    Me.cboKontakt.Name = "cboKontakt"
    Me.cboKontakt.Size = New System.Drawing.Size(343, 21)
    Me.cboKontakt.TabIndex = 1
    '
    'CboTypKontaktu
    '
    Me.CboTypKontaktu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
    Me.CboTypKontaktu.Location = New System.Drawing.Point(206, 45)
    Me.CboTypKontaktu.MaxDropDownItems = 20
    Me.CboTypKontaktu.Name = "CboTypKontaktu"
    Me.CboTypKontaktu.Size = New System.Drawing.Size(343, 21)
    Me.CboTypKontaktu.TabIndex = 0
    '
    'Panel8
    '
    Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
    Me.Panel8.Controls.Add(Me.UltraLabel6)
    Me.Panel8.Controls.Add(Me.BtnStorno)
    Me.Panel8.Controls.Add(Me.BtnOK)
    Me.Panel8.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.Panel8.Location = New System.Drawing.Point(0, 326)
    Me.Panel8.Name = "Panel8"
    Me.Panel8.Size = New System.Drawing.Size(621, 44)
    Me.Panel8.TabIndex = 0
    '
    'UltraLabel6
    '
    UltraLabel6Appearance.BackColor = System.Drawing.Color.DeepSkyBlue
    UltraLabel6Appearance.BackColor2 = System.Drawing.Color.SteelBlue
    UltraLabel6Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
    Me.UltraLabel6.Appearance = UltraLabel6Appearance
    Me.UltraLabel6.AutoTranslate = True
    Me.UltraLabel6.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
    Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
    Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
    Me.UltraLabel6.Name = "UltraLabel6"
    Me.UltraLabel6.Size = New System.Drawing.Size(621, 1)
    Me.UltraLabel6.TabIndex = 9
    Me.UltraLabel6.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraLabel6.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'Add_Kontakt
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackColor = System.Drawing.Color.WhiteSmoke
    Me.CancelButton = Me.BtnStorno
    Me.ClientSize = New System.Drawing.Size(621, 370)
    Me.Controls.Add(Me.Add_Kontakt_Fill_Panel)
    Me.Controls.Add(Me.Panel8)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "Add_Kontakt"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Kontakt"
    CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ChkHlavni, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Add_Kontakt_Fill_Panel.ResumeLayout(False)
    Me.Add_Kontakt_Fill_Panel.PerformLayout()
    CType(Me.cboTypZakladni, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkTechnicky, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkAdministrativa, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.chkObchod, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cboKontakt, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CboTypKontaktu, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel8.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
End Class
