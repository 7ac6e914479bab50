Public Class Synaptic_Pokladna_Kontroly

#Region "Inicializace komponenty"

    ''' <summary>
    ''' The designer-created components must exist before the control is used.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

End Class
