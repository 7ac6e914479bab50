''' <summary>
''' Názvosloví: názvy produktů (SKLAD_CIS_Nazvy, jak je čtou karty a seznamy produktů) s
''' sortimentem, do kterého patří. Hledání v názvu a sortimentu; přidání, úprava, smazání názvu,
''' který žádný produkt nepoužívá.
''' </summary>
Public Class Editor_Nazvoslovi
    Inherits SeznamTabulky

    Public Sub New()
        MyBase.New("Názvosloví", "Názvy produktů a jejich sortimenty")
        Caption.AddSearchColumn("Název", "Nazev")
        Caption.AddSearchColumn("Sortiment", "Sortiment")
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT SKLAD_CIS_Nazvy.ID, SKLAD_CIS_Nazvy.Nazev, SKLAD_CIS_Nazvy.ID_Sortiment, SKLAD_CIS_Sortimenty.Nazev AS Sortiment, " &
               "(SELECT count(*) FROM SKLAD_Produkty WHERE SKLAD_Produkty.ID_Nazev=SKLAD_CIS_Nazvy.ID) AS PocetProduktu " &
               "FROM SKLAD_CIS_Nazvy LEFT JOIN SKLAD_CIS_Sortimenty ON SKLAD_CIS_Sortimenty.ID=SKLAD_CIS_Nazvy.ID_Sortiment"
    End Function

    Private Shared Function Dialog(ByVal Nadpis As String, ByVal Nazev As Object, ByVal IDSortiment As Object) As FrmUpravaZaznamu
        Dim f As New FrmUpravaZaznamu(Nadpis)
        f.PridatText("Nazev", "Název", Nazev, 100)
        f.PridatVyber("ID_Sortiment", "Sortiment", Seznam("SELECT ID, Nazev FROM SKLAD_CIS_Sortimenty ORDER BY Nazev"), IDSortiment)
        f.Kontrola = Function(d) If(CStr(d.Hodnota("Nazev")) = "", "Zadejte název.", "")
        Return f
    End Function

    Protected Overrides Function Novy() As Boolean
        Using f = Dialog("Nový název", "", Nothing)
            If Not f.Potvrdit() Then Return False
            Hodnota("INSERT INTO SKLAD_CIS_Nazvy (Nazev, ID_Sortiment) VALUES (@P0, @P1)", f.Hodnota("Nazev"), f.Hodnota("ID_Sortiment"))
            Return True
        End Using
    End Function

    Protected Overrides Function Upravit(ByVal ID As Integer) As Boolean
        Using f = Dialog("Název", Grid.SelectedValue("Nazev"), Hodnota("SELECT ID_Sortiment FROM SKLAD_CIS_Nazvy WHERE ID=@P0", ID))
            If Not f.Potvrdit() Then Return False
            Hodnota("UPDATE SKLAD_CIS_Nazvy SET Nazev=@P0, ID_Sortiment=@P1 WHERE ID=@P2", f.Hodnota("Nazev"), f.Hodnota("ID_Sortiment"), ID)
            Return True
        End Using
    End Function

    ''' <summary>Název, který má některý produkt, zůstane.</summary>
    Protected Overrides Function Smazat(ByVal ID As Integer) As Boolean
        If CInt(Hodnota("SELECT count(*) FROM SKLAD_Produkty WHERE ID_Nazev=@P0", ID)) > 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Název používají produkty, nelze jej smazat.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If
        Return Core.NETCore.Database.DeleteRecord("SKLAD_CIS_Nazvy", ID, True)
    End Function

End Class
