' Declares a SelectIDs event carrying integer IDs; the constructor just calls InitializeComponent.
Imports Ixleza

Public Class Synaptic_Cross_Rozklad_Vlastni

    Public Sub New()
        InitializeComponent()
    End Sub

    ' Události
    Public Event SelectIDs(ByVal IDs As List(Of Integer))
End Class
