<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TecDocSearch
    Inherits Ixleza.Controls.IForm

    'Overrides sub Dispose to clean managed objects!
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
        Me.CtlTecDocSearchInterfaceFull1 = New Ixleza.Tecdoc.ctlTecDocSearchInterfaceFull()
        Me.SuspendLayout()
        '
        'CtlTecDocSearchInterfaceFull1
        '
        Me.CtlTecDocSearchInterfaceFull1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlTecDocSearchInterfaceFull1.Location = New System.Drawing.Point(0, 0)
        Me.CtlTecDocSearchInterfaceFull1.Name = "CtlTecDocSearchInterfaceFull1"
        Me.CtlTecDocSearchInterfaceFull1.Size = New System.Drawing.Size(1026, 621)
        Me.CtlTecDocSearchInterfaceFull1.TabIndex = 0
        '
        'TecDocSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1026, 621)
        Me.Controls.Add(Me.CtlTecDocSearchInterfaceFull1)
        Me.Name = "TecDocSearch"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TecDoc katalog"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlTecDocSearchInterfaceFull1 As Ixleza.Tecdoc.ctlTecDocSearchInterfaceFull
End Class
