Namespace NETCore.ServiceTools
''' <summary>
''' Servisni kontroly skladu: souhlas stavu skladove karty (SKLAD_Karty.MJ_FIFO) s pohyby, ktere ji
''' zmenily: zapsane polozky dokladu (DOKLADY_Polozky s PrijmutoNaSklad = 1: prijem Mnozstvi_Prijem,
''' vydej Mnozstvi_Vydej) mimo polozky stornovanych vydejek (storno je vratilo) a polozky prevodu,
''' ktere Transfer zapsal bez skladovych dokladu (DOKLADY_Prevody_Polozky bez ID_Vydejka, s
''' Mnozstvi_Prijem: ze zdrojove karty Mnozstvi, na cilovou Mnozstvi_Prijem); prevod 032 ma sve
''' zapsane polozky na vydejce a prijemce.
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
            Dim cm As New SqlCommand("SELECT isnull(K.MJ_FIFO,0) AS Stav, (SELECT isnull(sum(isnull(P.Mnozstvi_Prijem,0) - isnull(P.Mnozstvi_Vydej,0)),0) FROM DOKLADY_Polozky P LEFT JOIN DOKLADY_Prijemky V ON V.ID=P.ID_Prijemka " &
                                     "WHERE P.ID_SkladKarta=K.ID AND P.PrijmutoNaSklad=1 AND isnull(V.Je_Storno,0)=0) + " &
                                     "(SELECT isnull(sum(CASE WHEN T.C_ID_SkladKarta=K.ID THEN T.Mnozstvi_Prijem ELSE 0 END - CASE WHEN T.Z_ID_SkladKarta=K.ID THEN isnull(T.Mnozstvi,0) ELSE 0 END),0) FROM DOKLADY_Prevody_Polozky T " &
                                     "WHERE K.ID IN (T.Z_ID_SkladKarta, T.C_ID_SkladKarta) AND isnull(T.ID_Vydejka,0)<1 AND T.Mnozstvi_Prijem IS NOT NULL) AS Pohyby FROM SKLAD_Karty K WHERE K.ID=@ID", Database.Connection)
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
