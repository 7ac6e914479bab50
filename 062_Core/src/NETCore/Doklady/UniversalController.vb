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

    ''' <summary>Částky dokladu: celkem a uhrazeno v domácí a v cizí měně.</summary>
    Public Structure CastkaDokladu
        Public Castka As Double
        Public Castka_Cizi As Double
        Public Castka_Uhrazeno As Double
        Public Castka_Uhrazeno_Cizi As Double
        Public IDMena As Integer
        Public IDMenaCizi As Integer
    End Structure

    ''' <summary>Částky dokladu (DOKLADY) a jeho úhrad (DOKLADY_Uhrady).</summary>
    Public Shared Function Castka(ByVal ID As Integer) As CastkaDokladu
        Dim r As New CastkaDokladu
        Dim Cmd As New SqlCommand("SELECT isnull(D.Castka,0) AS Castka, isnull(D.Castka_Cizi,0) AS Castka_Cizi, isnull(D.ID_Mena,0) AS ID_Mena, isnull(D.ID_Mena_Cizi,0) AS ID_Mena_Cizi, " &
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
                r.Castka_Uhrazeno = CDbl(rd("Uhrazeno"))
                r.Castka_Uhrazeno_Cizi = CDbl(rd("Uhrazeno_Cizi"))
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

End Class
End Namespace
