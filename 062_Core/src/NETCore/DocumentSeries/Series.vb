Namespace NETCore.DocumentSeries
''' <summary>
''' Ciselne rady dokladu po strediscich (DOKLADY_CiselneRady): docasne cislo (pristi cislo rady,
''' jen k zobrazeni) a konecne cislo (rada se posune).
''' </summary>
Public Class Series

    Public Class NumLine
        Public Property DruhDokladu As Enums.DocumentType
        Public Property Number As String = ""
    End Class

    Private Shared Function Posledni(ByVal cn As SqlConnection, ByVal tr As SqlTransaction, ByVal Druh As Enums.DocumentType, ByVal IDStredisko As Integer) As Integer
        Dim cm As New SqlCommand("SELECT isnull(max(Posledni),0) FROM DOKLADY_CiselneRady WHERE DruhDokladu=@Druh AND ID_Stredisko=@Stredisko", cn, tr)
        cm.Parameters.AddWithValue("@Druh", CInt(Druh))
        cm.Parameters.AddWithValue("@Stredisko", IDStredisko)
        Return CInt(cm.ExecuteScalar)
    End Function

    ''' <summary>Pristi cislo rady druhu dokladu ve stredisku relace; rada se neposune.</summary>
    Public Shared Function GetTemporarySeries(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal Druh As Enums.DocumentType) As String
        Using cn As SqlConnection = Database.Connection
            Return CStr(Posledni(cn, Nothing, Druh, Session.IDStredisko) + 1)
        End Using
    End Function

    ''' <summary>Vezme pristi cislo rady druhu dokladu ve stredisku relace.</summary>
    Public Shared Function GetFinalSeries(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal Druh As Enums.DocumentType) As NumLine
        Using cn As SqlConnection = Database.Connection
            Dim tr As SqlTransaction = cn.BeginTransaction
            Dim Cislo As Integer = Posledni(cn, tr, Druh, Session.IDStredisko) + 1
            Dim cm As New SqlCommand("UPDATE DOKLADY_CiselneRady SET Posledni=@Cislo WHERE DruhDokladu=@Druh AND ID_Stredisko=@Stredisko", cn, tr)
            cm.Parameters.AddWithValue("@Cislo", Cislo)
            cm.Parameters.AddWithValue("@Druh", CInt(Druh))
            cm.Parameters.AddWithValue("@Stredisko", Session.IDStredisko)
            If cm.ExecuteNonQuery() = 0 Then
                cm.CommandText = "INSERT INTO DOKLADY_CiselneRady (DruhDokladu, ID_Stredisko, Posledni) VALUES (@Druh, @Stredisko, @Cislo)"
                cm.ExecuteNonQuery()
            End If
            tr.Commit()
            Return New NumLine With {.DruhDokladu = Druh, .Number = CStr(Cislo)}
        End Using
    End Function
End Class
End Namespace
