<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Add_IndivCena
    Inherits Ixleza.Controls.IForm

    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents CtlProductGroup1 As Global.Core.ctlProductGroup
    Friend WithEvents chkJedenDodavatel As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents chkVypnoutMinMarzi As Ixleza.Controls.IStandardCheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents nm_Cena As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents LblRabatZakaznika As Ixleza.Controls.ILabel
    Friend WithEvents LblCenaZakaznika As Ixleza.Controls.ILabel
    Friend WithEvents lbl_PultovaCena As Ixleza.Controls.ILabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_PultovaCena = New Ixleza.Controls.ILabel
        Me.LblCenaZakaznika = New Ixleza.Controls.ILabel
        Me.LblRabatZakaznika = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.nm_Cena = New Ixleza.Controls.INumericEditor
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.CtlProductGroup1 = New Global.Core.ctlProductGroup
        Me.chkJedenDodavatel = New Ixleza.Controls.IStandardCheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.chkVypnoutMinMarzi = New Ixleza.Controls.IStandardCheckBox
        CType(Me.nm_Cena, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkJedenDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkVypnoutMinMarzi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_PultovaCena
        '
        Appearance15.FontData.SizeInPoints = 14.0!
        Appearance15.TextHAlignAsString = "Right"
        Me.lbl_PultovaCena.Appearance = Appearance15
        Me.lbl_PultovaCena.AutoTranslate = True
        Me.lbl_PultovaCena.Location = New System.Drawing.Point(343, 119)
        Me.lbl_PultovaCena.Name = "lbl_PultovaCena"
        Me.lbl_PultovaCena.Size = New System.Drawing.Size(145, 30)
        Me.lbl_PultovaCena.TabIndex = 218
        Me.lbl_PultovaCena.Text = "0 000 000.00"
        '
        'LblCenaZakaznika
        '
        Appearance18.FontData.SizeInPoints = 14.0!
        Appearance18.TextHAlignAsString = "Right"
        Me.LblCenaZakaznika.Appearance = Appearance18
        Me.LblCenaZakaznika.AutoTranslate = True
        Me.LblCenaZakaznika.Location = New System.Drawing.Point(343, 150)
        Me.LblCenaZakaznika.Name = "LblCenaZakaznika"
        Me.LblCenaZakaznika.Size = New System.Drawing.Size(145, 30)
        Me.LblCenaZakaznika.TabIndex = 217
        Me.LblCenaZakaznika.Text = "0 000 000.00"
        '
        'LblRabatZakaznika
        '
        Appearance19.FontData.SizeInPoints = 14.0!
        Appearance19.TextHAlignAsString = "Right"
        Me.LblRabatZakaznika.Appearance = Appearance19
        Me.LblRabatZakaznika.AutoTranslate = True
        Me.LblRabatZakaznika.Location = New System.Drawing.Point(343, 216)
        Me.LblRabatZakaznika.Name = "LblRabatZakaznika"
        Me.LblRabatZakaznika.Size = New System.Drawing.Size(145, 25)
        Me.LblRabatZakaznika.TabIndex = 216
        Me.LblRabatZakaznika.Text = "00 %"
        '
        'Label4
        '
        Appearance20.FontData.SizeInPoints = 10.0!
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance20
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(12, 216)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(325, 25)
        Me.Label4.TabIndex = 215
        Me.Label4.Tag = "<LS:536#>"
        Me.Label4.Text = "Rabat zákazníka z pultové ceny :"
        '
        'Label2
        '
        Appearance21.FontData.SizeInPoints = 10.0!
        Appearance21.TextHAlignAsString = "Right"
        Appearance21.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance21
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(12, 119)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(325, 30)
        Me.Label2.TabIndex = 213
        Me.Label2.Tag = "<LS:534#>"
        Me.Label2.Text = "Pultová cena bez DPH :"
        '
        'nm_Cena
        '
        Me.nm_Cena.AcceptNegative = False
        Appearance22.FontData.SizeInPoints = 14.0!
        Me.nm_Cena.Appearance = Appearance22
        Me.nm_Cena.AutoRound = False
        Me.nm_Cena.AutoTranslate = True
        Me.nm_Cena.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nm_Cena.FormatString = "## ### ##0.00"
        Me.nm_Cena.IsCurrencyEditor = False
        Me.nm_Cena.Location = New System.Drawing.Point(343, 181)
        Me.nm_Cena.MaskInput = "nnnnnnnn.nn"
        Me.nm_Cena.Name = "nm_Cena"
        Me.nm_Cena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena.Size = New System.Drawing.Size(145, 29)
        Me.nm_Cena.TabIndex = 212
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(561, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 210
        Me.BtnStorno.Tag = ""
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(483, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 209
        Me.BtnOK.Tag = ""
        Me.BtnOK.Text = "Uložit"
        '
        'Label3
        '
        Appearance23.FontData.SizeInPoints = 10.0!
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance23
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(12, 150)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(325, 30)
        Me.Label3.TabIndex = 214
        Me.Label3.Tag = "<LS:535#>"
        Me.Label3.Text = "Cena na zákazníka bez DPH :"
        '
        'Label1
        '
        Appearance24.FontData.SizeInPoints = 10.0!
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance24
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(12, 181)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(325, 29)
        Me.Label1.TabIndex = 219
        Me.Label1.Tag = "<LS:533#>"
        Me.Label1.Text = "Individuální cen zákazníka :"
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
        Me.CtlProductGroup1.Location = New System.Drawing.Point(12, 49)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(615, 55)
        Me.CtlProductGroup1.TabIndex = 220
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'chkJedenDodavatel
        '
        Me.chkJedenDodavatel.AutoTranslate = True
        Me.chkJedenDodavatel.Location = New System.Drawing.Point(12, 12)
        Me.chkJedenDodavatel.Name = "chkJedenDodavatel"
        Me.chkJedenDodavatel.Size = New System.Drawing.Size(615, 31)
        Me.chkJedenDodavatel.TabIndex = 221
        Me.chkJedenDodavatel.Text = "Omezit zvláštní cenu na konkrétního dodavatele položky"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.UltraLabel2)
        Me.Panel1.Controls.Add(Me.BtnStorno)
        Me.Panel1.Controls.Add(Me.BtnOK)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 332)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(643, 44)
        Me.Panel1.TabIndex = 360
        '
        'UltraLabel2
        '
        Appearance4.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance4.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel2.Appearance = Appearance4
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(643, 1)
        Me.UltraLabel2.TabIndex = 9
        Me.UltraLabel2.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'chkVypnoutMinMarzi
        '
        Me.chkVypnoutMinMarzi.AutoTranslate = True
        Me.chkVypnoutMinMarzi.Location = New System.Drawing.Point(12, 295)
        Me.chkVypnoutMinMarzi.Name = "chkVypnoutMinMarzi"
        Me.chkVypnoutMinMarzi.Size = New System.Drawing.Size(410, 31)
        Me.chkVypnoutMinMarzi.TabIndex = 222
        Me.chkVypnoutMinMarzi.Text = "Nekontrolovat minimální marži"
        '
        'Add_IndivCena
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(643, 376)
        Me.Controls.Add(Me.chkVypnoutMinMarzi)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkJedenDodavatel)
        Me.Controls.Add(Me.CtlProductGroup1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl_PultovaCena)
        Me.Controls.Add(Me.LblCenaZakaznika)
        Me.Controls.Add(Me.LblRabatZakaznika)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.nm_Cena)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Add_IndivCena"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Individuální cena/sleva"
        CType(Me.nm_Cena, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkJedenDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkVypnoutMinMarzi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
