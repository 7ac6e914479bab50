Public Class SkladovaMultiskupina
    ''' <summary>
    ''' Nacist must follow InitializeComponent, which creates CtlPohybMultiskupina1; before that it
    ''' is Nothing.
    ''' </summary>
    Sub New(ByVal IDSkupina As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        CtlPohybMultiskupina1.Nacist(IDSkupina)
    End Sub
End Class
