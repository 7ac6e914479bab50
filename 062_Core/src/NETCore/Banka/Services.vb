Imports System.Data.SqlClient

Namespace NETCore.Banka
''' <summary>Sluzby nad bankovnimi vypisy.</summary>
Public Class Services

    ''' <summary>
    ''' Priradi platbam vypisu partnera podle uctu protistrany (SYSTEM_Kontakty_CislaUctu):
    ''' VsechnyPlatby i tem, ktere partnera uz maji, jinak jen platbam bez partnera.
    ''' </summary>
    Public Shared Sub PairCustomers(ByVal VsechnyPlatby As Boolean)
        Dim dt As New DataTable
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("SELECT ID, isnull(PredCisloUctuProtistrany,'') + isnull(ZaklCisloUctuProtistrany,'') + isnull(KodBankyProtistrany,'') AS Ucet FROM BANKA_Vypisy_Polozky WHERE @Vse=1 OR isnull(ID_Kontakt,-1) < 1", cn)
            cm.Parameters.AddWithValue("@Vse", If(VsechnyPlatby, 1, 0))
            dt.Load(cm.ExecuteReader)
            For Each r As DataRow In dt.Rows
                Dim IDKontakt As Integer = Partneri.Partner.SearchByBankAccount(r("Ucet") & "", Core.Enums.MetodaHledani.Presne)
                If IDKontakt < 1 Then Continue For
                Dim u As New SqlCommand("UPDATE BANKA_Vypisy_Polozky SET ID_Kontakt=@K WHERE ID=@ID", cn)
                u.Parameters.AddWithValue("@K", IDKontakt)
                u.Parameters.AddWithValue("@ID", CInt(r("ID")))
                u.ExecuteNonQuery()
            Next
        End Using
    End Sub
End Class
End Namespace
