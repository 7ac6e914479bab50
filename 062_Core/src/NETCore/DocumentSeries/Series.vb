Namespace NETCore.DocumentSeries
''' <summary>
''' Ciselne rady dokladu (DOKLADY_CiselneRady: predpona, pocet mist a posledni pouzite cislo
''' druhu dokladu). Cislo je predpona a poradove cislo doplnene nulami na pocet mist.
''' </summary>
Public Class Series

    ''' <summary>
    ''' Cislo, ktere dostane pristi doklad druhu Druh (jen k zobrazeni pri zakladani; rada se
    ''' nemeni). Druh bez rady da "".
    ''' </summary>
    Public Shared Function GetTemporarySeries(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal Druh As Enums.DocumentType) As String
        Dim cm As New SqlCommand("SELECT Predpona, PocetMist, Posledni FROM DOKLADY_CiselneRady WHERE DocumentType=@Druh", Database.Connection)
        cm.Parameters.AddWithValue("@Druh", CInt(Druh))
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            If Not rd.Read Then Return ""
            Return Cislo(rd, CInt(Val(rd("Posledni") & "")) + 1)
        Finally
            Database.Close(rd, cm)
        End Try
    End Function

    ''' <summary>
    ''' Pouzije dalsi cislo rady druhu Druh (posledni cislo se zvysi o jedno) a vrati ho. Druh bez
    ''' rady da neplatne cislo (Valid False, Number "").
    ''' </summary>
    Public Shared Function GetFinalSeries(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal Druh As Enums.DocumentType) As NumLine
        Dim cm As New SqlCommand("UPDATE DOKLADY_CiselneRady SET Posledni=isnull(Posledni,0)+1 WHERE DocumentType=@Druh; SELECT Predpona, PocetMist, Posledni FROM DOKLADY_CiselneRady WHERE DocumentType=@Druh", Database.Connection)
        cm.Parameters.AddWithValue("@Druh", CInt(Druh))
        Dim rd As SqlDataReader = cm.ExecuteReader
        Try
            If Not rd.Read Then Return New NumLine
            Return New NumLine(Druh, Cislo(rd, CInt(Val(rd("Posledni") & ""))))
        Finally
            Database.Close(rd, cm)
        End Try
    End Function

    ''' <summary>Cislo z rady; Valid False, kdyz druh dokladu radu nema.</summary>
    Public Class NumLine
        Public Property DruhDokladu As Enums.DocumentType
        Public Property Number As String = ""
        Public Property Valid As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal DruhDokladu As Enums.DocumentType, ByVal Cislo As String)
            Me.DruhDokladu = DruhDokladu
            Number = Cislo
            Valid = True
        End Sub
    End Class

    Private Shared Function Cislo(ByVal rd As SqlDataReader, ByVal Poradi As Integer) As String
        Return Trim(rd("Predpona") & "") & Poradi.ToString.PadLeft(CInt(Val(rd("PocetMist") & "")), "0"c)
    End Function
End Class
End Namespace
