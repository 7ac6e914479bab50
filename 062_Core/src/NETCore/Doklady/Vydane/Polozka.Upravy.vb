Imports System.Data.SqlClient

Namespace NETCore.Doklady.Vydane
Partial Public Class Polozka

    ''' <summary>
    ''' Prepocet polozek dokladu IDDoklad na novy kurz KurzNovy jako 038 Sklad.Vydejka.PrepocetPolozekKurzem:
    ''' Rezim 1 ponecha ceny v mene dokladu (_Cizi) a ceny v zakladni mene z nich spocte novym kurzem
    ''' (nasobi se, s RateDivide deli), Rezim 2 ponecha ceny v zakladni mene a ceny v mene dokladu z nich
    ''' spocte novym kurzem (PrepocetCastekPolozky). Novy kurz se zapise do Kurz kazde polozky a castky
    ''' polozek se prepoctou; doklad prepocte volajici (052 frmZmenaKurzu.Ulozit), az zapise novy kurz dokladu.
    ''' Vraci True, kdyz prepocet probehl.
    ''' </summary>
    Public Shared Function PrepocetPolozekKurzem(ByVal IDDoklad As Integer, ByVal Rezim As Integer, ByVal KurzNovy As Double) As Boolean
        If KurzNovy <= 0 Then Return False
        Dim Kurz As String = If(Core.Setting.SettingForMenaKurz.RateDivide, " / ", " * ") & "@P1"
        If Rezim = 1 Then Prikaz("UPDATE DOKLADY_Polozky SET Cena_MJ=isnull(Cena_MJ_Cizi,0)" & Kurz & ", Cena_MJ_PoSleve=isnull(Cena_MJ_PoSleve_Cizi,0)" & Kurz & " WHERE ID_Doklad=@P0", IDDoklad, KurzNovy)
        Prikaz("UPDATE DOKLADY_Polozky SET Kurz=@P1 WHERE ID_Doklad=@P0", IDDoklad, KurzNovy)
        PrepocetCastekPolozky(IDDoklad, Rezim = 2, "ID_Doklad")
        Return True
    End Function

    ''' <summary>Body bonusoveho programu, za ktere se polozka prodava (DOKLADY_Polozky.BonusPoints).</summary>
    Public Shared Property BonusPoints(ByVal ID As Integer) As Double
        Get
            Return Castka("BonusPoints", ID)
        End Get
        Set(ByVal value As Double)
            Database.Execute("UPDATE DOKLADY_Polozky SET BonusPoints=@B WHERE ID=@ID", "@B", value, "@ID", ID)
        End Set
    End Property

    ''' <summary>Vydane mnozstvi polozky (Mnozstvi_Vydej).</summary>
    Public Shared Function Mnozstvi(ByVal ID As Integer) As Double
        Return Castka("Mnozstvi_Vydej", ID)
    End Function

    Private Shared Sub Prikaz(ByVal SQL As String, ByVal ParamArray Hodnoty() As Object)
        Database.Execute(SQL, Database.Poradi("@P", Hodnoty))
    End Sub

    ''' <summary>
    ''' Smaze polozku ID (s Ask az po potvrzeni) i polozky na ni vazane a prepocte jeji doklad.
    ''' Vraci True, kdyz byla smazana.
    ''' </summary>
    Public Shared Function DeleteByID(ByVal ID As Integer, ByVal Ask As Boolean) As Boolean
        If Ask AndAlso Ixleza.Controls.UI.MsgboxTranslated("Opravdu smazat položku dokladu?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Return False
        Dim IDDokladu As Integer = IDDoklad(ID)
        Prikaz("DELETE FROM DOKLADY_Polozky WHERE ID=@P0 OR ID_Polozka_Vazana=@P0", ID)
        If IDDokladu > 0 Then Doklad.PrepocetDokladu(IDDokladu)
        Return True
    End Function

    ''' <summary>Smaze vsechny polozky IDs (i vazane) po jednom potvrzeni.</summary>
    Public Shared Sub DeleteByIDsWithOrderDialog(ByVal IDs As IEnumerable(Of Integer))
        If IDs Is Nothing OrElse Not IDs.Any Then Exit Sub
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu smazat označené položky dokladu?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        For Each ID As Integer In IDs.ToList
            DeleteByID(ID, False)
        Next
    End Sub

    ''' <summary>Odpoji polozku ID z dokladu (zustane jen na sve vydejce, ID_Doklad = -1) a prepocte doklad.</summary>
    Public Shared Function DetachByID(ByVal ID As Integer) As Boolean
        Dim IDDokladu As Integer = IDDoklad(ID)
        Prikaz("UPDATE DOKLADY_Polozky SET ID_Doklad=-1 WHERE ID=@P0 AND isnull(ID_Prijemka,0)>0", ID)
        If IDDokladu > 0 Then Doklad.PrepocetDokladu(IDDokladu)
        Return True
    End Function

    ''' <summary>
    ''' Zbozi vazane na produkt polozky IDPolozka (SKLAD_Produkty_VazaneProdukty, ID_Typ 1) pridá na
    ''' doklad IDDoklad jako polozky vazane na ni (ID_Polozka_Vazana), v mnozstvi vazby krat mnozstvi
    ''' polozky a za cenu vazby; drive pridane vazane polozky nahradi. Vraci pocet pridanych.
    ''' </summary>
    Public Shared Function AddChainedItem(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer, ByVal IDPolozka As Integer) As Integer
        Prikaz("DELETE FROM DOKLADY_Polozky WHERE ID_Polozka_Vazana=@P0", IDPolozka)
        Dim cm As New SqlCommand("INSERT INTO DOKLADY_Polozky (ID_Doklad, ID_Typ, ID_DruhPohybu, ID_Produkt, ID_MJednotka, Mnozstvi_Vydej, Cena_MJ, Cena_MJ_PoSleve, Cena_Celkem_PoSleve, Sleva_Procenta, ID_Polozka_Vazana) " &
                                 "SELECT @Doklad, 1, 2, V.ID_Produkt_Vazany, P.ID_MJednotka, isnull(V.Mnozstvi,1) * isnull(P.Mnozstvi_Vydej,0), isnull(V.Cena,0), isnull(V.Cena,0), isnull(V.Cena,0) * isnull(V.Mnozstvi,1) * isnull(P.Mnozstvi_Vydej,0), 0, P.ID " &
                                 "FROM DOKLADY_Polozky P JOIN SKLAD_Produkty_VazaneProdukty V ON V.ID_Produkt=P.ID_Produkt AND isnull(V.ID_Typ,0)=1 WHERE P.ID=@ID", Database.Connection)
        Dim n As Integer
        Try
            cm.Parameters.AddWithValue("@Doklad", IDDoklad)
            cm.Parameters.AddWithValue("@ID", IDPolozka)
            n = cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        If n > 0 Then Doklad.PrepocetDokladu(IDDoklad)
        Return n
    End Function

    ''' <summary>Vazane zbozi ke vsem polozkam dokladu IDDoklad (AddChainedItem); True, kdyz nejake pribylo.</summary>
    Public Shared Function AddChainedItems(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDDoklad As Integer) As Boolean
        Dim t As DataTable = Database.Tabulka("SELECT ID FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND isnull(ID_Polozka_Vazana,0)<1", "@ID", IDDoklad)
        Dim n As Integer = 0
        For Each r As DataRow In t.Rows
            n += AddChainedItem(Session, IDDoklad, CInt(r("ID")))
        Next
        Return n > 0
    End Function

    ''' <summary>
    ''' Castky polozky ID z jejich jednotkovych cen, jak je 038 Sklad.Vydejka.CreateItem pise nove
    ''' polozce: s CiziKurzem nejprve ceny za MJ v mene dokladu (_Cizi) z cen v zakladni mene kurzem
    ''' polozky (Kurz, bez kurzu 1; deli se, s RateDivide nasobi), pak v obou menach s vydanym
    ''' mnozstvim castky celkem pred slevou a po sleve, sleva castkou a DPH sazby polozky (DPHSazba)
    ''' za MJ (zakladni mena) a celkem. Se Sloupec (napr. ID_Prijemka) vsechny polozky, jejichz Sloupec je ID.
    ''' </summary>
    Public Shared Sub PrepocetCastekPolozky(ByVal ID As Integer, ByVal CiziKurzem As Boolean, Optional ByVal Sloupec As String = "ID")
        If CiziKurzem Then
            Dim Kurz As String = If(Core.Setting.SettingForMenaKurz.RateDivide, " * ", " / ") & "CASE WHEN isnull(Kurz,0)=0 THEN 1 ELSE Kurz END"
            Prikaz("UPDATE DOKLADY_Polozky SET Cena_MJ_Cizi=isnull(Cena_MJ,0)" & Kurz & ", Cena_MJ_PoSleve_Cizi=isnull(Cena_MJ_PoSleve,0)" & Kurz & " WHERE " & Sloupec & "=@P0", ID)
        End If
        Dim Sloupce As New List(Of String) From {"Cena_MJ_DPH=isnull(Cena_MJ_PoSleve,0) * isnull(DPHSazba,0) / 100"}
        For Each Mena As String In {"", "_Cizi"}
            Dim Cena As String = "isnull(Cena_MJ" & Mena & ",0)", PoSleve As String = "isnull(Cena_MJ_PoSleve" & Mena & ",0)"
            Sloupce.Add("Cena_Celkem" & Mena & "=isnull(Mnozstvi_Vydej,0) * " & Cena)
            Sloupce.Add("Cena_Celkem_PoSleve" & Mena & "=isnull(Mnozstvi_Vydej,0) * " & PoSleve)
            Sloupce.Add("Sleva_Castka" & Mena & "=isnull(Mnozstvi_Vydej,0) * (" & Cena & " - " & PoSleve & ")")
            Sloupce.Add("Cena_Celkem_DPH" & Mena & "=isnull(Mnozstvi_Vydej,0) * " & PoSleve & " * isnull(DPHSazba,0) / 100")
        Next
        Prikaz("UPDATE DOKLADY_Polozky SET " & String.Join(", ", Sloupce) & " WHERE " & Sloupec & "=@P0", ID)
    End Sub

    ''' <summary>
    ''' Prodejni cena polozky ID jako prirazka Prirazka % k nakupni cene: s ZCenikove k cenikove
    ''' nakupni cene (Cena_Nakup_MJ), jinak ke skladove (Cena_MJ_Nakupni); sleva se nuluje. Castky,
    ''' DPH a ceny v mene dokladu se prepoctou (PrepocetCastekPolozky).
    ''' </summary>
    Public Shared Sub UpdateCustomerPrice(ByVal ID As Integer, ByVal Prirazka As Double, ByVal ZCenikove As Boolean)
        Dim Zaklad As String = If(ZCenikove, "isnull(Cena_Nakup_MJ,0)", "isnull(Cena_MJ_Nakupni,0)")
        Prikaz("UPDATE DOKLADY_Polozky SET Sleva_Procenta=0, Cena_MJ=" & Zaklad & " * (100 + @P1) / 100, Cena_MJ_PoSleve=" & Zaklad & " * (100 + @P1) / 100 WHERE ID=@P0", ID, Prirazka)
        PrepocetCastekPolozky(ID, True)
        Dim IDDokladu As Integer = IDDoklad(ID)
        If IDDokladu > 0 Then Doklad.PrepocetDokladu(IDDokladu)
    End Sub

End Class
End Namespace
