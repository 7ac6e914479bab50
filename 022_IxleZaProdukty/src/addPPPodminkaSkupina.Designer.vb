<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class addPPPodminkaSkupina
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
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.cboProduktovaSkupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cboProduktovaPodskupina = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.nmMnozstvi = New Ixleza.Controls.INumericEditor
        CType(Me.cboProduktovaSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboProduktovaPodskupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraLabel2
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance6
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(18, 21)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(187, 20)
        Me.UltraLabel2.TabIndex = 10006
        Me.UltraLabel2.Tag = "<LS:2712#>"
        Me.UltraLabel2.Text = "Produktová skupina :"
        '
        'cboProduktovaSkupina
        '
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.cboProduktovaSkupina.Appearance = Appearance9
        Me.cboProduktovaSkupina.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboProduktovaSkupina.AutoSize = False
        Me.cboProduktovaSkupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboProduktovaSkupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ButtonPainter
        Me.cboProduktovaSkupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboProduktovaSkupina.Location = New System.Drawing.Point(211, 21)
        Me.cboProduktovaSkupina.MaxDropDownItems = 25
        Me.cboProduktovaSkupina.Name = "cboProduktovaSkupina"
        Me.cboProduktovaSkupina.Size = New System.Drawing.Size(264, 20)
        Me.cboProduktovaSkupina.TabIndex = 0
        '
        'UltraLabel1
        '
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(18, 44)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(187, 20)
        Me.UltraLabel1.TabIndex = 10005
        Me.UltraLabel1.Tag = "<LS:2713#>"
        Me.UltraLabel1.Text = "Produktová podskupina :"
        '
        'cboProduktovaPodskupina
        '
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Me.cboProduktovaPodskupina.Appearance = Appearance4
        Me.cboProduktovaPodskupina.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.SuggestAppend
        Me.cboProduktovaPodskupina.AutoSize = False
        Me.cboProduktovaPodskupina.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboProduktovaPodskupina.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005ButtonPainter
        Me.cboProduktovaPodskupina.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboProduktovaPodskupina.Location = New System.Drawing.Point(211, 44)
        Me.cboProduktovaPodskupina.MaxDropDownItems = 25
        Me.cboProduktovaPodskupina.Name = "cboProduktovaPodskupina"
        Me.cboProduktovaPodskupina.Size = New System.Drawing.Size(264, 20)
        Me.cboProduktovaPodskupina.TabIndex = 1
        '
        'ILabel1
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance8
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(18, 67)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(187, 20)
        Me.ILabel1.TabIndex = 10007
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Odebrané množství:"
        '
        'nmMnozstvi
        '
        Me.nmMnozstvi.AutoSize = False
        Me.nmMnozstvi.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.nmMnozstvi.FormatString = "## ### ##0.00"
        Me.nmMnozstvi.Location = New System.Drawing.Point(211, 67)
        Me.nmMnozstvi.MaskInput = "nnnnnnnn.nn"
        Me.nmMnozstvi.Name = "nmMnozstvi"
        Me.nmMnozstvi.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nmMnozstvi.Size = New System.Drawing.Size(78, 20)
        Me.nmMnozstvi.TabIndex = 2
        '
        'addPPPodminkaSkupina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(513, 158)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.nmMnozstvi)
        Me.Controls.Add(Me.UltraLabel2)
        Me.Controls.Add(Me.cboProduktovaSkupina)
        Me.Controls.Add(Me.UltraLabel1)
        Me.Controls.Add(Me.cboProduktovaPodskupina)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.LastControl = Me.nmMnozstvi
        Me.Name = "addPPPodminkaSkupina"
        Me.Text = "Podmínka položky akce (na skupinu a podskupinu)"
        Me.Controls.SetChildIndex(Me.cboProduktovaPodskupina, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel1, 0)
        Me.Controls.SetChildIndex(Me.cboProduktovaSkupina, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel2, 0)
        Me.Controls.SetChildIndex(Me.nmMnozstvi, 0)
        Me.Controls.SetChildIndex(Me.ILabel1, 0)
        CType(Me.cboProduktovaSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboProduktovaPodskupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmMnozstvi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents cboProduktovaSkupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents cboProduktovaPodskupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmMnozstvi As Ixleza.Controls.INumericEditor
End Class
