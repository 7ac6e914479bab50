''' <summary>
''' Stav prostredku programu ve stavovem radku hlavniho okna (020 MainForm): pamet procesu v MB.
''' AutoCollect: hodnota se obnovuje sama kazdych 5 sekund.
''' </summary>
Public Class ctlResourcesState
    Inherits System.Windows.Forms.UserControl

    Private ReadOnly Lbl As New System.Windows.Forms.Label With {.Dock = System.Windows.Forms.DockStyle.Fill, .TextAlign = System.Drawing.ContentAlignment.MiddleRight}
    Private WithEvents Tmr As New System.Windows.Forms.Timer With {.Interval = 5000}

    Public Sub New()
        Controls.Add(Lbl)
        Collect()
    End Sub

    Public Property AutoCollect As Boolean
        Get
            Return Tmr.Enabled
        End Get
        Set(value As Boolean)
            Tmr.Enabled = value
        End Set
    End Property

    ''' <summary>Nacte pamet procesu a zobrazi ji.</summary>
    Public Sub Collect()
        Lbl.Text = Format(Process.GetCurrentProcess.WorkingSet64 / 1048576, "0") & " MB"
    End Sub

    Private Sub Tmr_Tick(sender As Object, e As EventArgs) Handles Tmr.Tick
        Collect()
    End Sub

    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing Then Tmr.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
