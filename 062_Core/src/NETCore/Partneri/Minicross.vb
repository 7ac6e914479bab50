Imports System.Data.SqlClient

Namespace NETCore.Partneri.Minicross
''' <summary>Polozka minicrossu; IDSkupina -1, kdyz dodavatel pro skupinu kod nema.</summary>
Public Class Minicross
    Public IDSkupina As Integer = -1
    Public CiziKod As String = ""
    Public CiziNazev As String = ""
End Class

''' <summary>
''' Minicross dodavatele (SYSTEM_Kontakty_Cross) z pohledu partnera: kod a nazev, pod nimiz dodavatel
''' vede nasi skupinu (kartu) produktu.
''' </summary>
Public Module MinicrossPartnera

    ''' <summary>Kod dodavatele IDDodavatel pro skupinu IDSkupina; overene zaznamy (Is_True) maji prednost.</summary>
    Public Function GetSupplierCodeFromIDSkupina(ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer) As Minicross
        Dim r As New Minicross
        Dim cmd As New SqlCommand("SELECT TOP 1 ID_Produkt, isnull(Cizi_Kod,'') AS Cizi_Kod, isnull(Cizi_Nazev,'') AS Cizi_Nazev FROM SYSTEM_Kontakty_Cross " &
                                  "WHERE ID_Produkt=@Skupina AND ID_Kontakt=@Dodavatel ORDER BY isnull(Is_True,0) DESC, ID", Database.Connection)
        cmd.Parameters.AddWithValue("@Skupina", IDSkupina)
        cmd.Parameters.AddWithValue("@Dodavatel", IDDodavatel)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cmd.ExecuteReader
            If rd.Read Then
                r.IDSkupina = CInt(rd("ID_Produkt"))
                r.CiziKod = Trim(rd("Cizi_Kod") & "")
                r.CiziNazev = Trim(rd("Cizi_Nazev") & "")
            End If
        Finally
            Database.Close(rd, cmd)
        End Try
        Return r
    End Function
End Module
End Namespace
