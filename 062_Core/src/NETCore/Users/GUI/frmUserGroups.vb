' Lists and edits user groups, which are UZIVATELE_Ucty rows with no user, through the inherited
' list form. Dotaz feeds the grid with each group's name, supervisor flag and member count, Pole
' defines the edit fields, and Odstranit detaches members before removing the group.
Namespace NETCore.Users.GUI
''' <summary>
''' Skupiny uzivatelu: radky UZIVATELE_Ucty bez uzivatele (ID_Uzivatel prazdne), jejichz Login je
''' nazev skupiny; ucet uzivatele ji nese v ID_Skupina (prihlaseni 013: Skupiny.Login as Skupina).
''' Odstranena skupina uvolni sve cleny (ID_Skupina prazdne).
''' </summary>
Public Class frmUserGroups
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("Skupiny uživatelů", Razeni:="Nazev")
        IxlezaCaption1.AddSearchColumn("Název", "Nazev")
    End Sub

    ''' <summary>
    ''' Clenu counts only user accounts (ID_Uzivatel set) that point at the group, so group rows are
    ''' never counted as members.
    ''' </summary>
    Protected Overrides Function Dotaz() As String
        Return "SELECT G.ID, G.Login AS Nazev, isnull(G.Je_Supervisor,0) AS Je_Supervisor, " &
               "(SELECT count(*) FROM UZIVATELE_Ucty M WHERE M.ID_Skupina=G.ID AND M.ID_Uzivatel IS NOT NULL) AS Clenu " &
               "FROM UZIVATELE_Ucty G WHERE G.ID_Uzivatel IS NULL"
    End Function

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Nazev", "Název"),
            New EditorZaznamu.Pole("Je_Supervisor", "Supervisor", EditorZaznamu.TypPole.AnoNe)}
    End Function

    ''' <summary>
    ''' Both statements only touch rows without a user, so saving here cannot rename or flag a
    ''' user's own account.
    ''' </summary>
    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        Return Zapis(ID, h, "Nazev", "Není zadán název skupiny.", "INSERT INTO UZIVATELE_Ucty (ID_Uzivatel, Login, Je_Supervisor, BlockedModules) VALUES (NULL, @p0, @p1, N'')",
                     "UPDATE UZIVATELE_Ucty SET Login=@p0, Je_Supervisor=@p1 WHERE ID=@p2 AND ID_Uzivatel IS NULL", "Nazev", "Je_Supervisor")
    End Function

    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        ' Members are released first so that no account is left pointing at a removed group ID.
        ' The delete again requires ID_Uzivatel IS NULL, so a user account's ID is never deleted
        ' here.
        Prikaz("UPDATE UZIVATELE_Ucty SET ID_Skupina=NULL WHERE ID_Skupina=@p0; DELETE FROM UZIVATELE_Ucty WHERE ID=@p0 AND ID_Uzivatel IS NULL", ID)
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        With e.Layout.Bands(0)
            .Columns("ID").Hidden = True
            .Columns("Nazev").Header.Caption = "Název"
            .Columns("Je_Supervisor").Header.Caption = "Supervisor"
            .Columns("Clenu").Header.Caption = "Členů"
        End With
    End Sub

End Class
End Namespace
