Namespace NETCore.Accounting.GUI
''' <summary>
''' Účtová osnova (UCTO_Predkontace): účty s číslem (šest znaků, jak je čtou deník, hlavní kniha a
''' výkazy), názvem, typem účtu (1 rozvahový, 2 výsledkový) a příznakem inventarizace, který čte
''' výběr účtů inventarizace (028 AddInventarizace). Přidání, úprava, smazání a hledání.
''' </summary>
Public Class FrmUctoPredkontaceEditor
    Inherits Core.SeznamTabulky

    Private Shared ReadOnly TypyUctu As New Dictionary(Of Integer, String) From {{1, "Rozvahový"}, {2, "Výsledkový"}}

    Public Sub New()
        MyBase.New("Účtová osnova", "Účty pro předkontace, deník a výkazy")
        Caption.AddSearchColumn("Číslo", "Cislo")
        Caption.AddSearchColumn("Název", "Nazev")
    End Sub

    Protected Overrides Function Dotaz() As String
        Return "SELECT ID, Cislo, Nazev, ID_TypUctu, CASE ID_TypUctu WHEN 1 THEN N'Rozvahový' WHEN 2 THEN N'Výsledkový' ELSE N'' END AS TypUctu, " &
               "isnull(Inventarizovat,0) AS Inventarizovat FROM UCTO_Predkontace"
    End Function

    Private Function Dialog(ByVal Nadpis As String, ByVal ID As Integer) As FrmUpravaZaznamu
        Dim r As DataRow = Nothing
        If ID > 0 Then
            Dim t As New DataTable
            Dim a As New SqlDataAdapter("SELECT * FROM UCTO_Predkontace WHERE ID=@ID", Core.NETCore.Database.Connection)
            a.SelectCommand.Parameters.AddWithValue("@ID", ID)
            a.Fill(t)
            Core.NETCore.Database.Close(a)
            If t.Rows.Count = 0 Then Return Nothing
            r = t.Rows(0)
        End If
        Dim f As New FrmUpravaZaznamu(Nadpis)
        f.PridatText("Cislo", "Číslo účtu", If(r Is Nothing, "", r("Cislo")), 6)
        f.PridatText("Nazev", "Název", If(r Is Nothing, "", r("Nazev")), 100)
        f.PridatVyber("ID_TypUctu", "Typ účtu", TypyUctu, If(r Is Nothing, 1, r("ID_TypUctu")))
        f.PridatVolbu("Inventarizovat", "Inventarizovat", r IsNot Nothing AndAlso Val(r("Inventarizovat") & "") = 1)
        f.Kontrola = Function(d)
                         Dim Cislo As String = CStr(d.Hodnota("Cislo"))
                         If Cislo = "" Then Return "Zadejte číslo účtu."
                         If CInt(Hodnota("SELECT count(*) FROM UCTO_Predkontace WHERE Cislo=@P0 AND ID<>@P1", Cislo, ID)) > 0 Then Return "Účet " & Cislo & " už v osnově je."
                         Return ""
                     End Function
        Return f
    End Function

    Protected Overrides Function Novy() As Boolean
        Using f = Dialog("Nový účet", -1)
            If Not f.Potvrdit() Then Return False
            Hodnota("INSERT INTO UCTO_Predkontace (Cislo, Nazev, ID_TypUctu, Inventarizovat) VALUES (@P0, @P1, @P2, @P3)",
                    f.Hodnota("Cislo"), f.Hodnota("Nazev"), f.Hodnota("ID_TypUctu"), If(CBool(f.Hodnota("Inventarizovat")), 1, 0))
            Return True
        End Using
    End Function

    Protected Overrides Function Upravit(ByVal ID As Integer) As Boolean
        Using f = Dialog("Účet", ID)
            If f Is Nothing OrElse Not f.Potvrdit() Then Return False
            Hodnota("UPDATE UCTO_Predkontace SET Cislo=@P0, Nazev=@P1, ID_TypUctu=@P2, Inventarizovat=@P3 WHERE ID=@P4",
                    f.Hodnota("Cislo"), f.Hodnota("Nazev"), f.Hodnota("ID_TypUctu"), If(CBool(f.Hodnota("Inventarizovat")), 1, 0), ID)
            Return True
        End Using
    End Function

    Protected Overrides Function Smazat(ByVal ID As Integer) As Boolean
        Return Core.NETCore.Database.DeleteRecord("UCTO_Predkontace", ID, True)
    End Function

End Class
End Namespace
