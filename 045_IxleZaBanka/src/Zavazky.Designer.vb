<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPohledavky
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
        Me.Zavazky1 = New IxleZa.Banka.Zavazky()
        Me.SuspendLayout()
        '
        'Zavazky1
        '
        Me.Zavazky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zavazky1.Location = New System.Drawing.Point(0, 0)
        Me.Zavazky1.Name = "Zavazky1"
        Me.Zavazky1.Size = New System.Drawing.Size(955, 551)
        Me.Zavazky1.TabIndex = 0
        '
        'frmPohledavky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(955, 551)
        Me.Controls.Add(Me.Zavazky1)
        Me.Name = "frmPohledavky"
        Me.Text = "Pohledávky"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Zavazky1 As Zavazky
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZavazky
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
        Me.Zavazky1 = New IxleZa.Banka.Zavazky()
        Me.SuspendLayout()
        '
        'Zavazky1
        '
        Me.Zavazky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zavazky1.Location = New System.Drawing.Point(0, 0)
        Me.Zavazky1.Name = "Zavazky1"
        Me.Zavazky1.Size = New System.Drawing.Size(875, 516)
        Me.Zavazky1.TabIndex = 1
        '
        'frmZavazky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(875, 516)
        Me.Controls.Add(Me.Zavazky1)
        Me.Name = "frmZavazky"
        Me.Text = "Závazky"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Zavazky1 As Zavazky
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmZavazkyPlatit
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
        Me.Zavazky1 = New IxleZa.Banka.Zavazky()
        Me.SuspendLayout()
        '
        'Zavazky1
        '
        Me.Zavazky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zavazky1.Location = New System.Drawing.Point(0, 0)
        Me.Zavazky1.Name = "Zavazky1"
        Me.Zavazky1.Size = New System.Drawing.Size(959, 505)
        Me.Zavazky1.TabIndex = 1
        '
        'frmZavazkyPlatit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(959, 505)
        Me.Controls.Add(Me.Zavazky1)
        Me.Name = "frmZavazkyPlatit"
        Me.Text = "Závazky (k úhradě)"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Zavazky1 As Zavazky
End Class
