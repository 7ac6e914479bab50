Namespace NETCore.Objednavky.Dodavatele
''' <summary>
''' Objednavky u dodavatelu: spolecne cteni drzi Core.Shared.Objednavky.Dodavatele.Objednavka
''' (038), tato trida je dedi a pridava rozhrani casti Objednavky (SetNew/GetInterface).
''' </summary>
Public Class Objednavka
    Inherits Core.[Shared].Objednavky.Dodavatele.Objednavka

    Private Shared iInterface As IxlezaInterface_Objednavky = Nothing

    Public Shared Sub SetNew(ByVal Value As IxlezaInterface_Objednavky)
        iInterface = Value
    End Sub

    Public Shared Function GetInterface() As IxlezaInterface_Objednavky
        Return iInterface
    End Function

    ''' <summary>Objednavka je vyrizena (OBJEDNAVKY.Je_Vyrizeno).</summary>
    Public Shared Property Uzavreno(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "Je_Vyrizeno")
        End Get
        Set(ByVal value As Boolean)
            ZapsatPriznak(ID, "Je_Vyrizeno", value)
        End Set
    End Property

    ''' <summary>Objednavka je odeslana dodavateli (OBJEDNAVKY.Je_Odeslano; pri odeslani i Odeslani_Datum, neni-li).</summary>
    Public Shared Property Odeslano(ByVal ID As Integer) As Boolean
        Get
            Return Priznak(ID, "Je_Odeslano")
        End Get
        Set(ByVal value As Boolean)
            ZapsatPriznak(ID, "Je_Odeslano", value)
            If value Then
                Dim cm As New SqlCommand("UPDATE OBJEDNAVKY SET Odeslani_Datum=getdate() WHERE ID=@ID AND Odeslani_Datum IS NULL", Database.Connection)
                Try
                    cm.Parameters.AddWithValue("@ID", ID)
                    cm.ExecuteNonQuery()
                Finally
                    Database.Close(cm)
                End Try
            End If
        End Set
    End Property

    Private Shared Function Priznak(ByVal ID As Integer, ByVal Sloupec As String) As Boolean
        Dim cm As New SqlCommand("SELECT isnull(" & Sloupec & ",0) FROM OBJEDNAVKY WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Return Val(cm.ExecuteScalar() & "") = 1
        Finally
            Database.Close(cm)
        End Try
    End Function

    Private Shared Sub ZapsatPriznak(ByVal ID As Integer, ByVal Sloupec As String, ByVal Hodnota As Boolean)
        Dim cm As New SqlCommand("UPDATE OBJEDNAVKY SET " & Sloupec & "=@H WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@H", If(Hodnota, 1, 0))
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
