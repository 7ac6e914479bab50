Namespace PracovniVykazy
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AX_Stats
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tPresc As Ixleza.Controls.ILabel
    Friend WithEvents tHod As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tPresc = New Ixleza.Controls.ILabel
        Me.tHod = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.SuspendLayout()
        '
        'tPresc
        '
        Me.tPresc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tPresc.Location = New System.Drawing.Point(344, 4)
        Me.tPresc.Name = "tPresc"
        Me.tPresc.Size = New System.Drawing.Size(88, 16)
        Me.tPresc.TabIndex = 260
        '
        'tHod
        '
        Me.tHod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tHod.Location = New System.Drawing.Point(184, 4)
        Me.tHod.Name = "tHod"
        Me.tHod.Size = New System.Drawing.Size(88, 16)
        Me.tHod.TabIndex = 259
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.Location = New System.Drawing.Point(284, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 16)
        Me.Label2.TabIndex = 258
        Me.Label2.Tag = "<LS:81#>"
        Me.Label2.Text = "Přesčasy"
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Location = New System.Drawing.Point(64, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 16)
        Me.Label1.TabIndex = 257
        Me.Label1.Tag = "<LS:80#>"
        Me.Label1.Text = "Odpracované hodiny"
        '
        'AX_Stats
        '
        Me.Controls.Add(Me.tPresc)
        Me.Controls.Add(Me.tHod)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "AX_Stats"
        Me.Size = New System.Drawing.Size(440, 24)
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
