Imports System.Data.SqlClient
Namespace NETCore.Objednavky.Dodavatele
Partial Public Class Objednavka
    ''' <summary>
    ''' Dokonci objednavku: co u polozek zbyva dodat, se zrusi, a objednavka je vyrizena
    ''' (053 FrmVydejObjednavek, nastroj Zrusit). Vraci True.
    ''' </summary>
    Public Shared Function FinishOrder(ByVal ID As Integer) As Boolean
        Database.Execute("UPDATE OBJEDNAVKY_Polozky SET Mnozstvi_Zruseno = isnull(Mnozstvi,0) - isnull(Mnozstvi_Dodano,0) WHERE ID_Objednavka=@ID", "@ID", ID)
        Uzavreno(ID) = True
        Return True
    End Function
End Class
End Namespace
