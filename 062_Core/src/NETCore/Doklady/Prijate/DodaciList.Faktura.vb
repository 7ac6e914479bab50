Imports System.Data.SqlClient

Namespace NETCore.Doklady.Prijate
''' <summary>Dodaci listy dodavatele: datum zavedeni, hledani podle cisla a pripojeni k fakture (009).</summary>
Partial Public Class DodaciList

    ''' <summary>Datum zavedeni dodaciho listu (DOKLADY.Datum_Prijeti, jinak Datum).</summary>
    Public Shared Function DatumZavedeni(ByVal ID As Integer) As Date
        Dim v As Object = Database.Scalar("SELECT isnull(Datum_Prijeti, Datum) FROM DOKLADY WHERE ID=@ID", "@ID", ID)
        Return If(v Is Nothing OrElse IsDBNull(v), Now.Date, CDate(v))
    End Function

    ''' <summary>Prijaty dodaci list dodavatele IDDodavatel s cislem Cislo; -1 neni-li.</summary>
    Public Shared Function GetIDbyNumber(ByVal Cislo As String, ByVal IDDodavatel As Integer) As Integer
        Return CInt(Val(Database.Scalar("SELECT TOP 1 ID FROM DOKLADY WHERE ID_TypDokladu=@Typ AND ID_DruhDokladu=@Druh AND ID_Kontakt=@Kontakt AND Cislo_Dokladu=@Cislo ORDER BY ID DESC", "@Typ", CInt(Vydane.Enums.Typy.Prijate), "@Druh", CInt(Vydane.Enums.Druhy.DodaciList), "@Kontakt", IDDodavatel, "@Cislo", Cislo & "") & "-1"))
    End Function

    ''' <summary>
    ''' Pripoji dodaci list IDDodaciList k fakture IDDoklad (DOKLADY_VAZBY_DodaciListy s datem
    ''' dodaciho listu) a jeho dosud nevyuctovane polozky prevede na fakturu.
    ''' </summary>
    Public Shared Sub ConnectToInvoice(ByVal IDDodaciList As Integer, ByVal IDDoklad As Integer)
        Dim cm As New SqlCommand("INSERT INTO DOKLADY_VAZBY_DodaciListy (ID_DodaciList, ID_Doklad, Datum, Poznamka) VALUES (@DL, @Doklad, (SELECT Datum FROM DOKLADY WHERE ID=@DL), ''); " &
                                 "UPDATE DOKLADY_Polozky SET ID_Doklad=@Doklad WHERE ID_DodaciList=@DL AND isnull(ID_Doklad,-1)=-1", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@DL", IDDodaciList)
            cm.Parameters.AddWithValue("@Doklad", IDDoklad)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

End Class
End Namespace
