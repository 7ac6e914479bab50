''' <summary>
''' Názvosloví: názvy produktů (SKLAD_CIS_Nazvy, jak je čtou karty a seznamy produktů) s
''' sortimentem, do kterého patří. Hledání v názvu a sortimentu; přidání, úprava, smazání názvu,
''' který žádný produkt nepoužívá.
''' </summary>
Public Class Editor_Nazvoslovi
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("Názvosloví", "Názvy produktů a jejich sortimenty")
        ' Each search column pairs a caption with a column alias returned by Dotaz.
        IxlezaCaption1.AddSearchColumn("Název", "Nazev")
        IxlezaCaption1.AddSearchColumn("Sortiment", "Sortiment")
    End Sub

    Protected Overrides Function Dotaz() As String
        ' PocetProduktu is a correlated count of the products that use each name. The LEFT JOIN
        ' keeps names whose sortiment row is missing, with a null Sortiment.
        Return "SELECT SKLAD_CIS_Nazvy.ID, SKLAD_CIS_Nazvy.Nazev, SKLAD_CIS_Nazvy.ID_Sortiment, SKLAD_CIS_Sortimenty.Nazev AS Sortiment, " &
               "(SELECT count(*) FROM SKLAD_Produkty WHERE SKLAD_Produkty.ID_Nazev=SKLAD_CIS_Nazvy.ID) AS PocetProduktu " &
               "FROM SKLAD_CIS_Nazvy LEFT JOIN SKLAD_CIS_Sortimenty ON SKLAD_CIS_Sortimenty.ID=SKLAD_CIS_Nazvy.ID_Sortiment"
    End Function

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        ' Field keys match the query's column names. ID_Sortiment is a required choice filled from
        ' sortiments sorted by name. Nazev is limited to 100 characters.
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Nazev", "Název") With {.MaxDelka = 100},
            New EditorZaznamu.Pole("ID_Sortiment", "Sortiment", EditorZaznamu.TypPole.Vyber, "SELECT ID, Nazev FROM SKLAD_CIS_Sortimenty ORDER BY Nazev") With {.Povinne = True}}
    End Function

    Protected Overrides Function Editor(ByVal ID As Integer) As EditorZaznamu
        Dim f As EditorZaznamu = MyBase.Editor(ID)
        f.Text = If(ID = 0, "Nový název", "Název")
        ' Kontrola returns an error text, or "" when the record may be saved. Appending "" makes a
        ' null name count as empty.
        f.Kontrola = Function(d) If(d.Hodnoty("Nazev") & "" = "", "Zadejte název.", "")
        Return f
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        ' ID 0 means a new record. Prikaz binds its extra arguments by position to @P0, @P1 and
        ' @P2.
        If ID = 0 Then
            Prikaz("INSERT INTO SKLAD_CIS_Nazvy (Nazev, ID_Sortiment) VALUES (@P0, @P1)", h("Nazev"), h("ID_Sortiment"))
        Else
            Prikaz("UPDATE SKLAD_CIS_Nazvy SET Nazev=@P0, ID_Sortiment=@P1 WHERE ID=@P2", h("Nazev"), h("ID_Sortiment"), ID)
        End If
        Return True
    End Function

    ''' <summary>Název, který má některý produkt, zůstane.</summary>
    Protected Overrides Function Smazat(ByVal ID As Integer) As Boolean
        ' The count is checked before DeleteRecord, so a name still referenced by any product is
        ' never deleted and the user gets a warning instead.
        If CInt(Prikaz("SELECT count(*) FROM SKLAD_Produkty WHERE ID_Nazev=@P0", ID)) > 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Název používají produkty, nelze jej smazat.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If
        Return Core.NETCore.Database.DeleteRecord("SKLAD_CIS_Nazvy", ID, True)
    End Function

End Class
