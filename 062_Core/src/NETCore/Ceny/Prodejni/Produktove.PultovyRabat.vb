Namespace NETCore.Ceny.Prodejni
Partial Public Class Produktove

    ''' <summary>Rabat v procentech pultove ceny produktu (hladina 0, bez oblasti; 022 Synaptic_Podpora_Ceny).</summary>
    Public Shared ReadOnly Property ProdejniCena_RabatProcenta(ByVal IDProdukt As Integer) As Double
        Get
            Return ProdejniCena_RabatProcenta(IDProdukt, 0, -1)
        End Get
    End Property

End Class
End Namespace
