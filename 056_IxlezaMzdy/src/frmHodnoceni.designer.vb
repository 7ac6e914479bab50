<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHodnoceni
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
        Me.CtlNavrhMezd_Hodnoceni1 = New Ixleza.Mzdy.ctlNavrhMezd_Hodnoceni()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.SuspendLayout()
        '
        'CtlNavrhMezd_Hodnoceni1
        '
        Me.CtlNavrhMezd_Hodnoceni1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlNavrhMezd_Hodnoceni1.Location = New System.Drawing.Point(0, 42)
        Me.CtlNavrhMezd_Hodnoceni1.Name = "CtlNavrhMezd_Hodnoceni1"
        Me.CtlNavrhMezd_Hodnoceni1.Size = New System.Drawing.Size(803, 392)
        Me.CtlNavrhMezd_Hodnoceni1.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Hodnocení nadřízeným"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Nothing
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(803, 42)
        Me.ICaptionEditForm1.TabIndex = 418
        '
        'frmHodnoceni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(803, 434)
        Me.Controls.Add(Me.CtlNavrhMezd_Hodnoceni1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.MainTabColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.Name = "frmHodnoceni"
        Me.Tag = "<LS:39#>"
        Me.Text = "Hodnocení nadřízeným"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlNavrhMezd_Hodnoceni1 As Ixleza.Mzdy.ctlNavrhMezd_Hodnoceni
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
