' Lists the user grants for one report key and lets them be added or removed, through overrides of
' SeznamTabulkyForm: Dotaz builds the listing query, Pole the add editor's fields, Ulozit inserts
' a grant and Odstranit deletes one. The constructor resolves the key to its USERS_AdvancedAccess
' ID once, and both the listing labels and the editor's type choices come from the Druhy map of
' right type to label.
Namespace NETCore.Users.AdvancedAccess
''' <summary>
''' Seznam prav uzivatelu k jedne sestave (USERS_AdvancedAccess_Prava): uzivatel a druh prava;
''' pridat a odebrat. Otevira jej UI.ShowAdvancedManagement.
''' </summary>
Public Class FrmAdvancedAccess
    Inherits SeznamTabulkyForm

    Private ReadOnly iGUID As String
    Private ReadOnly iID As Integer
    Private ReadOnly iDruhy As Dictionary(Of Integer, String)

    Public Sub New(ByVal GUID As String, ByVal Nazev As String, ByVal Popis As String, ByVal Druhy As Dictionary(Of Integer, String))
        MyBase.New(Nazev, Popis)
        iGUID = GUID
        iDruhy = Druhy
        ' The key is resolved once here; Dotaz filters by this ID, while Ulozit and
        ' AdvancedAccessManager match grants by the GUID text itself.
        iID = CInt(Val(Prikaz("SELECT ID FROM USERS_AdvancedAccess WHERE GUID=@p0", GUID) & ""))
        IxlezaCaption1.AddSearchColumn("Uživatel", "Uzivatel")
    End Sub

    Protected Overrides Function Dotaz() As String
        Dim Druh As String = "CASE P.Typ"
        For Each d In iDruhy
            ' Each Druhy entry becomes a WHEN branch; for example {0: "Zobrazení", 2: "Tisk"}
            ' gives CASE P.Typ WHEN 0 THEN 'Zobrazení' WHEN 2 THEN 'Tisk', and any other type
            ' shows an empty label through ELSE ''.
            Druh &= " WHEN " & d.Key & " THEN '" & d.Value & "'"
        Next
        Return "SELECT P.ID, P.ID_Uzivatel, isnull(U.Prijmeni,'') + ' ' + isnull(U.Jmeno,'') AS Uzivatel, P.Typ, " & Druh & " ELSE '' END AS Pravo " &
               "FROM USERS_AdvancedAccess_Prava P LEFT JOIN UZIVATELE U ON U.ID=P.ID_Uzivatel " &
               "INNER JOIN USERS_AdvancedAccess A ON A.GUID=P.GUID WHERE A.ID=" & iID
    End Function

    Protected Overrides ReadOnly Property LzeUpravit As Boolean
        Get
            Return False
        End Get
    End Property

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("ID_Uzivatel", "Uživatel", EditorZaznamu.TypPole.Vyber, "SELECT ID, isnull(Prijmeni,'') + ' ' + isnull(Jmeno,'') AS Uzivatel FROM UZIVATELE ORDER BY Prijmeni") With {.Povinne = True},
            New EditorZaznamu.Pole("Typ", "Oprávnění", EditorZaznamu.TypPole.Vyber) With {.Polozky = iDruhy, .Povinne = True}}
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        ' A grant with the same key, user and type is not inserted again but still returns True,
        ' so saving it twice leaves one row.
        If CInt(Prikaz("SELECT count(*) FROM USERS_AdvancedAccess_Prava WHERE GUID=@p0 AND ID_Uzivatel=@p1 AND Typ=@p2", iGUID, h("ID_Uzivatel"), h("Typ"))) > 0 Then Return True
        Prikaz("INSERT INTO USERS_AdvancedAccess_Prava (GUID, ID_Uzivatel, Typ) VALUES (@p0, @p1, @p2)", iGUID, h("ID_Uzivatel"), h("Typ"))
        Return True
    End Function

    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        Prikaz("DELETE FROM USERS_AdvancedAccess_Prava WHERE ID=@p0", ID)
    End Sub

End Class
End Namespace
