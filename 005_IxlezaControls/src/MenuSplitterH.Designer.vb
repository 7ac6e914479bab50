Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MenuSplitterH
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.pn2 = New System.Windows.Forms.Panel
        Me.pn1 = New System.Windows.Forms.Panel
        Me.SuspendLayout()
        '
        'pn2
        '
        Me.pn2.BackColor = System.Drawing.Color.DarkGray
        Me.pn2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn2.Location = New System.Drawing.Point(0, 0)
        Me.pn2.Name = "pn2"
        Me.pn2.Size = New System.Drawing.Size(150, 1)
        Me.pn2.TabIndex = 3
        '
        'pn1
        '
        Me.pn1.BackColor = System.Drawing.Color.White
        Me.pn1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pn1.ForeColor = System.Drawing.Color.White
        Me.pn1.Location = New System.Drawing.Point(0, 149)
        Me.pn1.Name = "pn1"
        Me.pn1.Size = New System.Drawing.Size(150, 1)
        Me.pn1.TabIndex = 2
        '
        'MenuSplitterH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.pn2)
        Me.Controls.Add(Me.pn1)
        Me.Name = "MenuSplitterH"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pn2 As System.Windows.Forms.Panel
    Friend WithEvents pn1 As System.Windows.Forms.Panel

End Class
