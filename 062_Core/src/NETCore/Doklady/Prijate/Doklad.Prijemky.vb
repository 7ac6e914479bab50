Imports System.Data.SqlClient

Namespace NETCore.Doklady.Prijate
''' <summary>Prijate doklady, jak je vola prijem (009): prijemky dokladu a jeho interni cislo.</summary>
Partial Public Class Doklad

    ''' <summary>Prijemky (DOKLADY_Prijemky.ID), na ktere byly naskladneny polozky dokladu IDDoklad.</summary>
    Public Shared Function GetListPrijemky(ByVal IDDoklad As Integer) As Collection
        Return Prijemky("ID_Doklad", IDDoklad)
    End Function

    ''' <summary>Interni cislo dokladu (DOKLADY.Cislo_Interni).</summary>
    Public Shared Function CisloInterni(ByVal IDDoklad As Integer) As String
        Return Trim(Database.Scalar("SELECT Cislo_Interni FROM DOKLADY WHERE ID=@ID", "@ID", IDDoklad) & "")
    End Function

    ''' <summary>Ruzne prijemky polozek, jejichz sloupec Sloupec (ID_Doklad, ID_DodaciList) je ID.</summary>
    Friend Shared Function Prijemky(ByVal Sloupec As String, ByVal ID As Integer) As Collection
        Dim Vysledek As New Collection
        Dim cm As New SqlCommand("SELECT DISTINCT ID_Prijemka FROM DOKLADY_Polozky WHERE " & Sloupec & "=@ID AND ID_Prijemka>0 ORDER BY ID_Prijemka", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Using rd As SqlDataReader = cm.ExecuteReader
                While rd.Read
                    Vysledek.Add(CInt(rd(0)))
                End While
            End Using
        Finally
            Database.Close(cm)
        End Try
        Return Vysledek
    End Function
End Class
End Namespace
