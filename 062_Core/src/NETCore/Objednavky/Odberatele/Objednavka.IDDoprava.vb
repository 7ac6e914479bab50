' Reads and writes the transport service of a customer order, OBJEDNAVKY.ID_Doprava, by order ID.
Namespace NETCore.Objednavky.Odberatele
Partial Public Class Objednavka
    ''' <summary>Dopravni sluzba objednavky odberatele (OBJEDNAVKY.ID_Doprava); -1 zadna.</summary>
    Public Shared Property IDDoprava(ByVal ID As Integer) As Integer
        Get
        ' isnull turns a NULL column into -1.
        Return Database.ScalarID("SELECT isnull(ID_Doprava,-1) FROM OBJEDNAVKY WHERE ID=@ID", "@ID", ID)
        End Get
        Set(ByVal value As Integer)
            Provest("UPDATE OBJEDNAVKY SET ID_Doprava=@H WHERE ID=@ID", ID, value)
        End Set
    End Property
End Class

End Namespace
