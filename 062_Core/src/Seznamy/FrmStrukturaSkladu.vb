''' <summary>
''' Struktura skladu: sortimenty (SKLAD_CIS_Sortimenty) zařazené pod podskupinu (úroveň 2) a
''' skupinu (úroveň 1) produktových skupin (SKLAD_CIS_ProduktoveSkupiny), jak ji čte 022
''' frmStruktura. Nový sortiment i úprava zadají skupinu, podskupinu a sortiment textem; chybějící
''' skupina nebo podskupina se založí. Smazat lze sortiment, který žádný název nepoužívá.
''' </summary>
Public Class FrmStrukturaSkladu
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("Struktura skladu", "Skupiny, podskupiny a sortimenty")
        IxlezaCaption1.AddSearchColumn("Skupina", "Skupina")
        IxlezaCaption1.AddSearchColumn("Podskupina", "Podskupina")
        IxlezaCaption1.AddSearchColumn("Sortiment", "Sortiment")
    End Sub

    Protected Overrides Function Dotaz() As String
        ' The same group table is joined twice. Podskupiny is the sortiment's direct parent and
        ' Skupiny is that parent's parent. The LEFT JOINs keep sortiments without them. PocetNazvu
        ' counts the product names under each sortiment.
        Return "SELECT SKLAD_CIS_Sortimenty.ID, Skupiny.Nazev AS Skupina, Podskupiny.Nazev AS Podskupina, SKLAD_CIS_Sortimenty.Nazev AS Sortiment, " &
               "(SELECT count(*) FROM SKLAD_CIS_Nazvy WHERE SKLAD_CIS_Nazvy.ID_Sortiment=SKLAD_CIS_Sortimenty.ID) AS PocetNazvu " &
               "FROM SKLAD_CIS_Sortimenty LEFT JOIN SKLAD_CIS_ProduktoveSkupiny Podskupiny ON Podskupiny.ID=SKLAD_CIS_Sortimenty.ID_Skupina " &
               "LEFT JOIN SKLAD_CIS_ProduktoveSkupiny Skupiny ON Skupiny.ID=Podskupiny.ID_Parent"
    End Function

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Skupina", "Skupina") With {.MaxDelka = 100},
            New EditorZaznamu.Pole("Podskupina", "Podskupina") With {.MaxDelka = 100},
            New EditorZaznamu.Pole("Sortiment", "Sortiment") With {.MaxDelka = 100}}
    End Function

    Protected Overrides Function Editor(ByVal ID As Integer) As EditorZaznamu
        Dim f As EditorZaznamu = MyBase.Editor(ID)
        f.Text = If(ID = 0, "Nový sortiment", "Sortiment")
        ' All three texts are required because saving resolves the group and subgroup by name.
        f.Kontrola = Function(d) If(d.Hodnoty("Skupina") & "" = "" OrElse d.Hodnoty("Podskupina") & "" = "" OrElse d.Hodnoty("Sortiment") & "" = "", "Zadejte skupinu, podskupinu i sortiment.", "")
        Return f
    End Function

    ''' <summary>ID skupiny dané úrovně a rodiče s tímto názvem; chybějící se založí.</summary>
    Private Shared Function IDSkupiny(ByVal Nazev As String, ByVal Level As Integer, ByVal IDParent As Integer) As Integer
        ' Looks up an exact match of name, level and parent, taking min(ID) if there are
        ' duplicates. An aggregate over no rows returns a single NULL, so DBNull means the group
        ' was not found.
        Dim ID As Object = Prikaz("SELECT min(ID) FROM SKLAD_CIS_ProduktoveSkupiny WHERE Nazev=@P0 AND ID_Level=@P1 AND ID_Parent=@P2", Nazev, Level, IDParent)
        If ID IsNot Nothing AndAlso Not IsDBNull(ID) Then Return CInt(ID)
        ' The INSERT and SCOPE_IDENTITY() run in one batch, so the value returned is the ID of the
        ' row just created. CInt converts it to Integer.
        Return CInt(Prikaz("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (Nazev, ID_Level, ID_Parent) VALUES (@P0, @P1, @P2); SELECT SCOPE_IDENTITY()", Nazev, Level, IDParent))
    End Function

    Private Shared Function IDPodskupiny(ByVal h As Dictionary(Of String, Object)) As Integer
        ' The top group is resolved at level 1 with parent -1, and then the subgroup at level 2
        ' under it. For example, with group "A" and subgroup "B", A is found or created first, say
        ' with ID 7, and then B is found or created with parent 7.
        Return IDSkupiny(CStr(h("Podskupina")), 2, IDSkupiny(CStr(h("Skupina")), 1, -1))
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        If ID = 0 Then
            ' ID_Skupina stores the subgroup's ID, not the top group's.
            Prikaz("INSERT INTO SKLAD_CIS_Sortimenty (Nazev, ID_Skupina) VALUES (@P0, @P1)", h("Sortiment"), IDPodskupiny(h))
        Else
            ' Renaming the group texts when editing can create new groups. The previous groups
            ' stay in the table.
            Prikaz("UPDATE SKLAD_CIS_Sortimenty SET Nazev=@P0, ID_Skupina=@P1 WHERE ID=@P2", h("Sortiment"), IDPodskupiny(h), ID)
        End If
        Return True
    End Function

    ''' <summary>Sortiment, pod kterým jsou názvy produktů, zůstane.</summary>
    Protected Overrides Function Smazat(ByVal ID As Integer) As Boolean
        ' The count is checked before DeleteRecord, so a sortiment that any product name still
        ' uses is kept and the user gets a warning instead.
        If CInt(Prikaz("SELECT count(*) FROM SKLAD_CIS_Nazvy WHERE ID_Sortiment=@P0", ID)) > 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Sortiment obsahuje názvy produktů, nelze jej smazat.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If
        Return Core.NETCore.Database.DeleteRecord("SKLAD_CIS_Sortimenty", ID, True)
    End Function

End Class
