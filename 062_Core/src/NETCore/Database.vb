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
End Class
End Namespace
