<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmList_Prijemky
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents AX_Seznam_Prijemky1 As IxleZa.Prijem.AX_Seznam_Prijemky

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.AX_Seznam_Prijemky1 = New IxleZa.Prijem.AX_Seznam_Prijemky()
        Me.SuspendLayout()
        '
        'AX_Seznam_Prijemky1
        '
        Me.AX_Seznam_Prijemky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Seznam_Prijemky1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Seznam_Prijemky1.Name = "AX_Seznam_Prijemky1"
        Me.AX_Seznam_Prijemky1.Size = New System.Drawing.Size(942, 552)
        Me.AX_Seznam_Prijemky1.TabIndex = 0
        '
        'frmList_Prijemky
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(942, 552)
        Me.Controls.Add(Me.AX_Seznam_Prijemky1)
        Me.KeyPreview = True
        Me.Name = "frmList_Prijemky"
        Me.Tag = "<LS:4#>"
        Me.Text = "Příjemky na sklad"
        Me.ResumeLayout(False)

    End Sub
End Class
