<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOE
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.txtBarCode = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ILabel1 = New Ixleza.Controls.ILabel
        Me.btnOK = New Ixleza.Controls.IFormButton
        Me.btnCancel = New Ixleza.Controls.IFormButton
        CType(Me.txtBarCode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtBarCode
        '
        Me.txtBarCode.Location = New System.Drawing.Point(130, 26)
        Me.txtBarCode.Name = "txtBarCode"
        Me.txtBarCode.Size = New System.Drawing.Size(236, 21)
        Me.txtBarCode.TabIndex = 33
        '
        'ILabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Location = New System.Drawing.Point(24, 26)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(100, 21)
        Me.ILabel1.TabIndex = 34
        Me.ILabel1.Text = "OE číslo"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoTranslate = True
        Me.btnOK.BackColor = System.Drawing.Color.Transparent
        Me.btnOK.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2010Blue
        Me.btnOK.Image = Nothing
        Me.btnOK.Location = New System.Drawing.Point(212, 100)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 28)
        Me.btnOK.TabIndex = 35
        Me.btnOK.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoTranslate = True
        Me.btnCancel.BackColor = System.Drawing.Color.Transparent
        Me.btnCancel.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Office2010Blue
        Me.btnCancel.Image = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(298, 100)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 28)
        Me.btnCancel.TabIndex = 36
        Me.btnCancel.Text = "Storno"
        '
        'frmOE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(390, 140)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.ILabel1)
        Me.Controls.Add(Me.txtBarCode)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmOE"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "OE číslo"
        CType(Me.txtBarCode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtBarCode As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents btnOK As Ixleza.Controls.IFormButton
    Friend WithEvents btnCancel As Ixleza.Controls.IFormButton
End Class
