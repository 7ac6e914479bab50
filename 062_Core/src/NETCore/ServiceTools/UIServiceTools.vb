Imports System.Data.SqlClient

Namespace NETCore.ServiceTools
''' <summary>
''' Servisni kontroly skladu: kontrola FIFO skladovych karet porovna stav karty (SKLAD_Karty.MJ_FIFO)
''' se souctem prijmu a vydeju jejich polozek na skladovych dokladech.
''' </summary>
Public Class UIServiceTools

    ''' <summary>Karty z IDs, jejichz stav nesouhlasi s pohyby; s Zobrazit je vypise v hlaseni.</summary>
    Public Shared Function ShowFIFOConsistencyCheck(ByVal Zobrazit As Boolean, ByVal IDs As IEnumerable(Of Integer)) As List(Of Integer)
        Dim Chybne As New List(Of Integer)
        For Each ID As Integer In IDs.Distinct
            Dim cm As New SqlCommand("SELECT isnull(K.MJ_FIFO,0) - (SELECT isnull(sum(isnull(P.Mnozstvi_Prijem,0) - isnull(P.Mnozstvi_Vydej,0)),0) FROM DOKLADY_Polozky P WHERE P.ID_SkladKarta=K.ID AND isnull(P.ID_Prijemka,0)>0) FROM SKLAD_Karty K WHERE K.ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                If Math.Abs(Val(cm.ExecuteScalar & "")) > 0.0001 Then Chybne.Add(ID)
            Finally
                Database.Close(cm)
            End Try
        Next
        If Zobrazit AndAlso Chybne.Count > 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Ixleza.Controls.TSaver.TranslateObject("Stav skladové karty nesouhlasí s jejími pohyby") & ": " & String.Join(", ", Chybne), MsgBoxStyle.Exclamation, Nothing, "")
        End If
        Return Chybne
    End Function

    Public Shared Function ShowFIFOConsistencyCheck(ByVal Zobrazit As Boolean, ByVal ID As Integer) As List(Of Integer)
        Return ShowFIFOConsistencyCheck(Zobrazit, New Integer() {ID})
    End Function
End Class
End Namespace
