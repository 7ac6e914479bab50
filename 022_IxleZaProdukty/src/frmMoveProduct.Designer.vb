<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMoveProduct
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
        Me.CtlProductGroup1 = New Core.ctlProductGroup()
        Me.IFormButton1 = New Ixleza.Controls.IFormButton()
        Me.IFormButton2 = New Ixleza.Controls.IFormButton()
        Me.SuspendLayout()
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
        Me.CtlProductGroup1.Location = New System.Drawing.Point(12, 12)
        Me.CtlProductGroup1.MinimumSize = New System.Drawing.Size(0, 55)
        Me.CtlProductGroup1.Name = "CtlProductGroup1"
        Me.CtlProductGroup1.Size = New System.Drawing.Size(537, 55)
        Me.CtlProductGroup1.TabIndex = 0
        Me.CtlProductGroup1.ViewAddButton = True
        Me.CtlProductGroup1.ViewEditButton = True
        Me.CtlProductGroup1.ViewFindButton = True
        '
        'IFormButton1
        '
        Me.IFormButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IFormButton1.AutoTranslate = True
        Me.IFormButton1.BackColor = System.Drawing.Color.Transparent
        Me.IFormButton1.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Vertical
        Me.IFormButton1.Image = Nothing
        Me.IFormButton1.Location = New System.Drawing.Point(461, 96)
        Me.IFormButton1.Name = "IFormButton1"
        Me.IFormButton1.Size = New System.Drawing.Size(88, 28)
        Me.IFormButton1.TabIndex = 1
        Me.IFormButton1.Text = "Storno"
        '
        'IFormButton2
        '
        Me.IFormButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.IFormButton2.AutoTranslate = True
        Me.IFormButton2.BackColor = System.Drawing.Color.Transparent
        Me.IFormButton2.ColorModel = Ixleza.Controls.IFormButton.ColorModels.Vertical
        Me.IFormButton2.Image = Nothing
        Me.IFormButton2.Location = New System.Drawing.Point(367, 96)
        Me.IFormButton2.Name = "IFormButton2"
        Me.IFormButton2.Size = New System.Drawing.Size(88, 28)
        Me.IFormButton2.TabIndex = 2
        Me.IFormButton2.Text = "OK"
        '
        'frmMoveProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(561, 136)
        Me.Controls.Add(Me.IFormButton2)
        Me.Controls.Add(Me.IFormButton1)
        Me.Controls.Add(Me.CtlProductGroup1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmMoveProduct"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Převod produktu do jiné karty skupiny"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents IFormButton1 As Ixleza.Controls.IFormButton
    Friend WithEvents IFormButton2 As Ixleza.Controls.IFormButton
End Class
