Imports System.Data.SqlClient

Namespace NETCore.Ceny.Prodejni
''' <summary>
''' Ceny karty skupiny (022 ctlCenySkupin, frmEditGroupPrice, frmEditGroupEndPrice, frmAddGroup_Fast):
''' ceny v mene (cizi mena v SKLAD_Produkty_Ceny_Cizi) a navrh pultove ceny skupiny z jeji
''' referencni ceny a marze.
''' </summary>
Partial Public Class Produktove

    ''' <summary>Sloupec ceny v hladine, oblasti a mene IDMena (hlavni mena: SKLAD_Produkty_Ceny); bez radku 0.</summary>
    Private Shared Function HodnotaMena(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal IDMena As Integer, ByVal Sloupec As String) As Double
        If Not CiziMena(IDMena) Then Return Hodnota(IDProdukt, IDHladina, IDArea, Sloupec)
        Return Database.cSysnum(Database.Scalar("SELECT " & Sloupec & " FROM SKLAD_Produkty_Ceny_Cizi WHERE ID_Produkt=@P AND ID_Hladina=@H AND isnull(ID_Area,-1)=@A AND ID_Mena=@M", "@P", IDProdukt, "@H", IDHladina, "@A", IDArea, "@M", IDMena) & "")
    End Function

    Private Shared Sub ZapsatMena(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal IDMena As Integer, ByVal Sloupec As String, ByVal Value As Double)
        If CiziMena(IDMena) Then
            NastavitCizi(IDProdukt, IDHladina, IDArea, IDMena, Sloupec, Value)
        Else
            Zapsat(IDProdukt, IDHladina, IDArea, Sloupec, Value)
        End If
    End Sub

    ''' <summary>Pultova cena (hladina 0) v oblasti a mene.</summary>
    Public Shared Property PultovaCena(ByVal IDProdukt As Integer, ByVal IDArea As Integer, ByVal IDMena As Integer) As Double
        Get
            Return HodnotaMena(IDProdukt, 0, IDArea, IDMena, "Cena_Prodejni")
        End Get
        Set(value As Double)
            ZapsatMena(IDProdukt, 0, IDArea, IDMena, "Cena_Prodejni", value)
        End Set
    End Property

    ''' <summary>Marze pultove ceny v oblasti a mene, v procentech.</summary>
    Public Shared Property PultovaMarze(ByVal IDProdukt As Integer, ByVal IDArea As Integer, ByVal IDMena As Integer) As Double
        Get
            Return HodnotaMena(IDProdukt, 0, IDArea, IDMena, "Marze_Procenta")
        End Get
        Set(value As Double)
            ZapsatMena(IDProdukt, 0, IDArea, IDMena, "Marze_Procenta", value)
        End Set
    End Property

    ''' <summary>Rabat v castce v hladine, oblasti a mene.</summary>
    Public Shared Property ProdejniCena_RabatCastka(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal IDMena As Integer) As Double
        Get
            Return HodnotaMena(IDProdukt, IDHladina, IDArea, IDMena, "Rabat_Castka")
        End Get
        Set(value As Double)
            ZapsatMena(IDProdukt, IDHladina, IDArea, IDMena, "Rabat_Castka", value)
        End Set
    End Property

    ''' <summary>Smaze ulozene ceny hladin nad 0 v oblasti a mene (hlavni mena: ClearStaticPrices).</summary>
    Public Shared Function ClearStaticPrices(ByVal IDProdukt As Integer, ByVal IDArea As Integer, ByVal IDMena As Integer) As Boolean
        If Not CiziMena(IDMena) Then Return ClearStaticPrices(IDProdukt, IDArea)
        Dim cm As New SqlCommand("DELETE FROM SKLAD_Produkty_Ceny_Cizi WHERE ID_Produkt=@P AND ID_Hladina>0 AND isnull(ID_Area,-1)=@A AND ID_Mena=@M", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@P", IDProdukt)
            cm.Parameters.AddWithValue("@A", IDArea)
            cm.Parameters.AddWithValue("@M", IDMena)
            cm.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Marze nove skupiny podle struktury skladu (SYSTEM_Kontakty_Ceny_Marze bez dodavatele, ID_Kontakt -1):
    ''' sortiment, podskupina, skupina, jinak cela struktura; bez ni 0.
    ''' </summary>
    Public Shared Function GetMarginForNew(ByVal IDSkupina As Integer, ByVal IDPodskupina As Integer, ByVal IDSortiment As Integer) As Double
        Dim Marze = Function(Typ As String, Parametr As String) "(SELECT max(Marze_Procenta) FROM SYSTEM_Kontakty_Ceny_Marze WHERE isnull(ID_Kontakt,-1)=-1 AND ID_Skupina_Typ=" & Typ &
                                                                " AND ID_Skupina=" & Parametr & " AND isnull(ID_Area,-1)=-1)"
        Return Database.cSysnum(Database.Scalar("SELECT coalesce(" & Marze("3", "@Sor") & ", " & Marze("2", "@Pod") & ", " & Marze("1", "@Sk") & ", " & Marze("-1", "-1") & ", 0)", "@Sor", IDSortiment, "@Pod", IDPodskupina, "@Sk", IDSkupina) & "")
    End Function

    ''' <summary>
    ''' Prepocita pultovou cenu skupiny v oblasti z referencni ceny 1 skupiny a jeji ulozene marze,
    ''' zaokrouhleno na Zaokrouhleni desetinnych mist. Zamcenou cenu (ZamekMOCMarze) jen s PrepsatZamcene;
    ''' bez referencni ceny se cena nemeni.
    ''' </summary>
    Public Shared Sub PrepocitatPultovouCenuSkupiny(ByVal IDSkupina As Integer, ByVal Zaokrouhleni As Integer, ByVal IDArea As Integer, ByVal PrepsatZamcene As Boolean)
        PultovaCenaSkupiny(IDSkupina, Zaokrouhleni, IDArea, PrepsatZamcene, PultovaMarze(IDSkupina, IDArea))
    End Sub

    ''' <summary>
    ''' Navrhne pultovou cenu skupiny jako PrepocitatPultovouCenuSkupiny; skupina bez vlastni marze
    ''' dostane marzi podle sveho zarazeni ve strukture (GetMarginForNew).
    ''' </summary>
    Public Shared Sub NavrhnoutPultovouCenuSkupiny(ByVal IDSkupina As Integer, ByVal Zaokrouhleni As Integer, ByVal IDArea As Integer, ByVal PrepsatZamcene As Boolean)
        Dim Marze As Double = PultovaMarze(IDSkupina, IDArea)
        If Marze <= 0 Then
            Dim cm As New SqlCommand("SELECT isnull(ID_Skupina,-1), isnull(ID_Podskupina,-1), isnull(ID_Sortiment,-1) FROM SKLAD_Produkty WHERE ID=@ID", Database.Connection)
            Dim rd As SqlDataReader = Nothing
            Try
                cm.Parameters.AddWithValue("@ID", IDSkupina)
                rd = cm.ExecuteReader
                If rd.Read Then Marze = GetMarginForNew(CInt(rd(0)), CInt(rd(1)), CInt(rd(2)))
            Finally
                Database.Close(rd, cm)
            End Try
        End If
        PultovaCenaSkupiny(IDSkupina, Zaokrouhleni, IDArea, PrepsatZamcene, Marze)
    End Sub

    Private Shared Sub PultovaCenaSkupiny(ByVal IDSkupina As Integer, ByVal Zaokrouhleni As Integer, ByVal IDArea As Integer, ByVal PrepsatZamcene As Boolean, ByVal Marze As Double)
        If ZamekMOCMarze(IDSkupina) AndAlso Not PrepsatZamcene Then Return
        Dim RC As Double = Nakupni.Skupinove.ReferencePrice1(IDSkupina)
        If RC <= 0 Then Return
        Zapsat(IDSkupina, 0, IDArea, "Marze_Procenta", Marze)
        Zapsat(IDSkupina, 0, IDArea, "Cena_Prodejni", Math.Round(RC * (1 + Marze / 100), Zaokrouhleni))
    End Sub

    ''' <summary>Navrhne ceny hladin skupiny z jeji pultove ceny (jako NavrhnoutCenyProduktu).</summary>
    Public Shared Sub NavrhnoutCenySkupiny(ByVal IDSkupina As Integer, ByVal IDArea As Integer)
        NavrhnoutCenyProduktu(IDSkupina, IDArea)
    End Sub

End Class
End Namespace
