Imports System.Data.SqlClient

Namespace NETCore.Partneri.Dodavatel.OnLine
Partial Public Class UI

    ''' <summary>
    ''' Stav skladu dodavatele pro skupinu (jeho produkty v SYSTEM_Kontakty_Dodavatele_StavSkladu)
    ''' zapsany do bunky seznamu (022 ctlReplacing, sloupec StockSupplier); s JenSkladem bez zasoby
    ''' bunka zustava prazdna.
    ''' </summary>
    Public Class OnlineWSLoader
        Public ReadOnly Property Mnozstvi As Double

        Public Sub New(ByVal Bunka As Infragistics.Win.UltraWinListView.UltraListViewSubItem, ByVal IDDodavatel As Integer, ByVal Typ As Suppliers, ByVal IDSkupina As Integer, ByVal JenSkladem As Boolean)
            Dim cm As New SqlCommand("SELECT isnull(sum(S.MJ_Skladem),0) FROM SYSTEM_Kontakty_Dodavatele_StavSkladu S JOIN SKLAD_Produkty P ON P.ID=S.ID_Produkt " &
                                     "WHERE S.ID_Partner=@Dodavatel AND (P.ID=@Skupina OR P.ID_Parent=@Skupina)", NETCore.Database.Connection)
            Try
                cm.Parameters.AddWithValue("@Dodavatel", IDDodavatel)
                cm.Parameters.AddWithValue("@Skupina", IDSkupina)
                Mnozstvi = Val(cm.ExecuteScalar & "")
            Finally
                NETCore.Database.Close(cm)
            End Try
            If Mnozstvi > 0 OrElse Not JenSkladem Then Bunka.Value = Mnozstvi
        End Sub
    End Class

End Class
End Namespace
