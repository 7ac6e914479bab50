Imports System.Data.SqlClient
Namespace NETCore.Objednavky
''' <summary>
''' Uvolnovani polozek objednavek odberatelu na sklad k vychystani (OBJEDNAVKY_Polozky_Release):
''' kolik z polozky lze vydat, urci AutoFinisher.
''' </summary>
Public Class AutoRelease

    ''' <summary>Zrusi nepotvrzena uvolneni polozky IDPolozka.</summary>
    Public Shared Sub ClearRelease(ByVal IDPolozka As Integer)
        Database.Execute("DELETE FROM OBJEDNAVKY_Polozky_Release WHERE IDPolozka=@ID AND DateCommited IS NULL", "@ID", IDPolozka)
    End Sub

    ''' <summary>
    ''' Uvolni na sklad IDSklad polozky objednavek strediska IDStredisko, kolik ze skladu dostanou a
    ''' jeste uvolneno nemaji; pozastavene objednavky jen u polozek s vynucenym uvolnenim. Vraci
    ''' pocet uvolnenych polozek.
    ''' </summary>
    Public Shared Function Release(ByVal IDStredisko As Integer, ByVal IDSklad As Integer) As Integer
        Dim Af As New AutoFinisher(IDStredisko, IDSklad)
        Af.LoadAutoFinisherData()
        Dim Pocet As Integer = 0
        For Each F As AutoFinisher.OrderFinisher In Af.Finisher.Values
            For Each I As AutoFinisher.OrderFinisherItem In F.Items.Values
                If F.ReleaseSuspended AndAlso Not I.EnforceSuspendedRelease Then Continue For
                Dim Mnozstvi As Double = Math.Min(I.QtyAvailable, I.QtyRemain) - I.QtyReleased
                If Mnozstvi <= 0 Then Continue For
                Database.Execute("INSERT INTO OBJEDNAVKY_Polozky_Release (IDPolozka, IDSklad, Mnozstvi, ORIGQTY, IDObjednavka) VALUES (@ID, @Sklad, @M, @M, @Obj)", "@ID", I.ID, "@Sklad", IDSklad, "@M", Mnozstvi, "@Obj", I.IDOrder)
                Pocet += 1
            Next
        Next
        Return Pocet
    End Function
End Class
End Namespace
