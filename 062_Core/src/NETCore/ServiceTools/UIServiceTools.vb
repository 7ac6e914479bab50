Namespace NETCore.ServiceTools
''' <summary>
''' Servisni kontroly skladu: souhlas stavu skladove karty (SKLAD_Karty.MJ_FIFO) s jejimi pohyby
''' (DOKLADY_Polozky: prijem Mnozstvi_Prijem, vydej Mnozstvi_Vydej).
''' </summary>
Public Class UIServiceTools

    ''' <summary>Kontrola jedne karty.</summary>
    Public Shared Sub ShowFIFOConsistencyCheck(ByVal Opravit As Boolean, ByVal IDKarta As Integer)
        ShowFIFOConsistencyCheck(Opravit, New List(Of Integer) From {IDKarta})
    End Sub

    ''' <summary>
    ''' Porovna stav karet s jejich pohyby a ukaze karty, jejichz stav nesouhlasi; s Opravit jim
    ''' stav nastavi podle pohybu.
    ''' </summary>
    Public Shared Sub ShowFIFOConsistencyCheck(ByVal Opravit As Boolean, ByVal IDKarty As List(Of Integer))
        Dim Rozdily As New System.Text.StringBuilder
        For Each ID As Integer In IDKarty
            Dim cm As New SqlCommand("SELECT isnull(K.MJ_FIFO,0) AS Stav, (SELECT isnull(sum(isnull(P.Mnozstvi_Prijem,0) - isnull(P.Mnozstvi_Vydej,0)),0) FROM DOKLADY_Polozky P WHERE P.ID_SkladKarta=K.ID) AS Pohyby FROM SKLAD_Karty K WHERE K.ID=@ID", Database.Connection)
            Dim Stav, Pohyby As Double
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Using rd As SqlDataReader = cm.ExecuteReader
                    If Not rd.Read Then Continue For
                    Stav = CDbl(rd("Stav")) : Pohyby = CDbl(rd("Pohyby"))
                End Using
            Finally
                Database.Close(cm)
            End Try
            If Math.Abs(Stav - Pohyby) < 0.0001 Then Continue For
            Rozdily.AppendLine(ID & ": " & Stav & " / " & Pohyby)
            If Opravit Then
                Database.Execute("UPDATE SKLAD_Karty SET MJ_FIFO=@Stav WHERE ID=@ID", "@Stav", Pohyby, "@ID", ID)
            End If
        Next
        If Rozdily.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Stav karet souhlasí s jejich pohyby.", MsgBoxStyle.Information, Nothing, "")
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Stav karet nesouhlasí s pohyby (karta: stav / pohyby):" & vbCrLf & Rozdily.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        End If
    End Sub

End Class
End Namespace
