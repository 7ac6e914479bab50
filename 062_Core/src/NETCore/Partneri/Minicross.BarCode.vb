Imports System.Data.SqlClient

Namespace NETCore.Partneri.Minicross
''' <summary>Minicross dodavatele podle caroveho kodu a kodu dodavatele (prejimka a import carovym kodem, 009).</summary>
Partial Public Module MinicrossPartnera

    ''' <summary>Polozka minicrossu dodavatele IDDodavatel s carovym kodem BarCode (SYSTEM_Kontakty_Cross.BarCode).</summary>
    Public Function GetSupplierCodeByBarCode(ByVal BarCode As String, ByVal IDDodavatel As Integer) As Minicross
        Return Najit("BarCode=@Kod", BarCode, IDDodavatel)
    End Function

    ''' <summary>Polozka minicrossu dodavatele IDDodavatel s jeho kodem Kod.</summary>
    Public Function GetSupplierCodeDetailsBySupplierCode(ByVal Kod As String, ByVal IDDodavatel As Integer) As Minicross
        Return Najit("Cizi_Kod=@Kod", Kod, IDDodavatel)
    End Function

    ''' <summary>Nase skupina (produkt) pro carovy kod dodavatele; -1, neni-li.</summary>
    Public Function GetIDProduktByBarCode(ByVal BarCode As String, ByVal IDDodavatel As Integer) As Integer
        Return GetSupplierCodeByBarCode(BarCode, IDDodavatel).IDSkupina
    End Function

    Private Function Najit(ByVal Podminka As String, ByVal Kod As String, ByVal IDDodavatel As Integer) As Minicross
        Dim r As New Minicross
        Dim cmd As New SqlCommand("SELECT TOP 1 isnull(ID_Produkt,-1) AS ID_Produkt, isnull(Cizi_Kod,'') AS Cizi_Kod, isnull(Cizi_Nazev,'') AS Cizi_Nazev FROM SYSTEM_Kontakty_Cross " &
                                  "WHERE " & Podminka & " AND ID_Kontakt=@Dodavatel ORDER BY isnull(Is_True,0) DESC, ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cmd.Parameters.AddWithValue("@Kod", Kod & "")
            cmd.Parameters.AddWithValue("@Dodavatel", IDDodavatel)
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
