Partial Class Add_MnozstevSleva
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_MnozstevSleva))
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.nm_Od = New Ixleza.Controls.INumericEditor()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.nm_Do = New Ixleza.Controls.INumericEditor()
        Me.nm_Sleva = New Ixleza.Controls.INumericEditor()
        Me.OptSleva = New Ixleza.Controls.IStandardOption()
        Me.OptCena = New Ixleza.Controls.IStandardOption()
        Me.nm_Cena = New Ixleza.Controls.INumericEditor()
        Me.lbl_PultovaCena = New Ixleza.Controls.ILabel()
        Me.LblCenaZakaznika = New Ixleza.Controls.ILabel()
        Me.LblRabatZakaznika = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        CType(Me.nm_Od, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Do, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Sleva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'nm_Od
        '
        Me.nm_Od.AutoSize = False
        Me.nm_Od.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Od.FormatString = "####0"
        Me.nm_Od.Location = New System.Drawing.Point(114, 12)
        Me.nm_Od.MaskInput = "nnnnn"
        Me.nm_Od.Name = "nm_Od"
        Me.nm_Od.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Od.Size = New System.Drawing.Size(96, 20)
        Me.nm_Od.TabIndex = 226
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(326, 164)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 225
        Me.BtnStorno.Tag = "<LS:519#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = CType(1, Infragistics.Win.HAlign)
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(230, 164)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 224
        Me.BtnOK.Tag = "<LS:518#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Label1
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance28
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 18)
        Me.Label1.TabIndex = 227
        Me.Label1.Tag = "<LS:511#>"
        Me.Label1.Text = "Množství od :"
        '
        'Label2
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance29
        Me.Label2.Location = New System.Drawing.Point(214, 14)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 18)
        Me.Label2.TabIndex = 228
        Me.Label2.Tag = "<LS:512#>"
        Me.Label2.Text = "Množství do :"
        '
        'nm_Do
        '
        Me.nm_Do.AutoSize = False
        Me.nm_Do.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Do.FormatString = "####0"
        Me.nm_Do.Location = New System.Drawing.Point(316, 12)
        Me.nm_Do.MaskInput = "nnnnn"
        Me.nm_Do.Name = "nm_Do"
        Me.nm_Do.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Do.Size = New System.Drawing.Size(96, 20)
        Me.nm_Do.TabIndex = 229
        '
        'nm_Sleva
        '
        Me.nm_Sleva.AutoSize = False
        Me.nm_Sleva.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Sleva.FormatString = "## ### ##0.00"
        Me.nm_Sleva.Location = New System.Drawing.Point(316, 70)
        Me.nm_Sleva.MaskInput = "nnnnnnnn.nn"
        Me.nm_Sleva.Name = "nm_Sleva"
        Me.nm_Sleva.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Sleva.Size = New System.Drawing.Size(96, 20)
        Me.nm_Sleva.TabIndex = 233
        '
        'OptSleva
        '
        Me.OptSleva.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptSleva.Location = New System.Drawing.Point(122, 72)
        Me.OptSleva.Name = "OptSleva"
        Me.OptSleva.Size = New System.Drawing.Size(192, 18)
        Me.OptSleva.TabIndex = 232
        Me.OptSleva.Tag = "<LS:514#>"
        Me.OptSleva.Text = "Individuální sleva :"
        '
        'OptCena
        '
        Me.OptCena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OptCena.Checked = True
        Me.OptCena.Location = New System.Drawing.Point(124, 48)
        Me.OptCena.Name = "OptCena"
        Me.OptCena.Size = New System.Drawing.Size(190, 20)
        Me.OptCena.TabIndex = 231
        Me.OptCena.TabStop = True
        Me.OptCena.Tag = "<LS:513#>"
        Me.OptCena.Text = "Individuální cena zákazníka :"
        '
        'nm_Cena
        '
        Me.nm_Cena.AutoSize = False
        Me.nm_Cena.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.nm_Cena.FormatString = "## ### ##0.00"
        Me.nm_Cena.Location = New System.Drawing.Point(316, 48)
        Me.nm_Cena.MaskInput = "nnnnnnnn.nn"
        Me.nm_Cena.Name = "nm_Cena"
        Me.nm_Cena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena.Size = New System.Drawing.Size(96, 20)
        Me.nm_Cena.TabIndex = 230
        '
        'lbl_PultovaCena
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.lbl_PultovaCena.Appearance = Appearance30
        Me.lbl_PultovaCena.Location = New System.Drawing.Point(318, 96)
        Me.lbl_PultovaCena.Name = "lbl_PultovaCena"
        Me.lbl_PultovaCena.Size = New System.Drawing.Size(94, 18)
        Me.lbl_PultovaCena.TabIndex = 239
        Me.lbl_PultovaCena.Text = "0 000 000.00"
        '
        'LblCenaZakaznika
        '
        Appearance31.TextHAlignAsString = "Right"
        Me.LblCenaZakaznika.Appearance = Appearance31
        Me.LblCenaZakaznika.Location = New System.Drawing.Point(318, 116)
        Me.LblCenaZakaznika.Name = "LblCenaZakaznika"
        Me.LblCenaZakaznika.Size = New System.Drawing.Size(94, 18)
        Me.LblCenaZakaznika.TabIndex = 238
        Me.LblCenaZakaznika.Text = "0 000 000.00"
        '
        'LblRabatZakaznika
        '
        Appearance32.TextHAlignAsString = "Right"
        Me.LblRabatZakaznika.Appearance = Appearance32
        Me.LblRabatZakaznika.Location = New System.Drawing.Point(318, 136)
        Me.LblRabatZakaznika.Name = "LblRabatZakaznika"
        Me.LblRabatZakaznika.Size = New System.Drawing.Size(94, 18)
        Me.LblRabatZakaznika.TabIndex = 237
        Me.LblRabatZakaznika.Text = "00 %"
        '
        'Label4
        '
        Appearance33.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance33
        Me.Label4.Location = New System.Drawing.Point(122, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(194, 18)
        Me.Label4.TabIndex = 236
        Me.Label4.Tag = "<LS:517#>"
        Me.Label4.Text = "Rabat zákazníka z pultové ceny :"
        '
        'Label3
        '
        Appearance34.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance34
        Me.Label3.Location = New System.Drawing.Point(122, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(194, 18)
        Me.Label3.TabIndex = 235
        Me.Label3.Tag = "<LS:516#>"
        Me.Label3.Text = "Cena na zákazníka bez DPH :"
        '
        'Label5
        '
        Appearance35.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance35
        Me.Label5.Location = New System.Drawing.Point(122, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(194, 18)
        Me.Label5.TabIndex = 234
        Me.Label5.Tag = "<LS:515#>"
        Me.Label5.Text = "Pultová cena bez DPH :"
        '
        'Add_MnozstevSleva
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(420, 198)
        Me.Controls.Add(Me.lbl_PultovaCena)
        Me.Controls.Add(Me.LblCenaZakaznika)
        Me.Controls.Add(Me.LblRabatZakaznika)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.nm_Sleva)
        Me.Controls.Add(Me.nm_Cena)
        Me.Controls.Add(Me.nm_Do)
        Me.Controls.Add(Me.nm_Od)
        Me.Controls.Add(Me.OptSleva)
        Me.Controls.Add(Me.OptCena)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.BtnStorno)
        Me.Controls.Add(Me.BtnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Add_MnozstevSleva"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Množstevní sleva"
        CType(Me.nm_Od, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Do, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Sleva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents OptSleva As Ixleza.Controls.IStandardOption
    Friend WithEvents OptCena As Ixleza.Controls.IStandardOption
    Friend WithEvents nm_Cena As Ixleza.Controls.INumericEditor
    Friend WithEvents lbl_PultovaCena As Ixleza.Controls.ILabel
    Friend WithEvents LblCenaZakaznika As Ixleza.Controls.ILabel
    Friend WithEvents LblRabatZakaznika As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Od As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Do As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva As Ixleza.Controls.INumericEditor
End Class
