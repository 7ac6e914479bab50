<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVozidla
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
        Me.CtlVozidla1 = New Ixleza.Partneri.ctlVozidla
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.SuspendLayout()
        '
        'CtlVozidla1
        '
        Me.CtlVozidla1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlVozidla1.Location = New System.Drawing.Point(0, 42)
        Me.CtlVozidla1.Name = "CtlVozidla1"
        Me.CtlVozidla1.Size = New System.Drawing.Size(792, 428)
        Me.CtlVozidla1.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Vozidla zákazníka"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Car_green_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(792, 42)
        Me.ICaptionEditForm1.TabIndex = 10003
        '
        'frmVozidla
        '
        Me.AcceptButtonVisible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButtonText = "Zavřít"
        Me.ClientSize = New System.Drawing.Size(792, 514)
        Me.Controls.Add(Me.CtlVozidla1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmVozidla"
        Me.Text = "Vozidla zákazníka"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.CtlVozidla1, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlVozidla1 As Ixleza.Partneri.ctlVozidla
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar

End Class
