<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmList_ObjednavkyPrijate
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents CtlObjednavkyOdberatele21 As ctlObjednavky

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CtlObjednavkyOdberatele21 = New IxleZa.Objednavky.ctlObjednavky()
        Me.SuspendLayout()
        '
        'CtlObjednavkyOdberatele21
        '
        Me.CtlObjednavkyOdberatele21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlObjednavkyOdberatele21.IDOdberatel = -1
        Me.CtlObjednavkyOdberatele21.IDPodprodukt = -1
        Me.CtlObjednavkyOdberatele21.IDProdukt = -1
        Me.CtlObjednavkyOdberatele21.Location = New System.Drawing.Point(0, 0)
        Me.CtlObjednavkyOdberatele21.Name = "CtlObjednavkyOdberatele21"
        Me.CtlObjednavkyOdberatele21.Size = New System.Drawing.Size(897, 506)
        Me.CtlObjednavkyOdberatele21.TabIndex = 0
        '
        'frmList_ObjednavkyPrijate
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(897, 506)
        Me.Controls.Add(Me.CtlObjednavkyOdberatele21)
        Me.Name = "frmList_ObjednavkyPrijate"
        Me.Tag = ""
        Me.Text = "Objednávky zákazníků"
        Me.ResumeLayout(False)

    End Sub

End Class
