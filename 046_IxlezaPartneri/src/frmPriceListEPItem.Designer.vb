<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPriceListEPItem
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.txtNazev = New Ixleza.Controls.ITextEditor
        Me.nmMinOdber = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtPrefix = New Ixleza.Controls.ITextEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.txtZnacka = New Ixleza.Controls.ITextEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.TxtCiziKod = New Ixleza.Controls.ITextEditor
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.nm_Cena = New Ixleza.Controls.INumericEditor
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.lblMena = New Ixleza.Controls.ILabel
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMinOdber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Cena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ILabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(12, 73)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(62, 21)
        Me.ILabel1.TabIndex = 507
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Název:"
        '
        'txtNazev
        '
        Me.txtNazev.AutoTranslate = True
        Me.txtNazev.Location = New System.Drawing.Point(76, 73)
        Me.txtNazev.MaxLength = 300
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.Size = New System.Drawing.Size(491, 21)
        Me.txtNazev.TabIndex = 2
        '
        'nmMinOdber
        '
        Me.nmMinOdber.FormatString = "#0.00"
        Me.nmMinOdber.Location = New System.Drawing.Point(350, 142)
        Me.nmMinOdber.MaskDisplayMode = Infragistics.Win.UltraWinMaskedEdit.MaskMode.Raw
        Me.nmMinOdber.MaskInput = "nnnnn.n"
        Me.nmMinOdber.MaxValue = 100000
        Me.nmMinOdber.MinValue = 0
        Me.nmMinOdber.Name = "nmMinOdber"
        Me.nmMinOdber.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmMinOdber.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMinOdber.Size = New System.Drawing.Size(82, 21)
        Me.nmMinOdber.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.nmMinOdber.SpinIncrement = 1
        Me.nmMinOdber.TabIndex = 4
        '
        'UltraLabel5
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance6
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.Location = New System.Drawing.Point(163, 146)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(181, 16)
        Me.UltraLabel5.TabIndex = 506
        Me.UltraLabel5.Tag = ""
        Me.UltraLabel5.Text = "Minimální odběrové množství:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.DarkGray
        Me.Panel1.Location = New System.Drawing.Point(13, 99)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(555, 1)
        Me.Panel1.TabIndex = 505
        '
        'txtPrefix
        '
        Appearance2.FontData.SizeInPoints = 14.0!
        Me.txtPrefix.Appearance = Appearance2
        Me.txtPrefix.AutoSize = False
        Me.txtPrefix.AutoTranslate = True
        Me.txtPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtPrefix.Location = New System.Drawing.Point(12, 38)
        Me.txtPrefix.MaxLength = 3
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(62, 33)
        Me.txtPrefix.TabIndex = 493
        Me.txtPrefix.Text = "BBB"
        '
        'UltraLabel3
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.Location = New System.Drawing.Point(12, 21)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(62, 16)
        Me.UltraLabel3.TabIndex = 504
        Me.UltraLabel3.Tag = ""
        Me.UltraLabel3.Text = "Prefix:"
        '
        'txtZnacka
        '
        Appearance4.FontData.SizeInPoints = 14.0!
        Me.txtZnacka.Appearance = Appearance4
        Me.txtZnacka.AutoSize = False
        Me.txtZnacka.AutoTranslate = True
        Me.txtZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.txtZnacka.Location = New System.Drawing.Point(296, 38)
        Me.txtZnacka.Name = "txtZnacka"
        Me.txtZnacka.Size = New System.Drawing.Size(271, 33)
        Me.txtZnacka.TabIndex = 1
        '
        'UltraLabel1
        '
        Appearance5.TextHAlignAsString = "Left"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(296, 21)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(271, 16)
        Me.UltraLabel1.TabIndex = 503
        Me.UltraLabel1.Tag = ""
        Me.UltraLabel1.Text = "Výrobce/značka (u dodavatele):"
        '
        'TxtCiziKod
        '
        Appearance7.FontData.SizeInPoints = 14.0!
        Me.TxtCiziKod.Appearance = Appearance7
        Me.TxtCiziKod.AutoSize = False
        Me.TxtCiziKod.AutoTranslate = True
        Me.TxtCiziKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtCiziKod.Location = New System.Drawing.Point(76, 38)
        Me.TxtCiziKod.Name = "TxtCiziKod"
        Me.TxtCiziKod.Size = New System.Drawing.Size(218, 33)
        Me.TxtCiziKod.TabIndex = 0
        Me.TxtCiziKod.Text = "000000 0000"
        '
        'Label9
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance8
        Me.Label9.AutoTranslate = True
        Me.Label9.Location = New System.Drawing.Point(76, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(218, 16)
        Me.Label9.TabIndex = 502
        Me.Label9.Tag = ""
        Me.Label9.Text = "Objednací číslo:"
        '
        'nm_Cena
        '
        Me.nm_Cena.AcceptNegative = False
        Appearance11.FontData.SizeInPoints = 14.0!
        Me.nm_Cena.Appearance = Appearance11
        Me.nm_Cena.AutoSize = False
        Me.nm_Cena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Cena.FormatString = "## ### ##0.000"
        Me.nm_Cena.IsCurrencyEditor = False
        Me.nm_Cena.Location = New System.Drawing.Point(350, 106)
        Me.nm_Cena.MaskInput = "nnnnnnnn.nnn"
        Me.nm_Cena.Name = "nm_Cena"
        Me.nm_Cena.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Cena.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Cena.Size = New System.Drawing.Size(153, 33)
        Me.nm_Cena.TabIndex = 3
        '
        'Label1
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance9
        Me.Label1.AutoTranslate = True
        Me.Label1.Location = New System.Drawing.Point(192, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 33)
        Me.Label1.TabIndex = 500
        Me.Label1.Tag = "<LS:251#>"
        Me.Label1.Text = "Cena položky za MJ :"
        '
        'lblMena
        '
        Appearance10.TextHAlignAsString = "Left"
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance10
        Me.lblMena.AutoTranslate = True
        Me.lblMena.Location = New System.Drawing.Point(509, 106)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(59, 33)
        Me.lblMena.TabIndex = 501
        Me.lblMena.Text = "---"
        '
        'frmPriceListEPItem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(580, 232)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.txtNazev)
        Me.Controls.Add(Me.nmMinOdber)
        Me.Controls.Add(Me.UltraLabel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtPrefix)
        Me.Controls.Add(Me.UltraLabel3)
        Me.Controls.Add(Me.txtZnacka)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.TxtCiziKod)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.nm_Cena)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMena)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.LastControl = Me.nmMinOdber
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPriceListEPItem"
        Me.Text = "Položka koncového ceníku (MOC)"
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMinOdber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Cena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents nmMinOdber As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtPrefix As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents txtZnacka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents TxtCiziKod As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena As Ixleza.Controls.INumericEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
End Class
