Imports System.Data.SqlClient
Namespace NETCore.Doklady
''' <summary>
''' Doklady libovolneho typu (DOKLADY) podle jejich ID, bez ohledu na cast, ktera je vede.
''' </summary>
Public Class UniversalController

    ''' <summary>
    ''' Otevre doklad v okne casti, ktera vede jeho typ (DOKLADY.ID_TypDokladu). Casti s okny
    ''' dokladu (prijem, vydej ...) zatim nemaji v Core rozhrani, pres ktere by doklad prevzaly;
    ''' dokud je nemaji, uzivatel se dozvi, ktery typ dokladu otevrit nelze.
    ''' </summary>
    Public Shared Sub Open(ByVal ID As Integer)
        Dim Cmd As New SqlCommand("SELECT T.Nazev FROM DOKLADY D LEFT JOIN DOKLADY_CIS_Typy T ON D.ID_TypDokladu=T.ID WHERE D.ID=@ID", Database.Connection)
        Cmd.Parameters.AddWithValue("@ID", ID)
        Dim Typ As Object = Cmd.ExecuteScalar
        Database.Close(Cmd)
        If Typ Is Nothing Then Exit Sub
        Ixleza.Controls.UI.MsgboxTranslated("Doklad typu '" & Typ & "' nelze otevřít: část programu, která jej vede, není k dispozici.", MsgBoxStyle.Exclamation, Nothing, "")
    End Sub

    ''' <summary>Stav uhrady dokladu (DOKLADY.Je_Uhrazeno).</summary>
    Public Enum StavDokladu
        Neuhrazeno = 0
        Uhrazeno = 1
        Castecne_uhrazeno = 2
        ''' <summary>K dokladu je vytvoren prikaz k uhrade.</summary>
        Ve_zpracovani = 3
    End Enum

    ''' <summary>Zpracovani zavazku: ve zpracovani (je k nemu prikaz) nebo ne.</summary>
    Public Enum StavyZavazku
        Nic = 0
        NeniVeZpracovani = 0
        VeZpracovani = 3
    End Enum

    ''' <summary>Castka dokladu, uhrazeno a zbyva uhradit, v domaci a v cizi mene.</summary>
    Public Structure CastkaDokladu
        Public IDMena As Integer
        Public IDMenaCizi As Integer
        Public Castka As Double
        Public Castka_Cizi As Double
        Public Castka_Uhrazeno As Double
        Public Castka_Uhrazeno_Cizi As Double
        Public Castka_ZbyvaUhradit As Double
        Public Castka_ZbyvaUhradit_Cizi As Double
        Public Uhrada As StavDokladu
    End Structure

    ''' <summary>
    ''' Castka dokladu a jeho uhrady (DOKLADY_Uhrady). Zbyva je abs(castka) - abs(uhrazeno); pod
    ''' setinu je doklad uhrazen, bez uhrad neuhrazen, jinak castecne uhrazen. Bez cizi meny
    ''' (ID_Mena_Cizi prazdne) plati cizi castky i mena domaci.
    ''' </summary>
    Public Shared Function Castka(ByVal ID As Integer) As CastkaDokladu
        Dim c As New CastkaDokladu With {.IDMena = -1, .IDMenaCizi = -1}
        Dim dt As New DataTable
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("SELECT D.ID_Mena, D.ID_Mena_Cizi, isnull(D.Castka,0) as Castka, D.Castka_Cizi, " &
                "(SELECT isnull(sum(U.Castka),0) FROM DOKLADY_Uhrady U WHERE U.ID_Doklad=D.ID) as Uhrazeno, " &
                "(SELECT isnull(sum(U.Castka_Cizi),0) FROM DOKLADY_Uhrady U WHERE U.ID_Doklad=D.ID) as Uhrazeno_Cizi " &
                "FROM DOKLADY D WHERE D.ID=@ID", cn)
            cm.Parameters.AddWithValue("@ID", ID)
            dt.Load(cm.ExecuteReader)
        End Using
        If dt.Rows.Count = 0 Then Return c
        Dim r As DataRow = dt.Rows(0)
        c.IDMena = CInt(Val(r("ID_Mena") & ""))
        c.Castka = CDbl(r("Castka"))
        c.Castka_Uhrazeno = CDbl(r("Uhrazeno"))
        If IsDBNull(r("ID_Mena_Cizi")) OrElse IsDBNull(r("Castka_Cizi")) Then
            c.IDMenaCizi = c.IDMena
            c.Castka_Cizi = c.Castka
            c.Castka_Uhrazeno_Cizi = c.Castka_Uhrazeno
        Else
            c.IDMenaCizi = CInt(r("ID_Mena_Cizi"))
            c.Castka_Cizi = CDbl(r("Castka_Cizi"))
            c.Castka_Uhrazeno_Cizi = CDbl(r("Uhrazeno_Cizi"))
        End If
        c.Castka_ZbyvaUhradit = Math.Abs(c.Castka) - Math.Abs(c.Castka_Uhrazeno)
        c.Castka_ZbyvaUhradit_Cizi = Math.Abs(c.Castka_Cizi) - Math.Abs(c.Castka_Uhrazeno_Cizi)
        If Math.Abs(c.Castka_ZbyvaUhradit) < 0.01 Then
            c.Uhrada = StavDokladu.Uhrazeno
        ElseIf c.Castka_Uhrazeno = 0 Then
            c.Uhrada = StavDokladu.Neuhrazeno
        Else
            c.Uhrada = StavDokladu.Castecne_uhrazeno
        End If
        Return c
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

    ''' <summary>Druh dokladu (DOKLADY.ID_DruhDokladu: 1 faktura, 8 dobropis ...).</summary>
    Public Shared Function Druh(ByVal ID As Integer) As Integer
        Return CInt(Val(Hodnota("ID_DruhDokladu", ID) & ""))
    End Function

    ''' <summary>Partner dokladu (DOKLADY.ID_Kontakt); -1 bez partnera.</summary>
    Public Shared Function IDPartner(ByVal ID As Integer) As Integer
        Dim v As Object = Hodnota("ID_Kontakt", ID)
        If v Is Nothing OrElse IsDBNull(v) Then Return -1
        Return CInt(v)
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

End Class
End Namespace
