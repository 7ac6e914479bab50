<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVysledovkaDefinice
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
        Me.CtlDefiniceVysledovka1 = New IxleZa.Ucto.ctlDefiniceVysledovka()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.SuspendLayout()
        '
        'CtlDefiniceVysledovka1
        '
        Me.CtlDefiniceVysledovka1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlDefiniceVysledovka1.Location = New System.Drawing.Point(0, 42)
        Me.CtlDefiniceVysledovka1.Name = "CtlDefiniceVysledovka1"
        Me.CtlDefiniceVysledovka1.Size = New System.Drawing.Size(852, 475)
        Me.CtlDefiniceVysledovka1.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Definice výkazu - Výsledovka"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Book_Dictionary_Write
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(852, 42)
        Me.ICaptionEditForm1.TabIndex = 10003
        '
        'frmVysledovkaDefinice
        '
        Me.AcceptButtonVisible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(852, 561)
        Me.Controls.Add(Me.CtlDefiniceVysledovka1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmVysledovkaDefinice"
        Me.Text = "Definice výkazu - Výsledovka"
        Me.Controls.SetChildIndex(Me.ICaptionEditForm1, 0)
        Me.Controls.SetChildIndex(Me.CtlDefiniceVysledovka1, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlDefiniceVysledovka1 As IxleZa.Ucto.ctlDefiniceVysledovka
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
