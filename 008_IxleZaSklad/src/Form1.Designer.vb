<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim UltraLabel2Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel4Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel3Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel2Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraLabel1Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.NEMesicZpet = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraCheckEditor1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraComboEditor1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.cboPravidlaVyrobcu = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtZnacka = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NEMesicZpet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboPravidlaVyrobcu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.UltraLabel5)
        Me.GroupBox1.Controls.Add(Me.NEMesicZpet)
        Me.GroupBox1.Controls.Add(Me.UltraTextEditor1)
        Me.GroupBox1.Controls.Add(Me.UltraCheckEditor1)
        Me.GroupBox1.Controls.Add(Me.UltraLabel4)
        Me.GroupBox1.Controls.Add(Me.UltraComboEditor1)
        Me.GroupBox1.Controls.Add(Me.UltraLabel3)
        Me.GroupBox1.Controls.Add(Me.cboPravidlaVyrobcu)
        Me.GroupBox1.Controls.Add(Me.txtZnacka)
        Me.GroupBox1.Controls.Add(Me.UltraLabel2)
        Me.GroupBox1.Controls.Add(Me.UltraButton1)
        Me.GroupBox1.Controls.Add(Me.UltraLabel1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(463, 185)
        Me.GroupBox1.TabIndex = 435
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vyber a parametry importovaneho souboru"
        '
        'UltraLabel5
        '
        UltraLabel2Appearance.TextHAlignAsString = "Right"
        UltraLabel2Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = UltraLabel2Appearance
        Me.UltraLabel5.Location = New System.Drawing.Point(6, 129)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(141, 31)
        Me.UltraLabel5.TabIndex = 450
        Me.UltraLabel5.Text = "Pocet radku k preskoceni : "
        '
        'NEMesicZpet
        '
        Me.NEMesicZpet.FormatProvider = New System.Globalization.CultureInfo("cs-CZ")
        Me.NEMesicZpet.Location = New System.Drawing.Point(153, 133)
        Me.NEMesicZpet.MaskInput = "n"
        Me.NEMesicZpet.MaxValue = 12
        Me.NEMesicZpet.MinValue = 1
        Me.NEMesicZpet.Name = "NEMesicZpet"
        Me.NEMesicZpet.Size = New System.Drawing.Size(213, 21)
        Me.NEMesicZpet.SpinButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.NEMesicZpet.TabIndex = 449
        Me.NEMesicZpet.Value = 1
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UltraTextEditor1.Location = New System.Drawing.Point(153, 108)
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Size = New System.Drawing.Size(214, 19)
        Me.UltraTextEditor1.TabIndex = 448
        '
        'UltraCheckEditor1
        '
        Me.UltraCheckEditor1.Location = New System.Drawing.Point(265, 58)
        Me.UltraCheckEditor1.Name = "UltraCheckEditor1"
        Me.UltraCheckEditor1.Size = New System.Drawing.Size(68, 20)
        Me.UltraCheckEditor1.TabIndex = 447
        Me.UltraCheckEditor1.Text = "Unicode"
        '
        'UltraLabel4
        '
        UltraLabel4Appearance.TextHAlignAsString = "Right"
        UltraLabel4Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = UltraLabel4Appearance
        Me.UltraLabel4.Location = New System.Drawing.Point(71, 113)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(76, 24)
        Me.UltraLabel4.TabIndex = 446
        Me.UltraLabel4.Text = "Oddelovac : "
        '
        'UltraComboEditor1
        '
        Me.UltraComboEditor1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UltraComboEditor1.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.UltraComboEditor1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.UltraComboEditor1.Location = New System.Drawing.Point(154, 83)
        Me.UltraComboEditor1.Name = "UltraComboEditor1"
        Me.UltraComboEditor1.Size = New System.Drawing.Size(215, 19)
        Me.UltraComboEditor1.TabIndex = 445
        '
        'UltraLabel3
        '
        UltraLabel3Appearance.TextHAlignAsString = "Right"
        UltraLabel3Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = UltraLabel3Appearance
        Me.UltraLabel3.Location = New System.Drawing.Point(84, 81)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(63, 24)
        Me.UltraLabel3.TabIndex = 444
        Me.UltraLabel3.Text = "Kodovani : "
        '
        'cboPravidlaVyrobcu
        '
        Me.cboPravidlaVyrobcu.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.cboPravidlaVyrobcu.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.cboPravidlaVyrobcu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboPravidlaVyrobcu.Location = New System.Drawing.Point(154, 58)
        Me.cboPravidlaVyrobcu.Name = "cboPravidlaVyrobcu"
        Me.cboPravidlaVyrobcu.Size = New System.Drawing.Size(105, 19)
        Me.cboPravidlaVyrobcu.TabIndex = 443
        '
        'txtZnacka
        '
        Me.txtZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtZnacka.Location = New System.Drawing.Point(154, 33)
        Me.txtZnacka.Name = "txtZnacka"
        Me.txtZnacka.Size = New System.Drawing.Size(214, 19)
        Me.txtZnacka.TabIndex = 442
        '
        'UltraLabel2
        '
        UltraLabel2Appearance1.TextHAlignAsString = "Right"
        UltraLabel2Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = UltraLabel2Appearance1
        Me.UltraLabel2.Location = New System.Drawing.Point(76, 56)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(71, 24)
        Me.UltraLabel2.TabIndex = 3
        Me.UltraLabel2.Text = "Lokalizace : "
        '
        'UltraButton1
        '
        Me.UltraButton1.Location = New System.Drawing.Point(376, 31)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(75, 23)
        Me.UltraButton1.TabIndex = 2
        Me.UltraButton1.Text = "Prochazet...."
        '
        'UltraLabel1
        '
        UltraLabel1Appearance.TextHAlignAsString = "Right"
        UltraLabel1Appearance.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = UltraLabel1Appearance
        Me.UltraLabel1.Location = New System.Drawing.Point(58, 31)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(89, 24)
        Me.UltraLabel1.TabIndex = 1
        Me.UltraLabel1.Text = "Nazev souboru : "
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(488, 217)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Form1"
        Me.Text = "Form1"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NEMesicZpet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCheckEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraComboEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboPravidlaVyrobcu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents NEMesicZpet As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Private WithEvents UltraCheckEditor1 As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraComboEditor1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cboPravidlaVyrobcu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtZnacka As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraButton1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
