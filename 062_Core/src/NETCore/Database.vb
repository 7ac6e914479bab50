Namespace NETCore
''' <summary>
''' Pristup k databazi pro vsechny casti. Spojeni, uzavirani, NewID a prevody hodnot drzi
''' Core.Shared.Database (038); tato trida je dedi a pridava, co tam chybi.
''' </summary>
Public Class Database
    Inherits Core.[Shared].Database

    ''' <summary>
    ''' Smaze zaznam s danym ID z tabulky. S Ask=True se nejdriv zepta uzivatele (Question, nebo
    ''' vychozi otazka). Vraci True, kdyz byl zaznam smazan.
    ''' </summary>
    Public Shared Function DeleteRecord(ByVal Table As String, ByVal ID As Integer, Optional ByVal Ask As Boolean = False, Optional ByVal Question As String = "") As Boolean
        If Ask Then
            If Trim(Question & "").Length = 0 Then Question = "Opravdu odstranit vybraný záznam?"
            If Ixleza.Controls.UI.MsgboxTranslated(Question, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then Return False
        End If
        Dim cm As SqlCommand = Nothing
        Try
            cm = New SqlCommand("DELETE FROM [" & Replace(Table, "]", "]]") & "] WHERE ID=@ID", Connection)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return False
        Finally
            If cm IsNot Nothing Then Close(cm)
        End Try
    End Function

    ''' <summary>Datum d jako text (dd.MM.yyyy HH:mm:ss); nedatum je prazdny text.</summary>
    Public Overloads Shared Function cStringDate(ByVal d As Object) As String
        Return cStringDate(d, "")
    End Function


    ''' <summary>Verze databazoveho serveru (stavovy radek hlavniho okna).</summary>
    Public Shared ReadOnly Property SQLServerVersion As String
        Get
            Dim cm As New SqlCommand("SELECT 1", Connection)
            Try
                Return cm.Connection.ServerVersion
            Finally
                Close(cm)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Prikaz Sql na spojeni Connection; Parametry jsou dvojice jmeno, hodnota ("@ID", ID, ...),
    ''' hodnota Nothing jde jako NULL. Ctou a zapisuji jim Scalar, Execute a Tabulka.
    ''' </summary>
    Public Shared Function Prikaz(ByVal Sql As String, ByVal ParamArray Parametry() As Object) As SqlCommand
        Dim cm As New SqlCommand(Sql, Connection)
        For i As Integer = 0 To Parametry.Length - 2 Step 2
            cm.Parameters.AddWithValue(CStr(Parametry(i)), If(Parametry(i + 1), DBNull.Value))
        Next
        Return cm
    End Function

    ''' <summary>Prvni hodnota dotazu Sql s parametry (viz Prikaz); prikaz se zavre.</summary>
    Public Shared Function Scalar(ByVal Sql As String, ByVal ParamArray Parametry() As Object) As Object
        Dim cm As SqlCommand = Prikaz(Sql, Parametry)
        Try
            Return cm.ExecuteScalar
        Finally
            Close(cm)
        End Try
    End Function

    ''' <summary>Hodnota dotazu Sql (viz Scalar); NULL je Nothing.</summary>
    Public Shared Function Hodnota(ByVal Sql As String, ByVal ParamArray Parametry() As Object) As Object
        Dim v As Object = Scalar(Sql, Parametry)
        If IsDBNull(v) Then Return Nothing
        Return v
    End Function

    ''' <summary>ID (cele cislo) z dotazu Sql (viz Scalar); -1, kdyz dotaz nic nevrati nebo vrati NULL.</summary>
    Public Shared Function ScalarID(ByVal Sql As String, ByVal ParamArray Parametry() As Object) As Integer
        Dim v As Object = Scalar(Sql, Parametry)
        If v Is Nothing OrElse IsDBNull(v) Then Return -1
        Return CInt(v)
    End Function

    ''' <summary>Provede prikaz Sql s parametry (viz Prikaz), vraci pocet dotcenych radku; prikaz se zavre.</summary>
    Public Shared Function Execute(ByVal Sql As String, ByVal ParamArray Parametry() As Object) As Integer
        Dim cm As SqlCommand = Prikaz(Sql, Parametry)
        Try
            Return cm.ExecuteNonQuery
        Finally
            Close(cm)
        End Try
    End Function

    ''' <summary>Radky dotazu Sql s parametry (viz Prikaz); prikaz se zavre.</summary>
    Public Shared Function Tabulka(ByVal Sql As String, ByVal ParamArray Parametry() As Object) As DataTable
        Dim t As New DataTable
        Dim a As New SqlDataAdapter(Prikaz(Sql, Parametry))
        Try
            a.Fill(t)
        Finally
            Close(a)
        End Try
        Return t
    End Function

    ''' <summary>Hodnoty jako dvojice Predpona &amp; 0, Hodnoty(0), Predpona &amp; 1, ... (@P0, @P1, ...) pro Prikaz, Scalar, Execute a Tabulka.</summary>
    Public Shared Function Poradi(ByVal Predpona As String, ByVal Hodnoty() As Object) As Object()
        Dim p(Hodnoty.Length * 2 - 1) As Object
        For i As Integer = 0 To Hodnoty.Length - 1
            p(2 * i) = Predpona & i
            p(2 * i + 1) = Hodnoty(i)
        Next
        Return p
    End Function
End Class
End Namespace
