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
        Uhrazen = 1
        Castecne_uhrazeno = 2
        ''' <summary>K dokladu je vytvoren prikaz k uhrade.</summary>
        Ve_zpracovani = 3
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
        Dim Cmd As New SqlCommand("SELECT isnull(ID_DruhDokladu, -1) FROM DOKLADY WHERE ID=@ID", Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@ID", ID)
            Return CType(CInt(Val(Cmd.ExecuteScalar & "")), Vydane.Enums.Druhy)
        Finally
            Database.Close(Cmd)
        End Try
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

End Class
End Namespace
