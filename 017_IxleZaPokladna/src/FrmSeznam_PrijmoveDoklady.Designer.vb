<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSeznam_PrijmoveDoklady
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents CtlPokladniDoklady1 As IxleZa.Pokladna.ctlPokladniDoklady
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.CtlPokladniDoklady1 = New IxleZa.Pokladna.ctlPokladniDoklady()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CtlPokladniDoklady1
        '
        Me.CtlPokladniDoklady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlPokladniDoklady1.Location = New System.Drawing.Point(0, 0)
        Me.CtlPokladniDoklady1.Name = "CtlPokladniDoklady1"
        Me.CtlPokladniDoklady1.Size = New System.Drawing.Size(740, 471)
        Me.CtlPokladniDoklady1.TabIndex = 1
        '
        'FrmSeznam_PrijmoveDoklady
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(740, 471)
        Me.Controls.Add(Me.CtlPokladniDoklady1)
        Me.Name = "FrmSeznam_PrijmoveDoklady"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:223#>"
        Me.Text = "Příjmové pokladní doklady"
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
