Namespace NETCore.Objednavky.Odberatele
''' <summary>Poznamka a vozidlo polozky objednavky odberatele, jak je prenasi uzavreni kosiku (016 BasketFinisher).</summary>
Partial Public Class Polozka

    ''' <summary>Poznamka polozky (OBJEDNAVKY_Polozky.Poznamka).</summary>
    Public Shared Property Poznamka(ByVal ID As Integer) As String
        Get
            Return Hodnota(ID, "Poznamka") & ""
        End Get
        Set(ByVal value As String)
            Zapsat("UPDATE OBJEDNAVKY_Polozky SET Poznamka=@H WHERE ID=@ID", ID, If(value, ""))
        End Set
    End Property

    ''' <summary>Vozidlo zakaznika, pro ktere je polozka (OBJEDNAVKY_Polozky.ID_Vozidlo).</summary>
    Public Shared Property IDVozidlo(ByVal ID As Integer) As Integer
        Get
            Return CInt(Val(Hodnota(ID, "ID_Vozidlo") & ""))
        End Get
        Set(ByVal value As Integer)
            Zapsat(ID, "ID_Vozidlo", value)
        End Set
    End Property
End Class
End Namespace
