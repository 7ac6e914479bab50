<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLicenceList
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
        Me.CtlLicenceSetList1 = New Ixleza.Partneri.ctlLicenceSetList()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.SuspendLayout()
        '
        'CtlLicenceSetList1
        '
        Me.CtlLicenceSetList1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlLicenceSetList1.Location = New System.Drawing.Point(0, 42)
        Me.CtlLicenceSetList1.Name = "CtlLicenceSetList1"
        Me.CtlLicenceSetList1.Size = New System.Drawing.Size(755, 411)
        Me.CtlLicenceSetList1.TabIndex = 0
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ICaptionEditForm1.Text = "Správce licencí partnera"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Licence_32
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(755, 42)
        Me.ICaptionEditForm1.TabIndex = 10006
        '
        'frmLicenceList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(755, 453)
        Me.Controls.Add(Me.CtlLicenceSetList1)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "frmLicenceList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Správa licencí"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlLicenceSetList1 As ctlLicenceSetList
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
End Class
