''' <summary>
''' Sady naplanovanych uloh (GLOBAL_Tasks bez nadrazene sady, jak je cte 020 dpTaskScheduller a
''' ctlUlohySady): popis, kdy se sada spousti (den v tydnu, den, mesic, hodina, minuta) a zda je
''' aktivni. Odstranena sada odstrani i sve ulohy (ID_Sada).
''' </summary>
Public Class frmTaskList
    Inherits SeznamTabulkyForm

    Public Sub New()
        MyBase.New("Naplánované úlohy")
        IxlezaCaption1.AddSearchColumn("Popis", "Popis")
    End Sub

    Protected Overrides Function Dotaz() As String
        ' Only top-level sets are listed: a row whose ID_Sada is NULL or -1 counts as a set, and a
        ' NULL Active shows as 0.
        Return "SELECT ID, Popis, DenTydne, Den, Mesic, Hodina, Minuta, isnull(Active,0) AS Active FROM GLOBAL_Tasks WHERE isnull(ID_Sada,-1)=-1"
    End Function

    ''' <summary>
    ''' The first argument of each field is the same column name used by Dotaz and passed to Zapis
    ''' in Ulozit, so a renamed column has to change in all three places.
    ''' </summary>
    Protected Overrides Function Pole() As List(Of EditorZaznamu.Pole)
        Return New List(Of EditorZaznamu.Pole) From {
            New EditorZaznamu.Pole("Popis", "Popis"),
            New EditorZaznamu.Pole("DenTydne", "Den v týdnu", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("Den", "Den", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("Mesic", "Měsíc", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("Hodina", "Hodina", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("Minuta", "Minuta", EditorZaznamu.TypPole.Cislo),
            New EditorZaznamu.Pole("Active", "Aktivní", EditorZaznamu.TypPole.AnoNe)}
    End Function

    Protected Overrides Function Ulozit(ByVal ID As Integer, ByVal h As Dictionary(Of String, Object)) As Boolean
        ' The field names after the two statements follow the @p0 to @p6 placeholders in order,
        ' and the UPDATE takes the record ID as @p7, one past the last field. New rows get ID_Sada
        ' NULL, so they show up in Dotaz as sets. Popis goes with the message shown when no
        ' description is entered.
        Return Zapis(ID, h, "Popis", "Není zadán popis úlohy.", "INSERT INTO GLOBAL_Tasks (ID_Sada, Popis, DenTydne, Den, Mesic, Hodina, Minuta, Active) VALUES (NULL, @p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                     "UPDATE GLOBAL_Tasks SET Popis=@p0, DenTydne=@p1, Den=@p2, Mesic=@p3, Hodina=@p4, Minuta=@p5, Active=@p6 WHERE ID=@p7", "Popis", "DenTydne", "Den", "Mesic", "Hodina", "Minuta", "Active")
    End Function

    Protected Overrides Sub Odstranit(ByVal ID As Integer)
        ' The set's own tasks (ID_Sada equal to this ID) are deleted first and the set row second;
        ' both statements share the one @p0 value.
        Prikaz("DELETE FROM GLOBAL_Tasks WHERE ID_Sada=@p0; DELETE FROM GLOBAL_Tasks WHERE ID=@p0", ID)
    End Sub

    ''' <summary>
    ''' Hides the key column and gives captions with diacritics to the columns whose names lack
    ''' them.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        With e.Layout.Bands(0)
            .Columns("ID").Hidden = True
            .Columns("DenTydne").Header.Caption = "Den v týdnu"
            .Columns("Mesic").Header.Caption = "Měsíc"
            .Columns("Active").Header.Caption = "Aktivní"
        End With
    End Sub

End Class
