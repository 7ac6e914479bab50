''' <summary>
''' Switches between three states, each first docking to Fill: UA1 started and shown, everything
''' hidden with UA1 stopped, or Panel1 shown with UA1 stopped.
''' </summary>
Public Class IChartProgress

    Sub StartProgress()
        Me.Dock = DockStyle.Fill
        Me.UA1.Visible = True
        Me.UA1.Start()
        Me.Panel1.Visible = False
        Me.Visible = True
    End Sub

    Sub StopProgress()
        Me.Dock = DockStyle.Fill
        Me.UA1.Visible = False
        Me.UA1.Stop()
        Me.Panel1.Visible = False
        Me.Visible = False
    End Sub

    Sub ShowNoData()
        Me.Dock = DockStyle.Fill
        Me.Panel1.Visible = True
        Me.UA1.Visible = False
        Me.UA1.Stop()
        Me.Visible = True
    End Sub

End Class
