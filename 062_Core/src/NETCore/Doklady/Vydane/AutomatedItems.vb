Imports System.Data.SqlClient
Namespace NETCore.Doklady.Vydane
''' <summary>
''' Automaticke polozky dopravy (AUTOMAT_Polozky_Dopravy: sluzba, mnozstvi a cena za MJ u dopravy), ktere
''' se pridavaji k dokladum a vydejkam s touto dopravou.
''' </summary>
Public Class AutomatedItems

    ''' <summary>
    ''' Prida k dokladu (u Vydejka k vydejce) ID automaticke polozky jeho dopravy, ktere jeste nema (stejny
    ''' produkt); vraci pocet pridanych polozek.
    ''' </summary>
    Public Shared Function PridatAutomatickePolozky(ByVal ID As Integer, ByVal Typ As frmAddService.DocumentType) As Integer
        Dim Tabulka As String = If(Typ = frmAddService.DocumentType.Vydejka, "DOKLADY_Prijemky", "DOKLADY")
        Dim Sloupec As String = If(Typ = frmAddService.DocumentType.Vydejka, "ID_Prijemka", "ID_Doklad")
        Dim cm As New SqlCommand("INSERT INTO DOKLADY_Polozky (" & Sloupec & ", ID_Produkt, Mnozstvi_Vydej, Cena_MJ, Cena_MJ_PoSleve, Cena_Celkem_PoSleve) " &
                                 "SELECT @ID, A.ID_Produkt, isnull(A.Mnozstvi,1), isnull(A.Cena_MJ,0), isnull(A.Cena_MJ,0), isnull(A.Cena_MJ,0) * isnull(A.Mnozstvi,1) " &
                                 "FROM AUTOMAT_Polozky_Dopravy A JOIN " & Tabulka & " D ON D.ID_Doprava=A.ID_Doprava WHERE D.ID=@ID " &
                                 "AND NOT EXISTS (SELECT 1 FROM DOKLADY_Polozky P WHERE P." & Sloupec & "=@ID AND P.ID_Produkt=A.ID_Produkt)", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Return cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
