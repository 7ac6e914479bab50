<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmList_ZalohoveFaktury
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

    Friend WithEvents Seznam_Doklady_Zalohy1 As IxleZa.Prijem.Seznam_Doklady_Zalohy

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Seznam_Doklady_Zalohy1 = New IxleZa.Prijem.Seznam_Doklady_Zalohy()
        Me.SuspendLayout()
        '
        'Seznam_Doklady_Zalohy1
        '
        Me.Seznam_Doklady_Zalohy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Seznam_Doklady_Zalohy1.Location = New System.Drawing.Point(0, 0)
        Me.Seznam_Doklady_Zalohy1.Name = "Seznam_Doklady_Zalohy1"
        Me.Seznam_Doklady_Zalohy1.Size = New System.Drawing.Size(954, 500)
        Me.Seznam_Doklady_Zalohy1.TabIndex = 0
        '
        'frmList_ZalohoveFaktury
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(954, 500)
        Me.Controls.Add(Me.Seznam_Doklady_Zalohy1)
        Me.Name = "frmList_ZalohoveFaktury"
        Me.Tag = "<LS:1#>"
        Me.Text = "Přijaté zálohové faktury"
        Me.ResumeLayout(False)

    End Sub
End Class
