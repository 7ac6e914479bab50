Namespace NETCore.Produkty
Partial Public Class Skupina
    ''' <summary>
    ''' Produkt podle interniho cisla, jak ho posila dodavatel, ktery vede nase cisla produktu
    ''' (Dodavatel.EDIUseSupplierInternalCode): cislo je ID produktu (SKLAD_Produkty.ID); -1 neni.
    ''' </summary>
    Public Shared Function GetIDInternalCode(ByVal Kod As String) As Integer
        Dim ID As Integer
        If Not Integer.TryParse(Trim(Kod & ""), ID) Then Return -1
        Return If(CInt(Database.Scalar("SELECT count(*) FROM SKLAD_Produkty WHERE ID=@ID", "@ID", ID)) > 0, ID, -1)
    End Function
End Class
End Namespace
