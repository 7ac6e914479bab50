<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DB_COM_Messages
    Inherits IDashboardPane

    'Form einzel überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CtlSystemMessages1 = New IxleZa.Comunicator.ctlSystemMessages()
        Me.SuspendLayout()
        '
        'CtlSystemMessages1
        '
        Me.CtlSystemMessages1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CtlSystemMessages1.Location = New System.Drawing.Point(0, 0)
        Me.CtlSystemMessages1.Name = "CtlSystemMessages1"
        Me.CtlSystemMessages1.Size = New System.Drawing.Size(437, 304)
        Me.CtlSystemMessages1.TabIndex = 0
        '
        'DB_COM_Messages
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.CtlSystemMessages1)
        Me.Name = "DB_COM_Messages"
        Me.Size = New System.Drawing.Size(437, 304)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents CtlSystemMessages1 As IxleZa.Comunicator.ctlSystemMessages
End Class
