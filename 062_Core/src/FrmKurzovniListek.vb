''' <summary>
''' Kurzovni listek (GLOBAL_KurzyMen, odkud kurz ke dni cte Core.Shared.WorldRegions
''' ExchangeRates): den, mena (a_Ciselnik, ciselnik 19), kurz a mnozstvi, k nemuz se kurz vztahuje.
''' </summary>
Public Class FrmKurzovniListek
    Inherits SeznamTabulkyForm

    ''' <summary>
    ''' The sort string names Datum and Mena, both columns returned by Dotaz. The caption searches
    ''' by the joined currency name and filters by the rate's day.
    ''' </summary>
    Public Sub New()
        MyBase.New("Kurzovní lístek", Razeni:="Datum DESC, Mena")
        IxlezaCaption1.ViewDate = True
        IxlezaCaption1.AddSearchColumn("Měna", "Mena")
        IxlezaCaption1.AddDateColumn("Datum", "Datum")
    End Sub

    ''' <summary>
    ''' The LEFT JOIN keeps a rate even when its currency row is missing from a_Ciselnik; Mena is
    ''' then null. The alias Mena is the column that search and the grid caption refer to.
    ''' </summary>
    Protected Overrides Function Dotaz() As String
        Return "SELECT K.ID, K.Datum, K.ID_Mena, M.Val_2 AS Mena, K.Kurz, K.Kurz_Mnozstvi FROM GLOBAL_KurzyMen K LEFT JOIN a_Ciselnik M ON M.ID=K.ID_Mena"
    End Function

    ''' <summary>
    ''' The currency choice lists codebook 19 by SortIndex, then ID. It stores the ID and shows
    ''' Val_2, the same text that Dotaz shows as Mena.
    ''' </summary>
    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Datum", "Datum", EditorZaznamu.TypPole.Datum),
            New EditorZaznamu.Pole("ID_Mena", "Měna", EditorZaznamu.TypPole.Vyber, "SELECT ID, Val_2 FROM a_Ciselnik WHERE CiselnikID=19 ORDER BY SortIndex, ID"),
            New EditorZaznamu.Pole("Kurz", "Kurz", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("Kurz_Mnozstvi", "Množství", EditorZaznamu.TypPole.Cislo)}
    End Function

    ''' <summary>Mena a kladny kurz jsou povinne; bez mnozstvi plati kurz za 1 jednotku.</summary>
    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        ' OrElse short-circuits, so CDec runs only on a non-null rate. A rate of 0 or -2.5 is
        ' rejected, and False is returned before anything is written.
        If h("ID_Mena") Is DBNull.Value OrElse h("Kurz") Is DBNull.Value OrElse CDec(h("Kurz")) <= 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zadejte měnu a kladný kurz.", MsgBoxStyle.Exclamation, Me.Text, "")
            Return False
        End If
        ' The default is written back into h, so both INSERT and UPDATE store it. For example, a
        ' rate of 25.3 with no quantity is saved as 25.3 per 1 unit.
        If h("Kurz_Mnozstvi") Is DBNull.Value Then h("Kurz_Mnozstvi") = 1
        ' ID 0 marks a new row. The arguments fill @p0 to @p3 in the order they are passed.
        If ID = 0 Then
            Prikaz("INSERT INTO GLOBAL_KurzyMen (Datum, ID_Mena, Kurz, Kurz_Mnozstvi) VALUES (@p0, @p1, @p2, @p3)", h("Datum"), h("ID_Mena"), h("Kurz"), h("Kurz_Mnozstvi"))
        Else
            ' The row ID is passed last, as @p4.
            Prikaz("UPDATE GLOBAL_KurzyMen SET Datum=@p0, ID_Mena=@p1, Kurz=@p2, Kurz_Mnozstvi=@p3 WHERE ID=@p4", h("Datum"), h("ID_Mena"), h("Kurz"), h("Kurz_Mnozstvi"), ID)
        End If
        Return True
    End Function

    ''' <summary>
    ''' The rate row is deleted by ID with no further checks.
    ''' </summary>
    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        Prikaz("DELETE FROM GLOBAL_KurzyMen WHERE ID=@p0", ID)
    End Sub

    ''' <summary>
    ''' Both key columns are hidden because Mena already shows the currency name.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        With e.Layout.Bands(0)
            .Columns("ID").Hidden = True
            .Columns("ID_Mena").Hidden = True
            .Columns("Mena").Header.Caption = "Měna"
            .Columns("Kurz_Mnozstvi").Header.Caption = "Množství"
            .Columns("Datum").Format = "dd.MM.yyyy"
        End With
    End Sub

End Class
