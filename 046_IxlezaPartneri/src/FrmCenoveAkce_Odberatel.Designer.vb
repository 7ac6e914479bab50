<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmCenoveAkce_Odberatel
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

    Friend WithEvents CenoveAkce_Odberatel1 As Ixleza.Partneri.CenoveAkce_Odberatel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.CenoveAkce_Odberatel1 = New Ixleza.Partneri.CenoveAkce_Odberatel
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BtnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 343)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(609, 36)
        Me.Panel1.TabIndex = 2
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(523, 4)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.Size = New System.Drawing.Size(82, 28)
        Me.BtnCancel.TabIndex = 6
        Me.BtnCancel.Tag = "<LS:501#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'CenoveAkce_Odberatel1
        '
        Me.CenoveAkce_Odberatel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CenoveAkce_Odberatel1.Location = New System.Drawing.Point(0, 0)
        Me.CenoveAkce_Odberatel1.Name = "CenoveAkce_Odberatel1"
        Me.CenoveAkce_Odberatel1.Size = New System.Drawing.Size(609, 343)
        Me.CenoveAkce_Odberatel1.TabIndex = 0
        '
        'FrmCenoveAkce_Odberatel
        '
        Me.AcceptButton = Me.BtnCancel
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(609, 379)
        Me.Controls.Add(Me.CenoveAkce_Odberatel1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FrmCenoveAkce_Odberatel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Povolení/zakázání cenových akcí u odběratele"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
