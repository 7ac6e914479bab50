''' <summary>
''' Role uzivatelu (UZIVATELE_Role): nazev a popis role.
''' </summary>
Public Class frmUzivateleRole
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("Role uživatelů", Razeni:="Nazev")
        IxlezaCaption1.AddSearchColumn("Název", "Nazev")
        IxlezaCaption1.AddSearchColumn("Popis", "Popis")
    End Sub

    Protected Overrides Function Dotaz() As String
        ' Unfiltered, so every role is listed.
        Return "SELECT ID, Nazev, Popis FROM UZIVATELE_Role"
    End Function

    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Nazev", "Název"),
            New EditorZaznamu.Pole("Popis", "Popis")}
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        ' Placeholders follow the field order: Nazev is @p0 and Popis is @p1, and the UPDATE gets
        ' the record ID as @p2, after the last field. Nazev goes with the message shown when no
        ' name is entered.
        Return Zapis(ID, h, "Nazev", "Není zadán název role.", "INSERT INTO UZIVATELE_Role (Nazev, Popis) VALUES (@p0, @p1)",
                     "UPDATE UZIVATELE_Role SET Nazev=@p0, Popis=@p1 WHERE ID=@p2", "Nazev", "Popis")
    End Function

    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        ' Removes only the role row itself; rows in other tables that point to the role are not
        ' touched here.
        Prikaz("DELETE FROM UZIVATELE_Role WHERE ID=@p0", ID)
    End Sub

    ''' <summary>
    ''' Only Nazev needs a caption with diacritics; Popis already reads correctly as its column
    ''' name.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        With e.Layout.Bands(0)
            .Columns("ID").Hidden = True
            .Columns("Nazev").Header.Caption = "Název"
        End With
    End Sub

End Class
