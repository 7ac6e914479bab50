<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCarSearchTester
    Inherits Ixleza.Controls.IForm

    'Overrides sub Dispose to clean managed objects!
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
        Me.CtlCarSearch1 = New Ixleza.Tecdoc.ctlCarSearch()
        Me.SuspendLayout()
        '
        'CtlCarSearch1
        '
        Me.CtlCarSearch1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CtlCarSearch1.BorderColor = System.Drawing.Color.DarkGray
        Me.CtlCarSearch1.BorderColor2 = System.Drawing.Color.DarkGray
        Me.CtlCarSearch1.BorderColor3DBase = System.Drawing.Color.Empty
        Me.CtlCarSearch1.BorderStyle = CType(14, Infragistics.Win.UIElementBorderStyle)
        Me.CtlCarSearch1.Location = New System.Drawing.Point(38, 24)
        Me.CtlCarSearch1.Name = "CtlCarSearch1"
        Me.CtlCarSearch1.Size = New System.Drawing.Size(727, 40)
        Me.CtlCarSearch1.TabIndex = 4
        '
        'frmCarSearchTester
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(803, 446)
        Me.Controls.Add(Me.CtlCarSearch1)
        Me.Name = "frmCarSearchTester"
        Me.Text = "frmCarSearchTester"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CtlCarSearch1 As Ixleza.Tecdoc.ctlCarSearch
End Class
