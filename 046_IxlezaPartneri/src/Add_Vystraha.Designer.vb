Partial Class Add_Vystraha
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblZavedeno As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblUzavreno As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents TxtVystraha As Ixleza.Controls.ITextEditor
    Public WithEvents CboDulezitost As Infragistics.Win.UltraWinEditors.UltraComboEditor
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.TxtVystraha = New Ixleza.Controls.ITextEditor
        Me.Label13 = New Ixleza.Controls.ILabel
        Me.CboDulezitost = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.lblZavedeno = New Ixleza.Controls.ILabel
        Me.ILabel2 = New Ixleza.Controls.ILabel
        Me.lblUzavreno = New Ixleza.Controls.ILabel
        CType(Me.TxtVystraha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDulezitost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(369, 197)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 3
        Me.BtnStorno.Tag = "<LS:677#>"
        Me.BtnStorno.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(291, 197)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 2
        Me.BtnOK.Tag = "<LS:676#>"
        Me.BtnOK.Text = "Uložit"
        '
        'TxtVystraha
        '
        Me.TxtVystraha.AutoTranslate = True
        Me.TxtVystraha.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.TxtVystraha.Location = New System.Drawing.Point(92, 77)
        Me.TxtVystraha.MaxLength = 300
        Me.TxtVystraha.Multiline = True
        Me.TxtVystraha.Name = "TxtVystraha"
        Me.TxtVystraha.Size = New System.Drawing.Size(345, 64)
        Me.TxtVystraha.TabIndex = 1
        '
        'Label13
        '
        Appearance18.TextHAlignAsString = "Right"
        Me.Label13.Appearance = Appearance18
        Me.Label13.AutoTranslate = True
        Me.Label13.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(6, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 20)
        Me.Label13.TabIndex = 280
        Me.Label13.Tag = "<LS:675#>"
        Me.Label13.Text = "Výstraha :"
        '
        'CboDulezitost
        '
        Me.CboDulezitost.AutoSize = False
        Me.CboDulezitost.BorderStyle = CType(7, Infragistics.Win.UIElementBorderStyle)
        Me.CboDulezitost.ButtonStyle = CType(14, Infragistics.Win.UIElementButtonStyle)
        Me.CboDulezitost.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.CboDulezitost.Location = New System.Drawing.Point(92, 55)
        Me.CboDulezitost.Name = "CboDulezitost"
        Me.CboDulezitost.Size = New System.Drawing.Size(345, 20)
        Me.CboDulezitost.TabIndex = 0
        '
        'Label7
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance19
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(6, 55)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 20)
        Me.Label7.TabIndex = 276
        Me.Label7.Tag = "<LS:674#>"
        Me.Label7.Text = "Důležitost :"
        '
        'ILabel1
        '
        Appearance31.TextHAlignAsString = "Right"
        Appearance31.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance31
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(6, 12)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(84, 18)
        Me.ILabel1.TabIndex = 281
        Me.ILabel1.Text = "Zavedeno:"
        '
        'lblZavedeno
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblZavedeno.Appearance = Appearance1
        Me.lblZavedeno.AutoTranslate = False
        Me.lblZavedeno.Location = New System.Drawing.Point(92, 12)
        Me.lblZavedeno.Name = "lblZavedeno"
        Me.lblZavedeno.Size = New System.Drawing.Size(345, 18)
        Me.lblZavedeno.TabIndex = 282
        Me.lblZavedeno.Text = "ILabel2"
        '
        'ILabel2
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance2
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Location = New System.Drawing.Point(6, 31)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Size = New System.Drawing.Size(84, 18)
        Me.ILabel2.TabIndex = 283
        Me.ILabel2.Text = "Uzavřeno:"
        '
        'lblUzavreno
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblUzavreno.Appearance = Appearance3
        Me.lblUzavreno.AutoTranslate = False
        Me.lblUzavreno.Location = New System.Drawing.Point(92, 31)
        Me.lblUzavreno.Name = "lblUzavreno"
        Me.lblUzavreno.Size = New System.Drawing.Size(345, 18)
        Me.lblUzavreno.TabIndex = 284
        Me.lblUzavreno.Text = "LblUzavreno"
        '
        'Add_Vystraha
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(449, 230)
        Me.Controls.Add(Me.lblUzavreno)
        Me.Controls.Add(Me.ILabel2)
        Me.Controls.Add(Me.lblZavedeno)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.TxtVystraha)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.CboDulezitost)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.BtnStorno)
        Me.Controls.Add(Me.BtnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Add_Vystraha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Výstraha"
        CType(Me.TxtVystraha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDulezitost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
