<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCRMZarazeni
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
        Me.chkDeleteOld = New Ixleza.Controls.IStandardCheckBox()
        Me.Synaptic_Kontakty_Slozky1 = New Ixleza.Partneri.Synaptic_Kontakty_Slozky()
        CType(Me.chkDeleteOld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkDeleteOld
        '
        Me.chkDeleteOld.AutoTranslate = True
        Me.chkDeleteOld.Location = New System.Drawing.Point(12, 484)
        Me.chkDeleteOld.Name = "chkDeleteOld"
        Me.chkDeleteOld.Size = New System.Drawing.Size(175, 20)
        Me.chkDeleteOld.TabIndex = 10003
        Me.chkDeleteOld.Text = "Odstranit původní zařazení"
        '
        'Synaptic_Kontakty_Slozky1
        '
        Me.Synaptic_Kontakty_Slozky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Kontakty_Slozky1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Kontakty_Slozky1.Name = "Synaptic_Kontakty_Slozky1"
        Me.Synaptic_Kontakty_Slozky1.SelectedFolder = -1
        Me.Synaptic_Kontakty_Slozky1.Size = New System.Drawing.Size(567, 516)
        Me.Synaptic_Kontakty_Slozky1.TabIndex = 345
        Me.Synaptic_Kontakty_Slozky1.ViewArchivedNodes = False
        Me.Synaptic_Kontakty_Slozky1.ViewCount = True
        Me.Synaptic_Kontakty_Slozky1.View = Ixleza.Partneri.Synaptic_Kontakty_Slozky.ViewMode.ShowCheckboxesToClassify
        '
        'frmCRMZarazeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 516)
        Me.Controls.Add(Me.chkDeleteOld)
        Me.Controls.Add(Me.Synaptic_Kontakty_Slozky1)
        Me.Name = "frmCRMZarazeni"
        Me.Text = "CRM zařazení"
        CType(Me.chkDeleteOld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Synaptic_Kontakty_Slozky1 As Ixleza.Partneri.Synaptic_Kontakty_Slozky
    Friend WithEvents chkDeleteOld As Ixleza.Controls.IStandardCheckBox
End Class
