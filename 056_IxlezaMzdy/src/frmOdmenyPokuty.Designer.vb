<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOdmenyPokuty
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
        Me.CtlOdmenyPokuty1 = New Ixleza.Mzdy.ctlOdmenyPokuty
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.SuspendLayout()
        '
        'CtlOdmenyPokuty1
        '
        Me.CtlOdmenyPokuty1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlOdmenyPokuty1.Location = New System.Drawing.Point(0, 42)
        Me.CtlOdmenyPokuty1.Name = "CtlOdmenyPokuty1"
        Me.CtlOdmenyPokuty1.Size = New System.Drawing.Size(917, 499)
        Me.CtlOdmenyPokuty1.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Odměny a pokuty"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Nothing
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(917, 42)
        Me.ICaptionEditForm1.TabIndex = 414
        '
        'frmOdmenyPokuty
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(917, 541)
        Me.Controls.Add(Me.CtlOdmenyPokuty1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MainTabColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Name = "frmOdmenyPokuty"
        Me.Tag = ""
        Me.Text = "Odměny a pokuty"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlOdmenyPokuty1 As Ixleza.Mzdy.ctlOdmenyPokuty
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
