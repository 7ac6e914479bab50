Namespace NETCore.Warehouse.SkladoveKarty
Partial Public Class Karta

    ''' <summary>Posledni nakupni cena za MJ (SKLAD_Karty.Cena_PosledniNakupni); neexistujici karta ma 0.</summary>
    Public Shared ReadOnly Property Cena_PosledniNakupni(ByVal ID As Integer) As Double
        Get
            Return Database.cSysnum(Hodnota("SELECT Cena_PosledniNakupni FROM SKLAD_Karty WHERE ID=@ID", ID) & "")
        End Get
    End Property

End Class
End Namespace
