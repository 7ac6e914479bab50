Imports System.Data.SqlClient
Namespace NETCore.Doklady
''' <summary>
''' Doklady libovolneho typu (DOKLADY) podle jejich ID, bez ohledu na cast, ktera je vede.
''' </summary>
Public Class UniversalController

    ''' <summary>
    ''' Otevre doklad v okne casti, ktera vede jeho typ (DOKLADY.ID_TypDokladu): prijate doklady
    ''' rozhranim prijmu (Prijate.Doklad), vydane rozhranim vydeje (Vydane.Doklad), ktera program
    ''' pri startu preda. Jiny typ, nebo chybi-li rozhrani, uzivatel se dozvi, ktery typ otevrit nelze.
    ''' </summary>
    Public Shared Sub Open(ByVal ID As Integer)
        Dim Cmd As New SqlCommand("SELECT D.ID_TypDokladu, T.Nazev FROM DOKLADY D LEFT JOIN DOKLADY_CIS_Typy T ON D.ID_TypDokladu=T.ID WHERE D.ID=@ID", Database.Connection)
        Dim Tabulka As New DataTable
        Try
            Cmd.Parameters.AddWithValue("@ID", ID)
            Tabulka.Load(Cmd.ExecuteReader)
        Finally
            Database.Close(Cmd)
        End Try
        If Tabulka.Rows.Count = 0 Then Exit Sub
        Dim IDTyp As Integer = CInt(Val(Tabulka.Rows(0)(0) & ""))
        If IDTyp = Vydane.Enums.Typy.Prijate AndAlso Prijate.Doklad.GetNew IsNot Nothing Then
            Prijate.Doklad.GetNew.Open(ID)
        ElseIf IDTyp = Vydane.Enums.Typy.Vydane AndAlso Vydane.Doklad.GetNew IsNot Nothing Then
            Vydane.Doklad.GetNew.Open(ID)
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Doklad typu '" & Tabulka.Rows(0)(1) & "' nelze otevřít: část programu, která jej vede, není k dispozici.", MsgBoxStyle.Exclamation, Nothing, "")
        End If
    End Sub

    ''' <summary>Stav uhrady dokladu (DOKLADY.Je_Uhrazeno).</summary>
    Public Enum StavDokladu
        Neuhrazeno = 0
        Uhrazeno = 1
        Uhrazen = 1
        Castecne_uhrazeno = 2
        ''' <summary>K dokladu je vytvoren prikaz k uhrade.</summary>
        Ve_zpracovani = 3
        ''' <summary>Uhrazeno pri prodeji v pokladne (paragon uhrazeny pokladnim dokladem).</summary>
        UhrazenoVPokladne = 4
        ''' <summary>Uhrazen zcela, nebo je uhrada zahajena (prikaz k uhrade); tisk dobropisu (052).</summary>
        UhrazenZcelaTeduZahajen = 5
    End Enum

    ''' <summary>Zpracovani zavazku: ve zpracovani (je k nemu prikaz) nebo ne.</summary>
    Public Enum StavyZavazku
        Nic = 0
        NeniVeZpracovani = 0
        VeZpracovani = 3
        Zarazen_do_bankovni_prikaz = 3
    End Enum


    ''' <summary>Částky dokladu: celkem a uhrazeno v domácí a v cizí měně.</summary>
    Public Structure CastkaDokladu
        Public Castka As Double
        Public Castka_Cizi As Double
        Public Castka_Uhrazeno As Double
        Public Castka_Uhrazeno_Cizi As Double
        Public IDMena As Integer
        Public Castka_ZbyvaUhradit As Double
        Public Castka_ZbyvaUhradit_Cizi As Double
        Public Uhrada As StavDokladu
        Public IDMenaCizi As Integer
        ''' <summary>Kurz dokladu (DOKLADY.Kurz); bez kurzu 1.</summary>
        Public Kurz As Double
    End Structure

    ''' <summary>Částky dokladu (DOKLADY) a jeho úhrad (DOKLADY_Uhrady).</summary>
    Public Shared Function Castka(ByVal ID As Integer) As CastkaDokladu
        Dim r As New CastkaDokladu
        Dim Cmd As New SqlCommand("SELECT isnull(D.Castka,0) AS Castka, isnull(D.Castka_Cizi,0) AS Castka_Cizi, isnull(D.ID_Mena,0) AS ID_Mena, isnull(D.ID_Mena_Cizi,0) AS ID_Mena_Cizi, isnull(D.Kurz,0) AS Kurz, " &
                                  "(SELECT isnull(sum(U.Castka),0) FROM DOKLADY_Uhrady U WHERE U.ID_Doklad=D.ID) AS Uhrazeno, " &
                                  "(SELECT isnull(sum(U.Castka_Cizi),0) FROM DOKLADY_Uhrady U WHERE U.ID_Doklad=D.ID) AS Uhrazeno_Cizi FROM DOKLADY D WHERE D.ID=@ID", Database.Connection)
        Cmd.Parameters.AddWithValue("@ID", ID)
        Dim rd As SqlDataReader = Cmd.ExecuteReader
        Try
            If rd.Read Then
                r.Castka = CDbl(rd("Castka"))
                r.Castka_Cizi = CDbl(rd("Castka_Cizi"))
                r.IDMena = CInt(rd("ID_Mena"))
                r.IDMenaCizi = CInt(rd("ID_Mena_Cizi"))
                r.Kurz = CDbl(rd("Kurz"))
                If r.Kurz = 0 Then r.Kurz = 1
                r.Castka_Uhrazeno = CDbl(rd("Uhrazeno"))
                r.Castka_Uhrazeno_Cizi = CDbl(rd("Uhrazeno_Cizi"))
                r.Castka_ZbyvaUhradit = Math.Abs(r.Castka) - Math.Abs(r.Castka_Uhrazeno)
                r.Castka_ZbyvaUhradit_Cizi = Math.Abs(r.Castka_Cizi) - Math.Abs(r.Castka_Uhrazeno_Cizi)
                If r.IDMenaCizi = 0 Then r.Castka_ZbyvaUhradit_Cizi = r.Castka_ZbyvaUhradit
                If Math.Abs(r.Castka_ZbyvaUhradit) < 0.01 Then
                    r.Uhrada = StavDokladu.Uhrazeno
                ElseIf r.Castka_Uhrazeno = 0 Then
                    r.Uhrada = StavDokladu.Neuhrazeno
                Else
                    r.Uhrada = StavDokladu.Castecne_uhrazeno
                End If
            End If
        Finally
            Database.Close(rd, Cmd)
        End Try
        Return r
    End Function

    ''' <summary>Druh dokladu (DOKLADY.ID_DruhDokladu).</summary>
    Public Shared Function Druh(ByVal ID As Integer) As Vydane.Enums.Druhy
        Return CType(CInt(Val(Database.Scalar("SELECT isnull(ID_DruhDokladu, -1) FROM DOKLADY WHERE ID=@ID", "@ID", ID) & "")), Vydane.Enums.Druhy)
    End Function

    ''' <summary>
    ''' Zavazek ve zpracovani ma Je_Uhrazeno 3. Zruseni zpracovani vrati Je_Uhrazeno stav uhrady
    ''' podle jeho uhrad (Castka).
    ''' </summary>
    Public Shared Property StavZavazku(ByVal ID As Integer) As StavyZavazku
        Get
            Return If(Val(Hodnota("Je_Uhrazeno", ID) & "") = StavDokladu.Ve_zpracovani, StavyZavazku.VeZpracovani, StavyZavazku.Nic)
        End Get
        Set(ByVal value As StavyZavazku)
            Dim Stav As Integer = If(value = StavyZavazku.VeZpracovani, CInt(StavDokladu.Ve_zpracovani), CInt(Castka(ID).Uhrada))
            Using cn As SqlConnection = Database.Connection
                Dim cm As New SqlCommand("UPDATE DOKLADY SET Je_Uhrazeno=@Stav WHERE ID=@ID", cn)
                cm.Parameters.AddWithValue("@Stav", Stav)
                cm.Parameters.AddWithValue("@ID", ID)
                cm.ExecuteNonQuery()
            End Using
        End Set
    End Property

    ''' <summary>Typ dokladu (DOKLADY.ID_TypDokladu: 1 prijaty, 2 vydany ...).</summary>
    Public Shared Function Typ(ByVal ID As Integer) As Integer
        Return CInt(Val(Hodnota("ID_TypDokladu", ID) & ""))
    End Function


    ''' <summary>Partner dokladu (DOKLADY.ID_Kontakt); -1 bez partnera.</summary>
    Public Shared Function IDPartner(ByVal ID As Integer) As Integer
        Dim v As Object = Hodnota("ID_Kontakt", ID)
        If v Is Nothing OrElse IsDBNull(v) Then Return -1
        Return CInt(v)
    End Function

    ''' <summary>Cizi mena dokladu (DOKLADY.ID_Mena_Cizi); 0 bez cizi meny.</summary>
    Public Shared Function IDMenaCizi(ByVal ID As Integer) As Integer
        Return CInt(Val(Hodnota("ID_Mena_Cizi", ID) & ""))
    End Function

    ''' <summary>Cislo dokladu.</summary>
    Public Shared Function Cislo(ByVal ID As Integer) As String
        Return Hodnota("Cislo_Dokladu", ID) & ""
    End Function

    Private Shared Function Hodnota(ByVal Sloupec As String, ByVal ID As Integer) As Object
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("SELECT " & Sloupec & " FROM DOKLADY WHERE ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", ID)
            Return cm.ExecuteScalar
        End Using
    End Function


    ''' <summary>Historie polozky dokladu IDPolozka: okno s doklady, na nichz se polozka produktu objevila.</summary>
    Public Shared Sub ShowItemHistoryInfo(ByVal IDPolozka As Integer)
        Dim t As New DataTable
        Dim cm As New SqlCommand("SELECT D.Cislo_Dokladu, D.Datum, P.Mnozstvi_Vydej, P.Mnozstvi_Prijem, P.Cena_MJ_PoSleve FROM DOKLADY_Polozky P LEFT JOIN DOKLADY D ON D.ID=P.ID_Doklad " &
                                 "WHERE P.ID_Produkt=(SELECT ID_Produkt FROM DOKLADY_Polozky WHERE ID=@ID) ORDER BY D.Datum DESC", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDPolozka)
            t.Load(cm.ExecuteReader)
        Finally
            Database.Close(cm)
        End Try
        Using F As New Form With {.Text = "Historie položky", .Width = 600, .Height = 400, .StartPosition = FormStartPosition.CenterParent}
            F.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .DataSource = t, .ReadOnly = True})
            F.ShowDialog()
        End Using
    End Sub

    Private Shared Function Sloupec(ByVal Nazev As String, ByVal ID As Integer) As String
        Return Database.Scalar("SELECT " & Nazev & " FROM DOKLADY WHERE ID=@ID", "@ID", ID) & ""
    End Function

    Private Shared Sub NastavSloupec(ByVal Nazev As String, ByVal ID As Integer, ByVal Hodnota As String)
        Database.Execute("UPDATE DOKLADY SET " & Nazev & "=@Hodnota WHERE ID=@ID", "@Hodnota", Hodnota & "", "@ID", ID)
    End Sub

    ''' <summary>Obsah dokladu (DOKLADY.Obsah); s Prepocitat se cte z nazvu jeho polozek.</summary>
    Public Shared Property Obsah(ByVal ID As Integer, ByVal Prepocitat As Boolean) As String
        Get
            If Not Prepocitat Then Return Sloupec("Obsah", ID)
            Dim cm As New SqlCommand("SELECT P.Nazev_Polozky FROM DOKLADY_Polozky DP JOIN SKLAD_Produkty P ON P.ID=DP.ID_Produkt WHERE DP.ID_Doklad=@ID ORDER BY DP.ID", Database.Connection)
            Dim Nazvy As New List(Of String)
            Dim rd As SqlDataReader = Nothing
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                rd = cm.ExecuteReader
                While rd.Read
                    Nazvy.Add(Trim(rd(0) & ""))
                End While
            Finally
                Database.Close(rd, cm)
            End Try
            Return String.Join(", ", Nazvy)
        End Get
        Set(ByVal value As String)
            NastavSloupec("Obsah", ID, value)
        End Set
    End Property

    ''' <summary>Stav obsahu dokladu (DOKLADY.StavObsahu): s Prepocitat "naskladneno", kdyz jsou vsechny polozky na prijemce/vydejce.</summary>
    Public Shared Property StavObsahu(ByVal ID As Integer, ByVal Prepocitat As Boolean) As String
        Get
            If Not Prepocitat Then Return Sloupec("StavObsahu", ID)
            Return If(CInt(Database.Scalar("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND isnull(ID_Prijemka,0)<1", "@ID", ID)) = 0, "naskladněno", "nenaskladněno")
        End Get
        Set(ByVal value As String)
            NastavSloupec("StavObsahu", ID, value)
        End Set
    End Property
    ''' <summary>Doklad je pohledavka nebo zavazek vedeny mimo system (DOKLADY.Je_MimoIS, zapisuje i Prijate.Doklad.Create); 052 PCLDoklady ho otevira v Doklad_PohledavkaMimoIS.</summary>
    Public Shared Property JePohledavkaZavazekMimoIS(ByVal ID As Integer) As Boolean
        Get
            Return Val(Database.Scalar("SELECT isnull(Je_MimoIS,0) FROM DOKLADY WHERE ID=@ID", "@ID", ID) & "") <> 0
        End Get
        Set(ByVal value As Boolean)
            Database.Execute("UPDATE DOKLADY SET Je_MimoIS=@V WHERE ID=@ID", "@V", If(value, 1, 0), "@ID", ID)
        End Set
    End Property

    ''' <summary>Sklad dokladu (DOKLADY.ID_Sklad); -1 bez skladu.</summary>
    Public Shared Function IDSklad(ByVal ID As Integer) As Integer
        Return CInt(Val(Hodnota("isnull(ID_Sklad,-1)", ID) & ""))
    End Function
End Class
End Namespace
