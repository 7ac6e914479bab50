Imports System.Data.SqlClient
Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>Skladova skupina: cleny, ktere volaji okna objednavek a rezervaci skupiny (008).</summary>
Partial Public Class Skupina

    ''' <summary>
    ''' Nejblizsi termin dodani skupiny: nejdrivejsi Termin_Dodani nedodanych polozek objednavek u
    ''' dodavatelu (typ 2) na produkty skupiny; bez takove polozky neplatne datum.
    ''' </summary>
    Public Shared Function TerminDodani(ByVal IDSkupina As Integer) As Core.DateTime.IxlezaDateTime
        Dim cm As New SqlCommand("SELECT min(P.Termin_Dodani) FROM OBJEDNAVKY_Polozky P JOIN OBJEDNAVKY O ON O.ID = P.ID_Objednavka JOIN SKLAD_Produkty S ON S.ID = P.ID_Produkt " &
                                 "WHERE O.ID_Typ=2 AND (S.ID=@ID OR S.ID_Parent=@ID) AND isnull(P.Mnozstvi,0) - isnull(P.Mnozstvi_Dodano,0) - isnull(P.Mnozstvi_Zruseno,0) > 0", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDSkupina)
            Dim v = cm.ExecuteScalar
            If v Is Nothing OrElse IsDBNull(v) Then Return New Core.DateTime.IxlezaDateTime
            Return New Core.DateTime.IxlezaDateTime With {.Valid = True, .Value = CDate(v)}
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
