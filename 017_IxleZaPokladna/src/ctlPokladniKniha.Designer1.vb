<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmPokladniKniha
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Release managed components only on explicit disposal, never from a finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form also disposes Pokladni_Kniha1 as a child control.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Created with the components container, so components.Dispose releases it.
    ''' </summary>
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents Pokladni_Kniha1 As IxleZa.Pokladna.Pokladni_Kniha
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Pokladni_Kniha1 = New IxleZa.Pokladna.Pokladni_Kniha()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Pokladni_Kniha1
        '
        Me.Pokladni_Kniha1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Pokladni_Kniha1.Location = New System.Drawing.Point(0, 0)
        Me.Pokladni_Kniha1.Name = "Pokladni_Kniha1"
        Me.Pokladni_Kniha1.Size = New System.Drawing.Size(1078, 670)
        Me.Pokladni_Kniha1.TabIndex = 0
        '
        'FrmPokladniKniha
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1078, 670)
        Me.Controls.Add(Me.Pokladni_Kniha1)
        Me.Name = "FrmPokladniKniha"
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:106#>"
        Me.Text = "Pokladní kniha"
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
