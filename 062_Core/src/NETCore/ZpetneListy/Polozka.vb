Namespace NETCore.ZpetneListy
''' <summary>
''' Polozka zpetneho listu (VRACENKY_Polozky): vazby na skladove doklady a dobropis, reseni,
''' mnozstvi, stav.
''' </summary>
Public Class Polozka
    Private Const Cteni As String = "VRACENKY_Polozky WITH (NOLOCK)"

    ''' <summary>Minusova vydejka (vratka), na niz byla polozka vracena na sklad; -1 zadna.</summary>
    Public Shared Property IDVydejka(ByVal ID As Integer) As Integer
        Get
            Return Database.UdajID(Cteni, "ID_Vydejka", ID)
        End Get
        Set(ByVal value As Integer)
            Database.ZapsatUdaj("VRACENKY_Polozky", "ID_Vydejka", ID, value)
            RefreshState(ID)
        End Set
    End Property

    ''' <summary>Prijemka (odkup) polozky; -1 zadna.</summary>
    Public Shared Property IDPrijemka(ByVal ID As Integer) As Integer
        Get
            Return Database.UdajID(Cteni, "ID_Prijemka", ID)
        End Get
        Set(ByVal value As Integer)
            Database.ZapsatUdaj("VRACENKY_Polozky", "ID_Prijemka", ID, value)
            RefreshState(ID)
        End Set
    End Property

    ''' <summary>Dobropis vystaveny zakaznikovi za polozku; -1 zadny.</summary>
    Public Shared Property IDDobropis(ByVal ID As Integer) As Integer
        Get
            Return Database.UdajID(Cteni, "RS_Dobropis_ID", ID)
        End Get
        Set(ByVal value As Integer)
            Database.ZapsatUdaj("VRACENKY_Polozky", "RS_Dobropis_ID", ID, value)
            RefreshState(ID)
        End Set
    End Property

    Public Shared Function IDReseni(ByVal ID As Integer) As Enums.Solution
        Return CType(Database.UdajID(Cteni, "ID_Reseni", ID), Enums.Solution)
    End Function

    Public Shared Function IDProdukt(ByVal ID As Integer) As Integer
        Return Database.UdajID(Cteni, "ID_Produkt", ID)
    End Function

    Public Shared Function Mnozstvi(ByVal ID As Integer) As Double
        Return Database.cSysnum(Database.Udaj(Cteni, "Mnozstvi", ID) & "")
    End Function

    ''' <summary>Spoluucast zakaznika v procentech (Kulance_Spoluucast).</summary>
    Public Shared Function ComplicityPercent(ByVal ID As Integer) As Double
        Return Database.cSysnum(Database.Udaj(Cteni, "Kulance_Spoluucast", ID) & "")
    End Function

    ''' <summary>Datum skladoveho dokladu, jimz byla vracena polozka puvodne vydana; DBNull, kdyz neni.</summary>
    Public Shared Function DatumPuvodniVydejky(ByVal ID As Integer) As Object
        Dim v As Object = Database.Scalar("SELECT P.Datum FROM VRACENKY_Polozky V JOIN DOKLADY_Polozky DP ON DP.ID=V.ID_Doklad_Polozka JOIN DOKLADY_Prijemky P ON P.ID=DP.ID_Prijemka WHERE V.ID=@ID", "@ID", ID)
        If v Is Nothing Then Return DBNull.Value
        Return v
    End Function

    ''' <summary>Zbozi polozky fyzicky doslo: datum prijeti zbozi je ted.</summary>
    Public Shared Sub FyzickyPrijato(ByVal ID As Integer)
        Database.ZapsatUdaj("VRACENKY_Polozky", "DT_PrijetiZbozi", ID, Now)
        RefreshState(ID)
    End Sub

    ''' <summary>Smaze polozku; polozku zapsanou na sklad nebo na dobropis smazat nelze (False).</summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        If IDVydejka(ID) > 0 OrElse IDPrijemka(ID) > 0 OrElse IDDobropis(ID) > 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Položka je zapsána na skladě nebo na dobropisu, nelze ji odstranit.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return Database.DeleteRecord("VRACENKY_Polozky", ID, True)
    End Function

    ''' <summary>
    ''' Prepocte stav polozky (STAV_IDStav, VRACENKY_Stavy): 1 prijata, 2 posouzena, 3 vyresena
    ''' (reseni zvoleno a provedeno skladovym dokladem nebo dobropisem, nebo storno).
    ''' </summary>
    Public Shared Sub RefreshState(ByVal ID As Integer)
        Database.Execute("UPDATE VRACENKY_Polozky SET STAV_IDStav = CASE " &
                         "WHEN isnull(ID_Reseni,0)=5 OR (isnull(ID_Reseni,0)>0 AND (isnull(ID_Vydejka,-1)>0 OR isnull(ID_Prijemka,-1)>0 OR isnull(RS_Dobropis_ID,-1)>0)) THEN 3 " &
                         "WHEN isnull(CH_Posouzeno,0)=1 THEN 2 ELSE 1 END WHERE ID=@ID", "@ID", ID)
    End Sub
End Class
End Namespace
