' Fills a combo with one partner's contact persons; the shared Naplnit helper reads the rows, adds
' the optional -1 item and selects IDSelected.
Imports System.Data.SqlClient

Namespace NETCore.Partneri
Partial Public Class UI
    ''' <summary>Osoby partnera IDPartner (SYSTEM_Kontakty_Osoby), vybrana IDSelected, s Prazdna i prazdna polozka.</summary>
    Public Shared Sub FillListOfPartnerEmployee(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDPartner As Integer, ByVal IDSelected As Integer, ByVal Prazdna As Boolean)
        ' ltrim drops the leading space when Jmeno is null, and Naplnit trims the trailing one
        ' when Prijmeni is null.
        Dim cm As New SqlCommand("SELECT ID, ltrim(isnull(Jmeno,'') + ' ' + isnull(Prijmeni,'')) AS Jmeno FROM SYSTEM_Kontakty_Osoby WHERE ID_Kontakt=@ID ORDER BY Prijmeni, Jmeno", Database.Connection)
        cm.Parameters.AddWithValue("@ID", IDPartner)
        Naplnit(Cbo, cm, IDSelected, Prazdna)
    End Sub
End Class
End Namespace
