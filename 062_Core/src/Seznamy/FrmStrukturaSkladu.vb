''' <summary>
''' Struktura skladu: sortimenty (SKLAD_CIS_Sortimenty) zařazené pod podskupinu (úroveň 2) a
''' skupinu (úroveň 1) produktových skupin (SKLAD_CIS_ProduktoveSkupiny), jak ji čte 022
''' frmStruktura. Nový sortiment i úprava zadají skupinu, podskupinu a sortiment textem; chybějící
''' skupina nebo podskupina se založí. Smazat lze sortiment, který žádný název nepoužívá.
''' </summary>
Public Class FrmStrukturaSkladu
    Inherits SeznamTabulky

    Public Sub New()
        MyBase.New("Struktura skladu", "Skupiny, podskupiny a sortimenty")
        Caption.AddSearchColumn("Skupina", "Skupina")
        Caption.AddSearchColumn("Podskupina", "Podskupina")
        Caption.AddSearchColumn("Sortiment", "Sortiment")
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT SKLAD_CIS_Sortimenty.ID, Skupiny.Nazev AS Skupina, Podskupiny.Nazev AS Podskupina, SKLAD_CIS_Sortimenty.Nazev AS Sortiment, " &
               "(SELECT count(*) FROM SKLAD_CIS_Nazvy WHERE SKLAD_CIS_Nazvy.ID_Sortiment=SKLAD_CIS_Sortimenty.ID) AS PocetNazvu " &
               "FROM SKLAD_CIS_Sortimenty LEFT JOIN SKLAD_CIS_ProduktoveSkupiny Podskupiny ON Podskupiny.ID=SKLAD_CIS_Sortimenty.ID_Skupina " &
               "LEFT JOIN SKLAD_CIS_ProduktoveSkupiny Skupiny ON Skupiny.ID=Podskupiny.ID_Parent"
    End Function

    Private Shared Function Dialog(ByVal Nadpis As String, ByVal Skupina As String, ByVal Podskupina As String, ByVal Sortiment As String) As FrmUpravaZaznamu
        Dim f As New FrmUpravaZaznamu(Nadpis)
        f.PridatText("Skupina", "Skupina", Skupina, 100)
        f.PridatText("Podskupina", "Podskupina", Podskupina, 100)
        f.PridatText("Sortiment", "Sortiment", Sortiment, 100)
        f.Kontrola = Function(d) If(CStr(d.Hodnota("Skupina")) = "" OrElse CStr(d.Hodnota("Podskupina")) = "" OrElse CStr(d.Hodnota("Sortiment")) = "", "Zadejte skupinu, podskupinu i sortiment.", "")
        Return f
    End Function

    ''' <summary>ID skupiny dané úrovně a rodiče s tímto názvem; chybějící se založí.</summary>
    Private Shared Function IDSkupiny(ByVal Nazev As String, ByVal Level As Integer, ByVal IDParent As Integer) As Integer
        Dim ID As Object = Hodnota("SELECT min(ID) FROM SKLAD_CIS_ProduktoveSkupiny WHERE Nazev=@P0 AND ID_Level=@P1 AND ID_Parent=@P2", Nazev, Level, IDParent)
        If ID IsNot Nothing AndAlso Not IsDBNull(ID) Then Return CInt(ID)
        Return CInt(Hodnota("INSERT INTO SKLAD_CIS_ProduktoveSkupiny (Nazev, ID_Level, ID_Parent) VALUES (@P0, @P1, @P2); SELECT SCOPE_IDENTITY()", Nazev, Level, IDParent))
    End Function

    Private Shared Function IDPodskupiny(ByVal f As FrmUpravaZaznamu) As Integer
        Return IDSkupiny(CStr(f.Hodnota("Podskupina")), 2, IDSkupiny(CStr(f.Hodnota("Skupina")), 1, -1))
    End Function

    Protected Overrides Function Novy() As Boolean
        Using f = Dialog("Nový sortiment", "", "", "")
            If Not f.Potvrdit() Then Return False
            Hodnota("INSERT INTO SKLAD_CIS_Sortimenty (Nazev, ID_Skupina) VALUES (@P0, @P1)", f.Hodnota("Sortiment"), IDPodskupiny(f))
            Return True
        End Using
    End Function

    Protected Overrides Function Upravit(ByVal ID As Integer) As Boolean
        Using f = Dialog("Sortiment", Grid.SelectedValue("Skupina"), Grid.SelectedValue("Podskupina"), Grid.SelectedValue("Sortiment"))
            If Not f.Potvrdit() Then Return False
            Hodnota("UPDATE SKLAD_CIS_Sortimenty SET Nazev=@P0, ID_Skupina=@P1 WHERE ID=@P2", f.Hodnota("Sortiment"), IDPodskupiny(f), ID)
            Return True
        End Using
    End Function

    ''' <summary>Sortiment, pod kterým jsou názvy produktů, zůstane.</summary>
    Protected Overrides Function Smazat(ByVal ID As Integer) As Boolean
        If CInt(Hodnota("SELECT count(*) FROM SKLAD_CIS_Nazvy WHERE ID_Sortiment=@P0", ID)) > 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Sortiment obsahuje názvy produktů, nelze jej smazat.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If
        Return Core.NETCore.Database.DeleteRecord("SKLAD_CIS_Sortimenty", ID, True)
    End Function

End Class
