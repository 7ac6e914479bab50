Namespace NETCore.Objednavky
''' <summary>
''' Rozdeli mnozstvi produktu na skladove karty skladu (SKLAD_Karty): nejdriv na kartu produktu
''' samotneho, potom na karty ostatnich produktu jeho skupiny (SKLAD_Produkty.ID_Parent), od
''' nejvetsi volne zasoby. Z karty se bere nejvyse jeji volna zasoba (MJ_FIFO - MJ_Rezervace).
''' </summary>
Public Class AutoSplitter

    ''' <summary>Co s mnozstvim, ktere karty skladu nepokryji.</summary>
    Public Enum NotAvailableBehaviaor
        ''' <summary>Nepokryte mnozstvi se vynecha: SplittedItems daji dohromady jen to, co je volne.</summary>
        Ignore = 0
    End Enum

    ''' <summary>Casti mnozstvi po kartach, v poradi, v jakem byly karty cerpany.</summary>
    Public ReadOnly Property SplittedItems As List(Of AutoSplitterItem) = New List(Of AutoSplitterItem)

    ''' <summary>
    ''' Rozdeli Mnozstvi produktu IDProdukt na karty skladu IDSklad. S JenTentoProdukt=True jen na
    ''' kartu produktu samotneho, jinak i na karty ostatnich produktu jeho skupiny.
    ''' </summary>
    Public Sub New(ByVal IDProdukt As Integer, ByVal IDSklad As Integer, ByVal Mnozstvi As Double, ByVal NotAvailable As NotAvailableBehaviaor, ByVal JenTentoProdukt As Boolean)
        If Mnozstvi <= 0 Then Exit Sub

        Dim Zbyva As Double = Mnozstvi
        Dim cm As New SqlCommand("SELECT Karty.ID, Karty.ID_Produkt, isnull(Karty.MJ_FIFO,0.0) - isnull(Karty.MJ_Rezervace,0.0) as Volne " &
                                 "FROM   SKLAD_Karty Karty with (nolock) " &
                                 "       JOIN SKLAD_Produkty Produkty with (nolock) ON Produkty.ID = Karty.ID_Produkt " &
                                 "WHERE  Karty.ID_Sklad = @IDSklad AND " &
                                 "       isnull(Karty.MJ_FIFO,0.0) - isnull(Karty.MJ_Rezervace,0.0) > 0.0 AND " &
                                 "       (Produkty.ID = @IDProdukt OR (@JenProdukt = 0 AND Produkty.ID_Level = 2 AND " &
                                 "        Produkty.ID_Parent = (SELECT ID_Parent FROM SKLAD_Produkty with (nolock) WHERE ID = @IDProdukt))) " &
                                 "ORDER BY CASE WHEN Produkty.ID = @IDProdukt THEN 0 ELSE 1 END, Volne DESC, Karty.ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@IDSklad", IDSklad)
            cm.Parameters.AddWithValue("@IDProdukt", IDProdukt)
            cm.Parameters.AddWithValue("@JenProdukt", If(JenTentoProdukt, 1, 0))
            rd = cm.ExecuteReader
            While Zbyva > 0 AndAlso rd.Read
                Dim Cast As Double = Math.Min(Database.cSysnum(rd("Volne") & ""), Zbyva)
                SplittedItems.Add(New AutoSplitterItem(CInt(rd("ID_Produkt")), CInt(rd("ID")), Cast))
                Zbyva -= Cast
            End While
        Finally
            Database.Close(rd, cm)
        End Try

        ' Zbyva > 0: sklad nepokryl cele mnozstvi. Pri Ignore se zbytek nikam neprida.
    End Sub

End Class
End Namespace
