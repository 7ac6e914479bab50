Namespace NETCore.Produkty
''' <summary>
''' Karty sluzeb (SKLAD_Produkty s Je_Sluzba=1, nazev v Nazev_2); merna jednotka je
''' v Core.Shared.NETCore.Produkty.Sluzba (038).
''' </summary>
Public Class Sluzba
    Inherits Core.[Shared].NETCore.Produkty.Sluzba

    ''' <summary>ID karty sluzby s kodem Kod (krome BezIDSluzby), nebo -1.</summary>
    Public Shared Function GetID(ByVal Kod As String, ByVal BezIDSluzby As Integer) As Integer
        Return Database.ScalarID("SELECT TOP 1 ID FROM SKLAD_Produkty WHERE isnull(Je_Sluzba,0)=1 AND Kod_Zbozi=@Kod AND ID<>@Bez ORDER BY ID", "@Kod", Trim(Kod & ""), "@Bez", BezIDSluzby)
    End Function

    ''' <summary>Zalozi kartu sluzby s kodem, nazvem a popisem; vraci jeji ID.</summary>
    Public Shared Function Create(ByVal Kod As String, ByVal Nazev As String, ByVal Popis As String) As Integer
        Return CInt(Database.Scalar("INSERT INTO SKLAD_Produkty (Kod_Zbozi, Nazev_2, Popis, Je_Sluzba, ID_Level) VALUES (@Kod, @Nazev, @Popis, 1, 1); SELECT SCOPE_IDENTITY()", "@Kod", Trim(Kod & ""), "@Nazev", Trim(Nazev & ""), "@Popis", Popis & ""))
    End Function
    ''' <summary>Nazev karty sluzby IDSluzba (SKLAD_Produkty.Nazev_2); prazdny, kdyz karta neni.</summary>
    Public Shared Function Nazev(ByVal IDSluzba As Integer) As String
        Return Trim(Database.Scalar("SELECT Nazev_2 FROM SKLAD_Produkty WHERE ID=@ID", "@ID", IDSluzba) & "")
    End Function
End Class
End Namespace
