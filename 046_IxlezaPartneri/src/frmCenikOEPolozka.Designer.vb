<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCenikOEPolozka
    Inherits Ixleza.Controls.NForm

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
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TxtOECislo = New Ixleza.Controls.ITextEditor
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.lblMena = New Ixleza.Controls.ILabel
        Me.nmCenaNakup1 = New Ixleza.Controls.INumericEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.nmCenaNakup2 = New Ixleza.Controls.INumericEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.nmCenaProdej = New Ixleza.Controls.INumericEditor
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.lblMena2 = New Ixleza.Controls.ILabel
        Me.lblMena3 = New Ixleza.Controls.ILabel
        Me.txtVyrobce = New Ixleza.Controls.ITextEditor
        Me.txtNazev = New Ixleza.Controls.ITextEditor
        Me.txtSkupina = New Ixleza.Controls.ITextEditor
        Me.txtPodskupina = New Ixleza.Controls.ITextEditor
        Me.txtSortiment = New Ixleza.Controls.ITextEditor
        CType(Me.TxtOECislo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenaNakup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenaNakup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmCenaProdej, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVyrobce, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPodskupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSortiment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtOECislo
        '
        Appearance1.FontData.SizeInPoints = 14
        Me.TxtOECislo.Appearance = Appearance1
        Me.TxtOECislo.AutoSize = False
        Me.TxtOECislo.AutoTranslate = True
        Me.TxtOECislo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtOECislo.Location = New System.Drawing.Point(170, 36)
        Me.TxtOECislo.MaxLength = 20
        Me.TxtOECislo.Name = "TxtOECislo"
        Me.TxtOECislo.Size = New System.Drawing.Size(252, 33)
        Me.TxtOECislo.TabIndex = 0
        Me.TxtOECislo.Text = "00000000000000000000"
        '
        'Label9
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance8
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(12, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(156, 33)
        Me.Label9.TabIndex = 496
        Me.Label9.Tag = ""
        Me.Label9.Text = "OE číslo:"
        '
        'lblMena
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance9
        Me.lblMena.AutoTranslate = True
        Me.lblMena.Location = New System.Drawing.Point(294, 137)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(53, 22)
        Me.lblMena.TabIndex = 495
        Me.lblMena.Text = "---"
        '
        'nmCenaNakup1
        '
        Me.nmCenaNakup1.AcceptNegative = False
        Me.nmCenaNakup1.AutoRound = False
        Me.nmCenaNakup1.AutoSize = False
        Me.nmCenaNakup1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCenaNakup1.FormatString = "## ### ##0.000"
        Me.nmCenaNakup1.IsCurrencyEditor = False
        Me.nmCenaNakup1.Location = New System.Drawing.Point(170, 137)
        Me.nmCenaNakup1.MaskInput = "nnnnnnnn.nnn"
        Me.nmCenaNakup1.Name = "nmCenaNakup1"
        Me.nmCenaNakup1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenaNakup1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaNakup1.Size = New System.Drawing.Size(119, 22)
        Me.nmCenaNakup1.TabIndex = 3
        '
        'Label1
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance10
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(12, 137)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 22)
        Me.Label1.TabIndex = 494
        Me.Label1.Tag = ""
        Me.Label1.Text = "Nákupní cena 1:"
        '
        'nmCenaNakup2
        '
        Me.nmCenaNakup2.AcceptNegative = False
        Me.nmCenaNakup2.AutoRound = False
        Me.nmCenaNakup2.AutoSize = False
        Me.nmCenaNakup2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCenaNakup2.FormatString = "## ### ##0.000"
        Me.nmCenaNakup2.IsCurrencyEditor = False
        Me.nmCenaNakup2.Location = New System.Drawing.Point(170, 161)
        Me.nmCenaNakup2.MaskInput = "nnnnnnnn.nnn"
        Me.nmCenaNakup2.Name = "nmCenaNakup2"
        Me.nmCenaNakup2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenaNakup2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaNakup2.Size = New System.Drawing.Size(119, 22)
        Me.nmCenaNakup2.TabIndex = 4
        '
        'ILabel1
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance11
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(12, 161)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(156, 22)
        Me.ILabel1.TabIndex = 498
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Nákupní cena 2:"
        '
        'nmCenaProdej
        '
        Me.nmCenaProdej.AcceptNegative = False
        Me.nmCenaProdej.AutoRound = False
        Me.nmCenaProdej.AutoSize = False
        Me.nmCenaProdej.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nmCenaProdej.FormatString = "## ### ##0.000"
        Me.nmCenaProdej.IsCurrencyEditor = False
        Me.nmCenaProdej.Location = New System.Drawing.Point(170, 185)
        Me.nmCenaProdej.MaskInput = "nnnnnnnn.nnn"
        Me.nmCenaProdej.Name = "nmCenaProdej"
        Me.nmCenaProdej.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmCenaProdej.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmCenaProdej.Size = New System.Drawing.Size(119, 22)
        Me.nmCenaProdej.TabIndex = 5
        '
        'ILabel2
        '
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance12
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(12, 185)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(156, 22)
        Me.ILabel2.TabIndex = 500
        Me.ILabel2.Tag = ""
        Me.ILabel2.Text = "Doporučená prodejní cena:"
        '
        'lblMena2
        '
        Appearance74.TextHAlignAsString = "Left"
        Appearance74.TextVAlignAsString = "Middle"
        Me.lblMena2.Appearance = Appearance74
        Me.lblMena2.AutoTranslate = True
        Me.lblMena2.Location = New System.Drawing.Point(294, 161)
        Me.lblMena2.Name = "lblMena2"
        Me.lblMena2.Size = New System.Drawing.Size(53, 22)
        Me.lblMena2.TabIndex = 501
        Me.lblMena2.Text = "---"
        '
        'lblMena3
        '
        Appearance75.TextHAlignAsString = "Left"
        Appearance75.TextVAlignAsString = "Middle"
        Me.lblMena3.Appearance = Appearance75
        Me.lblMena3.AutoTranslate = True
        Me.lblMena3.Location = New System.Drawing.Point(294, 185)
        Me.lblMena3.Name = "lblMena3"
        Me.lblMena3.Size = New System.Drawing.Size(53, 22)
        Me.lblMena3.TabIndex = 502
        Me.lblMena3.Text = "---"
        '
        'txtVyrobce
        '
        Appearance76.FontData.SizeInPoints = 14
        Me.txtVyrobce.Appearance = Appearance76
        Me.txtVyrobce.AutoSize = False
        Me.txtVyrobce.AutoTranslate = True
        Me.txtVyrobce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtVyrobce.Location = New System.Drawing.Point(428, 36)
        Me.txtVyrobce.MaxLength = 50
        Me.txtVyrobce.Name = "txtVyrobce"
        Me.txtVyrobce.NullText = "OE výrobce"
        Appearance4.FontData.SizeInPoints = 10
        Appearance4.ForeColor = System.Drawing.Color.Silver
        Me.txtVyrobce.NullTextAppearance = Appearance4
        Me.txtVyrobce.Size = New System.Drawing.Size(285, 33)
        Me.txtVyrobce.TabIndex = 1
        '
        'txtNazev
        '
        Appearance3.FontData.SizeInPoints = 14
        Me.txtNazev.Appearance = Appearance3
        Me.txtNazev.AutoSize = False
        Me.txtNazev.AutoTranslate = True
        Me.txtNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtNazev.Location = New System.Drawing.Point(170, 75)
        Me.txtNazev.MaxLength = 100
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.NullText = "OE název"
        Appearance96.FontData.SizeInPoints = 10
        Appearance96.ForeColor = System.Drawing.Color.Silver
        Me.txtNazev.NullTextAppearance = Appearance96
        Me.txtNazev.Size = New System.Drawing.Size(543, 25)
        Me.txtNazev.TabIndex = 2
        '
        'txtSkupina
        '
        Appearance14.FontData.SizeInPoints = 14
        Me.txtSkupina.Appearance = Appearance14
        Me.txtSkupina.AutoSize = False
        Me.txtSkupina.AutoTranslate = True
        Me.txtSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtSkupina.Location = New System.Drawing.Point(170, 106)
        Me.txtSkupina.MaxLength = 50
        Me.txtSkupina.Name = "txtSkupina"
        Me.txtSkupina.NullText = "Skupina"
        Appearance20.FontData.SizeInPoints = 10
        Appearance20.ForeColor = System.Drawing.Color.Silver
        Me.txtSkupina.NullTextAppearance = Appearance20
        Me.txtSkupina.Size = New System.Drawing.Size(177, 25)
        Me.txtSkupina.TabIndex = 10003
        '
        'txtPodskupina
        '
        Appearance15.FontData.SizeInPoints = 14
        Me.txtPodskupina.Appearance = Appearance15
        Me.txtPodskupina.AutoSize = False
        Me.txtPodskupina.AutoTranslate = True
        Me.txtPodskupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPodskupina.Location = New System.Drawing.Point(353, 106)
        Me.txtPodskupina.MaxLength = 50
        Me.txtPodskupina.Name = "txtPodskupina"
        Me.txtPodskupina.NullText = "Podskupina"
        Appearance16.FontData.SizeInPoints = 10
        Appearance16.ForeColor = System.Drawing.Color.Silver
        Me.txtPodskupina.NullTextAppearance = Appearance16
        Me.txtPodskupina.Size = New System.Drawing.Size(177, 25)
        Me.txtPodskupina.TabIndex = 10004
        '
        'txtSortiment
        '
        Appearance17.FontData.SizeInPoints = 14
        Me.txtSortiment.Appearance = Appearance17
        Me.txtSortiment.AutoSize = False
        Me.txtSortiment.AutoTranslate = True
        Me.txtSortiment.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtSortiment.Location = New System.Drawing.Point(536, 106)
        Me.txtSortiment.MaxLength = 50
        Me.txtSortiment.Name = "txtSortiment"
        Me.txtSortiment.NullText = "Sortiment"
        Appearance18.FontData.SizeInPoints = 10
        Appearance18.ForeColor = System.Drawing.Color.Silver
        Me.txtSortiment.NullTextAppearance = Appearance18
        Me.txtSortiment.Size = New System.Drawing.Size(177, 25)
        Me.txtSortiment.TabIndex = 10005
        '
        'frmCenikOEPolozka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(756, 343)
        Me.Controls.Add(Me.txtSortiment)
        Me.Controls.Add(Me.txtPodskupina)
        Me.Controls.Add(Me.txtSkupina)
        Me.Controls.Add(Me.txtNazev)
        Me.Controls.Add(Me.txtVyrobce)
        Me.Controls.Add(Me.lblMena3)
        Me.Controls.Add(Me.lblMena2)
        Me.Controls.Add(Me.nmCenaProdej)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.nmCenaNakup2)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.TxtOECislo)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblMena)
        Me.Controls.Add(Me.nmCenaNakup1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.LastControl = Me.nmCenaProdej
        Me.Name = "frmCenikOEPolozka"
        Me.Text = "Položka ceníku - OE díly"
        Me.Controls.SetChildIndex(Me.Label1, 0)
        Me.Controls.SetChildIndex(Me.nmCenaNakup1, 0)
        Me.Controls.SetChildIndex(Me.lblMena, 0)
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.TxtOECislo, 0)
        Me.Controls.SetChildIndex(Me.ILabel1, 0)
        Me.Controls.SetChildIndex(Me.nmCenaNakup2, 0)
        Me.Controls.SetChildIndex(Me.ILabel2, 0)
        Me.Controls.SetChildIndex(Me.nmCenaProdej, 0)
        Me.Controls.SetChildIndex(Me.lblMena2, 0)
        Me.Controls.SetChildIndex(Me.lblMena3, 0)
        Me.Controls.SetChildIndex(Me.txtVyrobce, 0)
        Me.Controls.SetChildIndex(Me.txtNazev, 0)
        Me.Controls.SetChildIndex(Me.txtSkupina, 0)
        Me.Controls.SetChildIndex(Me.txtPodskupina, 0)
        Me.Controls.SetChildIndex(Me.txtSortiment, 0)
        CType(Me.TxtOECislo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenaNakup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenaNakup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmCenaProdej, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVyrobce, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPodskupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSortiment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TxtOECislo As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents nmCenaNakup1 As Ixleza.Controls.INumericEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents nmCenaNakup2 As Ixleza.Controls.INumericEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmCenaProdej As Ixleza.Controls.INumericEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena3 As Ixleza.Controls.ILabel
    Friend WithEvents txtVyrobce As Ixleza.Controls.ITextEditor
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents txtSkupina As Ixleza.Controls.ITextEditor
    Friend WithEvents txtPodskupina As Ixleza.Controls.ITextEditor
    Friend WithEvents txtSortiment As Ixleza.Controls.ITextEditor
End Class
