' Edits the chart of accounts in UCTO_Predkontace by giving the SeznamTabulkyForm base its parts:
' the list query, the editor fields, the editor dialog with its check, and the insert/update and
' delete steps. The key value 0 marks a new record in both Editor and Ulozit, and the field names
' in Pole are the keys Ulozit reads back from the value dictionary.
Namespace NETCore.Accounting.GUI
''' <summary>
''' Účtová osnova (UCTO_Predkontace): účty s číslem (šest znaků, jak je čtou deník, hlavní kniha a
''' výkazy), názvem, typem účtu (1 rozvahový, 2 výsledkový), příznakem inventarizace, který čte
''' výběr účtů inventarizace (028 AddInventarizace), řádkem rozvahy a výsledovky (UCTO_SBL_Rozvaha,
''' UCTO_SBL_Vysledovka; žádný = NULL) a příznakem opravkového účtu, které čtou výkazy 028.
''' Přidání, úprava, smazání a hledání.
''' </summary>
Public Class FrmUctoPredkontaceEditor
    Inherits Core.SeznamTabulkyForm

    ''' <summary>
    ''' Keys 1 and 2 match the CASE in Dotaz, so the list text and the editor choice agree. Any
    ''' other ID_TypUctu shows empty text in the list.
    ''' </summary>
    Private Shared ReadOnly TypyUctu As New Dictionary(Of Integer, String) From {{1, "Rozvahový"}, {2, "Výsledkový"}}

    ''' <summary>Výběr řádku výkazu: první položka prázdná (žádný řádek), pak řádky podle čísla.</summary>
    Private Shared Function Radky(ByVal Tabulka As String) As String
        ' The leading row has ID NULL and Poradi -1, so ORDER BY 3 puts this "no line" entry
        ' before every statement line numbered above -1, and choosing it stores NULL. Tabulka is
        ' pasted into the SQL as text, so callers pass a fixed table name; here only the two
        ' statement tables are passed.
        Return "SELECT NULL AS ID, N'' AS Radek, -1 AS Poradi UNION ALL SELECT ID, convert(nvarchar(10), Radek) + N' ' + isnull(Nazev, N''), Radek FROM " & Tabulka & " ORDER BY 3"
    End Function

    Public Sub New()
        MyBase.New("Účtová osnova", "Účty pro předkontace, deník a výkazy")
        ' Each search column pairs a caption with the column in Dotaz that it filters.
        IxlezaCaption1.AddSearchColumn("Číslo", "Cislo")
        IxlezaCaption1.AddSearchColumn("Název", "Nazev")
    End Sub

    Protected Overrides Function Dotaz() As String
        ' isnull(...,0) gives the yes/no flags 0 instead of NULL, so the AnoNe fields always get a
        ' value.
        Return "SELECT ID, Cislo, Nazev, ID_TypUctu, CASE ID_TypUctu WHEN 1 THEN N'Rozvahový' WHEN 2 THEN N'Výsledkový' ELSE N'' END AS TypUctu, " &
               "isnull(Inventarizovat,0) AS Inventarizovat, IDRadek_Rozvaha, IDRadek_Vysledovka, isnull(JeOpravkovy,0) AS JeOpravkovy FROM UCTO_Predkontace"
    End Function

    ''' <summary>
    ''' MaxDelka 6 on Cislo keeps account numbers at the six characters that the journal uses.
    ''' </summary>
    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Cislo", "Číslo účtu") With {.MaxDelka = 6},
            New EditorZaznamu.Pole("Nazev", "Název") With {.MaxDelka = 100},
            New EditorZaznamu.Pole("ID_TypUctu", "Typ účtu", EditorZaznamu.TypPole.Vyber) With {.Polozky = TypyUctu, .Povinne = True},
            New EditorZaznamu.Pole("Inventarizovat", "Inventarizovat", EditorZaznamu.TypPole.AnoNe),
            New EditorZaznamu.Pole("IDRadek_Rozvaha", "Řádek rozvahy", EditorZaznamu.TypPole.Vyber, Radky("UCTO_SBL_Rozvaha")),
            New EditorZaznamu.Pole("IDRadek_Vysledovka", "Řádek výsledovky", EditorZaznamu.TypPole.Vyber, Radky("UCTO_SBL_Vysledovka")),
            New EditorZaznamu.Pole("JeOpravkovy", "Opravkový účet", EditorZaznamu.TypPole.AnoNe)}
    End Function

    Protected Overrides Function Editor(ByVal ID As Integer) As EditorZaznamu
        Dim f As EditorZaznamu = MyBase.Editor(ID)
        ' ID 0 means a new account, so it gets the "new account" title.
        f.Text = If(ID = 0, "Nový účet", "Účet")
        f.Kontrola = Function(d)
                         Dim Cislo As String = d.Hodnoty("Cislo") & ""
                         If Cislo = "" Then Return "Zadejte číslo účtu."
                         ' The check counts other rows with the same number. ID<>@P1 leaves out
                         ' the record being edited, so saving account 5 unchanged counts 0 and
                         ' passes. A number already used by another row is rejected with a
                         ' message; an empty returned text lets the save go on.
                         If CInt(Prikaz("SELECT count(*) FROM UCTO_Predkontace WHERE Cislo=@P0 AND ID<>@P1", Cislo, ID)) > 0 Then Return "Účet " & Cislo & " už v osnově je."
                         Return ""
                     End Function
        Return f
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        If ID = 0 Then
            ' Nazev & "" turns Nothing or DBNull into an empty string, so the name is stored as
            ' text, not NULL. The other values go through as the editor returns them.
            Prikaz("INSERT INTO UCTO_Predkontace (Cislo, Nazev, ID_TypUctu, Inventarizovat, IDRadek_Rozvaha, IDRadek_Vysledovka, JeOpravkovy) VALUES (@P0, @P1, @P2, @P3, @P4, @P5, @P6)",
                   h("Cislo"), h("Nazev") & "", h("ID_TypUctu"), h("Inventarizovat"), h("IDRadek_Rozvaha"), h("IDRadek_Vysledovka"), h("JeOpravkovy"))
        Else
            ' The parameters are the same as for the insert, with the record ID added last as @P7.
            Prikaz("UPDATE UCTO_Predkontace SET Cislo=@P0, Nazev=@P1, ID_TypUctu=@P2, Inventarizovat=@P3, IDRadek_Rozvaha=@P4, IDRadek_Vysledovka=@P5, JeOpravkovy=@P6 WHERE ID=@P7",
                   h("Cislo"), h("Nazev") & "", h("ID_TypUctu"), h("Inventarizovat"), h("IDRadek_Rozvaha"), h("IDRadek_Vysledovka"), h("JeOpravkovy"), ID)
        End If
        ' Returns True whenever the command returns without an exception; an exception from Prikaz
        ' propagates to the caller.
        Return True
    End Function

    Protected Overrides Function Smazat(ByVal ID As Integer) As Boolean
        Return Core.NETCore.Database.DeleteRecord("UCTO_Predkontace", ID, True)
    End Function

End Class
End Namespace
