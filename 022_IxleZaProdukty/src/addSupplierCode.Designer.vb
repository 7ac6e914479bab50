<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class addSupplierCode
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txtPrefix = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.txtZnacka = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.TxtCiziKod = New Ixleza.Controls.ITextEditor()
        Me.Label9 = New Ixleza.Controls.ILabel()
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtPrefix
        '
        Appearance5.FontData.SizeInPoints = 14.0!
        Me.txtPrefix.Appearance = Appearance5
        Me.txtPrefix.AutoSize = False
        Me.txtPrefix.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtPrefix.Location = New System.Drawing.Point(16, 33)
        Me.txtPrefix.MaxLength = 3
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(62, 33)
        Me.txtPrefix.TabIndex = 0
        '
        'UltraLabel8
        '
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance4
        Me.UltraLabel8.Location = New System.Drawing.Point(16, 16)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(62, 16)
        Me.UltraLabel8.TabIndex = 10013
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Prefix:"
        '
        'txtZnacka
        '
        Appearance3.FontData.SizeInPoints = 14.0!
        Me.txtZnacka.Appearance = Appearance3
        Me.txtZnacka.AutoSize = False
        Me.txtZnacka.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.txtZnacka.Location = New System.Drawing.Point(300, 33)
        Me.txtZnacka.Name = "txtZnacka"
        Me.txtZnacka.Size = New System.Drawing.Size(271, 33)
        Me.txtZnacka.TabIndex = 2
        '
        'UltraLabel9
        '
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance6
        Me.UltraLabel9.Location = New System.Drawing.Point(300, 16)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(271, 16)
        Me.UltraLabel9.TabIndex = 10012
        Me.UltraLabel9.Tag = ""
        Me.UltraLabel9.Text = "Výrobce/značka (u dodavatele):"
        '
        'TxtCiziKod
        '
        Appearance1.FontData.SizeInPoints = 14.0!
        Me.TxtCiziKod.Appearance = Appearance1
        Me.TxtCiziKod.AutoSize = False
        Me.TxtCiziKod.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtCiziKod.Location = New System.Drawing.Point(80, 33)
        Me.TxtCiziKod.Name = "TxtCiziKod"
        Me.TxtCiziKod.Size = New System.Drawing.Size(218, 33)
        Me.TxtCiziKod.TabIndex = 1
        '
        'Label9
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance2
        Me.Label9.Location = New System.Drawing.Point(80, 16)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(218, 16)
        Me.Label9.TabIndex = 10011
        Me.Label9.Tag = ""
        Me.Label9.Text = "Objednací číslo:"
        '
        'addSupplierCode
        '
        Me.AcceptButtonText = "Uložit"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.CancelButtonText = "Storno"
        Me.ClientSize = New System.Drawing.Size(589, 128)
        Me.Controls.Add(Me.txtPrefix)
        Me.Controls.Add(Me.UltraLabel8)
        Me.Controls.Add(Me.txtZnacka)
        Me.Controls.Add(Me.UltraLabel9)
        Me.Controls.Add(Me.TxtCiziKod)
        Me.Controls.Add(Me.Label9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.LastControl = Me.txtZnacka
        Me.Name = "addSupplierCode"
        Me.Text = "Objednací číslo"
        Me.Controls.SetChildIndex(Me.Label9, 0)
        Me.Controls.SetChildIndex(Me.TxtCiziKod, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel9, 0)
        Me.Controls.SetChildIndex(Me.txtZnacka, 0)
        Me.Controls.SetChildIndex(Me.UltraLabel8, 0)
        Me.Controls.SetChildIndex(Me.txtPrefix, 0)
        CType(Me.txtPrefix, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtZnacka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCiziKod, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtPrefix As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents txtZnacka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents TxtCiziKod As Ixleza.Controls.ITextEditor
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
End Class
