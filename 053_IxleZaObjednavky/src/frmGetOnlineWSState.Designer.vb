<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGetOnlineWSState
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
        Me.lblStateTotal = New Ixleza.Controls.ILabel
        Me.lblStateCurrent = New Ixleza.Controls.ILabel
        Me.SuspendLayout()
        '
        'lblStateTotal
        '
        Me.lblStateTotal.Location = New System.Drawing.Point(29, 25)
        Me.lblStateTotal.Name = "lblStateTotal"
        Me.lblStateTotal.Size = New System.Drawing.Size(422, 23)
        Me.lblStateTotal.TabIndex = 0
        Me.lblStateTotal.Text = "UltraLabel1"
        '
        'lblStateCurrent
        '
        Me.lblStateCurrent.Location = New System.Drawing.Point(29, 94)
        Me.lblStateCurrent.Name = "lblStateCurrent"
        Me.lblStateCurrent.Size = New System.Drawing.Size(422, 23)
        Me.lblStateCurrent.TabIndex = 1
        Me.lblStateCurrent.Text = "UltraLabel2"
        '
        'frmGetOnlineWSState
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(519, 225)
        Me.Controls.Add(Me.lblStateCurrent)
        Me.Controls.Add(Me.lblStateTotal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmGetOnlineWSState"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmGetOnlineWSState"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblStateTotal As Ixleza.Controls.ILabel
    Friend WithEvents lblStateCurrent As Ixleza.Controls.ILabel
End Class
