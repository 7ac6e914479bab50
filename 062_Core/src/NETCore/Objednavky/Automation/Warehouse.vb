Imports System.Data.SqlClient
Namespace NETCore.Objednavky.Automation
''' <summary>
''' Objednani zbozi pro objednavku odberatele u dodavatelu (053 editor objednavky, tlacitko Objednat):
''' co volna zasoba skladu objednavky nepokryje a co jeste neni objednano, se objedna u dodavatele produktu.
''' </summary>
Public Class Warehouse

    ''' <summary>
    ''' Pro kazdou polozku objednavky odberatele IDObjednavka (mimo Neobjednavat) objedna u dodavatele produktu
    ''' zbytek (objednano - dodano - zruseno - uz objednano u dodavatele - volna zasoba karty): do otevrene
    ''' neodeslane objednavky dodavatele na skladu objednavky, jinak do nove. Polozky provaze
    ''' (OBJEDNAVKY_Polozky_Vazby). Vraci pocet objednanych polozek.
    ''' </summary>
    Public Function CreateAutomatedOrderByOrder(ByVal IDObjednavka As Integer) As Integer
        Dim Polozky As New List(Of Object())
        Dim cm As New SqlCommand("SELECT P.ID, Pr.ID_Parent, Pr.ID_Dodavatel, isnull(P.ID_SkladKarta,-1), " &
                                 "isnull(P.Mnozstvi,0)-isnull(P.Mnozstvi_Dodano,0)-isnull(P.Mnozstvi_Zruseno,0)-isnull((SELECT sum(isnull(V.Mnozstvi,0)) FROM OBJEDNAVKY_Polozky_Vazby V WHERE V.ID_PolozkaOdberatele=P.ID),0), " &
                                 "isnull(K.MJ_FIFO,0), O.ID_Sklad FROM OBJEDNAVKY_Polozky P JOIN OBJEDNAVKY O ON O.ID=P.ID_Objednavka JOIN SKLAD_Produkty Pr ON Pr.ID=P.ID_Produkt " &
                                 "LEFT JOIN SKLAD_Karty K ON K.ID=P.ID_SkladKarta WHERE P.ID_Objednavka=@ID AND isnull(P.Neobjednavat,0)=0 AND isnull(Pr.ID_Dodavatel,0)>0", Database.Connection)
        Dim dr As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", IDObjednavka)
            dr = cm.ExecuteReader
            While dr.Read
                Dim Vals(6) As Object
                dr.GetValues(Vals)
                Polozky.Add(Vals)
            End While
        Finally
            Database.Close(dr, cm)
        End Try

        Dim Pocet As Integer = 0
        Dim Objednavky As New Dictionary(Of Integer, Integer)
        For Each P As Object() In Polozky
            Dim Chybi As Double = CDbl(P(4)) - Math.Max(0, CDbl(P(5)))
            If Chybi <= 0 Then Continue For
            Dim IDDodavatel As Integer = CInt(P(2))
            Dim Session As New CurrentConnection.CurrentSessionInfo(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, CInt(Val(P(6) & "")))
            If Not Objednavky.ContainsKey(IDDodavatel) Then
                Dim IDObj As Integer = OtevrenaObjednavka(IDDodavatel, Session.IDSklad)
                If IDObj < 1 Then IDObj = Dodavatele.Objednavka.Create(Session, IDDodavatel, Partneri.Partner.IDCurrency(IDDodavatel), 1)
                Objednavky.Add(IDDodavatel, IDObj)
            End If
            Dim IDPolozka As Integer = Dodavatele.Objednavka.CreateItem(IDDodavatel, Objednavky(IDDodavatel), CInt(P(1)), CInt(P(3)), Chybi)
            Database.Execute("INSERT INTO OBJEDNAVKY_Polozky_Vazby (ID_Polozka, ID_PolozkaOdberatele, Mnozstvi) VALUES (@P, @O, @M)", "@P", IDPolozka, "@O", CInt(P(0)), "@M", Chybi)
            Pocet += 1
        Next
        Return Pocet
    End Function

    Private Shared Function OtevrenaObjednavka(ByVal IDDodavatel As Integer, ByVal IDSklad As Integer) As Integer
        Return CInt(Val(Database.Scalar("SELECT TOP 1 ID FROM OBJEDNAVKY WHERE ID_Typ=2 AND ID_Kontakt=@D AND ID_Sklad=@S AND isnull(Je_Odeslano,0)=0 AND isnull(Je_Vyrizeno,0)=0 ORDER BY ID DESC", "@D", IDDodavatel, "@S", IDSklad) & ""))
    End Function
End Class
End Namespace
