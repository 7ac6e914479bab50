Namespace NETCore.DocumentSeries
''' <summary>
''' Ciselne rady dokladu (DOKLADY_CiselneRady): rada druhu dokladu pro stredisko, nebo (bez
''' ID_Stredisko) pro vsechna strediska; predpona, pocet mist a posledni pouzite cislo. Cislo je
''' predpona a poradove cislo doplnene nulami na pocet mist. Druh bez rady dostane pri prvnim
''' konecnem cisle radu stredisek relace (bez predpony).
''' </summary>
Public Class Series

    ''' <summary>Cislo, ktere dostane pristi doklad druhu Druh (jen k zobrazeni; rada se nemeni).</summary>
    Public Shared Function GetTemporarySeries(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal Druh As Enums.DocumentType) As String
        Using cn As SqlConnection = Database.Connection
            Dim ID As Integer = Rada(cn, Nothing, Druh, Session.IDStredisko)
            If ID = 0 Then Return "1"
            Return Cislo(cn, Nothing, ID, 1)
        End Using
    End Function

    ''' <summary>Pouzije dalsi cislo rady druhu Druh (posledni cislo se zvysi o jedno) a vrati ho.</summary>
    Public Shared Function GetFinalSeries(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal Druh As Enums.DocumentType) As NumLine
        Using cn As SqlConnection = Database.Connection
            Dim tr As SqlTransaction = cn.BeginTransaction
            Dim ID As Integer = Rada(cn, tr, Druh, Session.IDStredisko)
            Dim cm As New SqlCommand("", cn, tr)
            cm.Parameters.AddWithValue("@Druh", CInt(Druh))
            cm.Parameters.AddWithValue("@Stredisko", Session.IDStredisko)
            If ID = 0 Then
                cm.CommandText = "INSERT INTO DOKLADY_CiselneRady (DruhDokladu, ID_Stredisko, Posledni) VALUES (@Druh, @Stredisko, 0); SELECT SCOPE_IDENTITY()"
                ID = CInt(cm.ExecuteScalar)
            End If
            cm.CommandText = "UPDATE DOKLADY_CiselneRady SET Posledni=isnull(Posledni,0)+1 WHERE ID=@ID"
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
            Dim Number As String = Cislo(cn, tr, ID, 0)
            tr.Commit()
            Return New NumLine(Druh, Number)
        End Using
    End Function

    ''' <summary>Cislo z rady; Valid False, kdyz cislo neni.</summary>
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

    ''' <summary>Rada druhu pro stredisko, jinak spolecna rada; 0, kdyz zadna neni.</summary>
    Private Shared Function Rada(ByVal cn As SqlConnection, ByVal tr As SqlTransaction, ByVal Druh As Enums.DocumentType, ByVal IDStredisko As Integer) As Integer
        Dim cm As New SqlCommand("SELECT TOP 1 ID FROM DOKLADY_CiselneRady WHERE DruhDokladu=@Druh AND (ID_Stredisko=@Stredisko OR ID_Stredisko IS NULL) ORDER BY CASE WHEN ID_Stredisko IS NULL THEN 1 ELSE 0 END", cn, tr)
        cm.Parameters.AddWithValue("@Druh", CInt(Druh))
        cm.Parameters.AddWithValue("@Stredisko", IDStredisko)
        Return CInt(Val(cm.ExecuteScalar & ""))
    End Function

    ''' <summary>Cislo rady ID: predpona a (posledni + Dalsi) na pocet mist.</summary>
    Private Shared Function Cislo(ByVal cn As SqlConnection, ByVal tr As SqlTransaction, ByVal ID As Integer, ByVal Dalsi As Integer) As String
        Dim cm As New SqlCommand("SELECT Predpona, PocetMist, Posledni FROM DOKLADY_CiselneRady WHERE ID=@ID", cn, tr)
        cm.Parameters.AddWithValue("@ID", ID)
        Using rd As SqlDataReader = cm.ExecuteReader
            rd.Read()
            Return Trim(rd("Predpona") & "") & (CInt(Val(rd("Posledni") & "")) + Dalsi).ToString.PadLeft(CInt(Val(rd("PocetMist") & "")), "0"c)
        End Using
    End Function
    ''' <summary>
    ''' Konecne cislo rady druhu Druh pro doklad s datem Datum (precislovani majetku podle data
    ''' porizeni). Rady nejsou vedene po letech, cislo je tedy dalsi cislo rady.
    ''' </summary>
    Public Shared Function GetFinalSeriesForDate(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal Druh As Enums.DocumentType, ByVal Datum As Date) As String
        Return GetFinalSeries(Session, Druh).Number
    End Function

    ''' <summary>
    ''' Zacne radu druhu Druh znovu od jednicky (009 PrecislovaniDokladu): posledni pouzite cislo
    ''' rady strediska relace (a spolecne rady) je 0. Rady nejsou vedene po letech, Datum tedy
    ''' radu nevybira.
    ''' </summary>
    Public Shared Sub CislenaRada_Reset(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal Druh As Enums.DocumentType, ByVal Datum As Date)
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("UPDATE DOKLADY_CiselneRady SET Posledni=0 WHERE DruhDokladu=@Druh AND (ID_Stredisko=@Stredisko OR ID_Stredisko IS NULL)", cn)
            cm.Parameters.AddWithValue("@Druh", CInt(Druh))
            cm.Parameters.AddWithValue("@Stredisko", Session.IDStredisko)
            cm.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Zapnuto po dobu automatickeho importu EDI (023 PCL.EDIAutomatedImport): doklady se tvori bez obsluhy.
    ''' </summary>
    Public Shared Property SystemInAutomationMode As Boolean = False

End Class
End Namespace
