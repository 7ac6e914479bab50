<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class addBonita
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.txtNazev = New Ixleza.Controls.ITextEditor
        Me.txtPopis = New Ixleza.Controls.ITextEditor
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNazev
        '
        Me.txtNazev.Location = New System.Drawing.Point(125, 24)
        Me.txtNazev.MaxLength = 50
        Me.txtNazev.Name = "txtNazev"
        Me.txtNazev.NullText = "(zadejte název skupiny)"
        Appearance9.ForeColor = System.Drawing.Color.DarkGray
        Me.txtNazev.NullTextAppearance = Appearance9
        Me.txtNazev.Size = New System.Drawing.Size(370, 21)
        Me.txtNazev.TabIndex = 380
        '
        'txtPopis
        '
        Me.txtPopis.Location = New System.Drawing.Point(125, 51)
        Me.txtPopis.MaxLength = 50
        Me.txtPopis.Name = "txtPopis"
        Me.txtPopis.NullText = "(zadejte popis)"
        Appearance10.ForeColor = System.Drawing.Color.DarkGray
        Me.txtPopis.NullTextAppearance = Appearance10
        Me.txtPopis.Size = New System.Drawing.Size(370, 21)
        Me.txtPopis.TabIndex = 381
        '
        'addBonita
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 293)
        Me.Controls.Add(Me.txtPopis)
        Me.Controls.Add(Me.txtNazev)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "addBonita"
        Me.Text = "Bonitní skupina"
        Me.Controls.SetChildIndex(Me.txtNazev, 0)
        Me.Controls.SetChildIndex(Me.txtPopis, 0)
        CType(Me.txtNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNazev As Ixleza.Controls.ITextEditor
    Friend WithEvents txtPopis As Ixleza.Controls.ITextEditor
End Class
