' Shows and edits monthly employee ratings in a two-level grid. A find bar picks the year and
' month. Nacist then loads one parent row for each active employment relation, holding its group,
' overall percentage and scaled amount, and one child row for each rating parameter of that group.
' Picking a child rating commits the row and fires AfterCellUpdate. That handler recalculates the
' parent's percentage and amount in Vypocet and runs two upserts: one for the monthly result and
' one for the single parameter rating. Loading and saving both read the year and month from the
' find bar at the time they run.
Imports Core.NETCore
Imports Core
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid


''' <summary>
''' User control whose grid gets its two bands from the DataSet relation built in Nacist, so band 0
''' holds relations and band 1 holds their rating parameters.
''' </summary>
Public Class ctlNavrhMezd_Hodnoceni
    ''' <summary>
    ''' Holds the value passed to Nacist(Integer); it stays -1 until that overload has been called.
    ''' </summary>
    Private iIDNadrizeny As Integer = -1

    ''' <summary>
    ''' Sets the find bar to the previous month before anything is loaded, so the first Nacist call
    ''' works on that period.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' AddMonths(-1) rolls back across the year boundary, so in January this gives month 12 of
        ' the previous year, and the next line gives the matching year.
        AxFindBar1.UCTMesic = Now.Date.AddMonths(-1).Month
        AxFindBar1.UCTRok = Now.Date.AddMonths(-1).Year

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Stores the given ID, then reloads with the period currently selected in the find bar.
    ''' </summary>
    Public Sub Nacist(ByVal IDNadrizeny As Integer)
        iIDNadrizeny = IDNadrizeny

        Me.Nacist()
    End Sub



    ''' <summary>
    ''' Rebuilds the grid's data from scratch for the find bar's year and month. It is called by the
    ''' Nacist(Integer) overload and on every Find from the find bar.
    ''' </summary>
    Public Sub Nacist()


        'zmena kurzoru -------------------------
        Application.DoEvents()
        ' The DoEvents calls around the cursor change let the wait cursor paint before the
        ' synchronous queries below block the UI thread.
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        ' Declared outside the Try so the Finally block can close both adapters even when creating
        ' the second one or filling either one fails.
        Dim da1 As SqlClient.SqlDataAdapter = Nothing, da2 As SqlClient.SqlDataAdapter = Nothing
        Try
            Dim strQry, strQry2 As String

            ' Parent rows: one per user with an active relation that began by @Vznik, with the
            ' group name and any stored result for the period. A missing result gives 0 through
            ' the LEFT JOIN and isnull. Hodnoceni_Castka_Origin is the unscaled base and
            ' Hodnoceni_Castka is that base scaled by the percentage; for example, a base of 4000
            ' at 80 percent gives 4000 / 100 * 80 = 3200. Vypocet later recomputes the same pair
            ' in the grid.
            strQry = "SELECT     ID, " & _
                                    "IDPracPomer , " & _
                                    "isnull(Hodnoceni_Castka,0) as Hodnoceni_Castka_Origin, " & _
                                    "Uzivatel, " & _
                                    "Skupina, " & _
                                    "isnull(Hodnoceni,0) as Procenta, " & _
                                    "(isnull(Hodnoceni_Castka,0) / 100) * isnull(Hodnoceni,0) as Hodnoceni_Castka " & _
                        "FROM       (SELECT      v_UZIVATELE_Jmeno.ID, " & _
                                            "v_UZIVATELE_Jmeno.Uzivatel, " & _
                                            "MZDY_CIS_Skupiny.Nazev as Skupina, " & _
                                            "PracPomer.ID as IDPracPomer, " & _
                                            "Hodnoceni_Castka, " & _
                                            "MZDY_Hodnoceni_Vysledky.Hodnoceni " & _
                                        "FROM        v_UZIVATELE_Jmeno " & _
                                                    "JOIN " & _
                                                    "UZIVATELE ON v_UZIVATELE_Jmeno.ID=UZIVATELE.ID " & _
                                                    "JOIN " & _
                                                    "(SELECT * FROM PERSONALISTIKA_PracovniPomer WHERE Aktivni=1 AND Vznik <= @Vznik) PracPomer ON UZIVATELE.ID=PracPomer.ID_Zamestnanec " & _
                                                    "JOIN " & _
                                                    "MZDY_CIS_Skupiny ON PracPomer.ID_MzdovaSkupina=MZDY_CIS_Skupiny.ID " & _
                                                    "LEFT JOIN " & _
                                                    "(SELECT * FROM MZDY_Hodnoceni_Vysledky WHERE Rok=@Rok AND Mesic=@Mesic) MZDY_Hodnoceni_Vysledky ON PracPomer.ID=MZDY_Hodnoceni_Vysledky.ID_PracPomer " & _
                                                    ") DTBL "

            ' Child rows: one per active relation and per rating parameter of that relation's
            ' group, with the parameter's importance and the rating stored for the period. The
            ' rating defaults to 0 when none exists, so every parameter shows even before it is
            ' rated.
            strQry2 = "SELECT     UZIVATELE.ID, " & _
                                        "MZDY_CIS_Skupiny_Hodnoceni.ID as IDHodnoceni, " & _
                                        "PracPomer.ID as IDPracPomer , " & _
                                        "MZDY_CIS_Skupiny_Hodnoceni.Nazev as HodnoceniParametr, " & _
                                        "MZDY_CIS_Skupiny_Hodnoceni.Dulezitost , " & _
                                        "isnull(MZDY_Hodnoceni.Hodnoceni,0) as Hodnoceni " & _
                            "FROM       UZIVATELE " & _
                                        "JOIN " & _
                                        "(SELECT * FROM PERSONALISTIKA_PracovniPomer WHERE Aktivni=1 AND Vznik <= @Vznik) PracPomer ON UZIVATELE.ID=PracPomer.ID_Zamestnanec " & _
                                        "JOIN " & _
                                        "MZDY_CIS_Skupiny ON PracPomer.ID_MzdovaSkupina=MZDY_CIS_Skupiny.ID " & _
                                        "JOIN " & _
                                        "MZDY_CIS_Skupiny_Hodnoceni ON MZDY_CIS_Skupiny.ID=MZDY_CIS_Skupiny_Hodnoceni.ID_Skupina " & _
                                        "LEFT JOIN " & _
                                        "(SELECT * FROM MZDY_Hodnoceni WHERE Rok=@Rok AND Mesic=@Mesic) MZDY_Hodnoceni " & _
                                        "ON  MZDY_Hodnoceni.ID_PracPomer=PracPomer.ID AND " & _
                                        "   MZDY_Hodnoceni.ID_Hodnoceni=MZDY_CIS_Skupiny_Hodnoceni.ID "

            Dim dsTree As New DataSet
            da1 = New SqlClient.SqlDataAdapter(strQry, Database.Connection)
            da2 = New SqlClient.SqlDataAdapter(strQry2, Database.Connection)
            ' Day 28 exists in every month, so DateSerial never rolls into the next month.
            ' Relations starting on days 29 to 31 of the selected month are therefore not
            ' included; for month 2, the cutoff is the 28th of month 2 of UCTRok.
            da1.SelectCommand.Parameters.AddWithValue("@Vznik", DateSerial(AxFindBar1.UCTRok, AxFindBar1.UCTMesic, 28))
            da1.SelectCommand.Parameters.AddWithValue("@Rok", AxFindBar1.UCTRok)
            da1.SelectCommand.Parameters.AddWithValue("@Mesic", AxFindBar1.UCTMesic)
            da2.SelectCommand.Parameters.AddWithValue("@Vznik", DateSerial(AxFindBar1.UCTRok, AxFindBar1.UCTMesic, 28))
            da2.SelectCommand.Parameters.AddWithValue("@Rok", AxFindBar1.UCTRok)
            da2.SelectCommand.Parameters.AddWithValue("@Mesic", AxFindBar1.UCTMesic)

            dsTree.Clear()
            ' Both tables must be filled before the relation is added, and their names are what
            ' the relation and SetDataBinding look them up by.
            da1.Fill(dsTree, "Tbl1")
            da2.Fill(dsTree, "Tbl2")

            ' Relations.Add creates constraints by default, so IDPracPomer must be unique in Tbl1
            ' and every Tbl2 row must match a Tbl1 row. If it is not, the exception goes to the
            ' handler and the grid keeps its previous binding.
            dsTree.Relations.Add(dsTree.Tables("Tbl1").Columns("IDPracPomer"), dsTree.Tables("Tbl2").Columns("IDPracPomer"))

            ' Binding to Tbl1 makes the relation appear as the child band, which
            ' Grd_InitializeLayout addresses as Bands(1).
            Me.Grd.SetDataBinding(dsTree, "Tbl1")
        Catch ex As Exception
            ' The error is reported and swallowed here, which lets the cursor reset after the Try
            ' block still run.
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(da1)
            Database.Close(da2)
        End Try

        'zmena kurzoru -------------------------
        Application.DoEvents()
        ' Restores the cursor on both the control and the main form after success or a handled
        ' error alike.
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Each search from the find bar reloads the whole grid for the newly chosen period.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Columns are hidden by position, matching the SELECT order ID, IDPracPomer,
        ' Hodnoceni_Castka_Origin. Reordering that list changes which columns disappear. Vypocet
        ' and the save calls still read these hidden cells.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        ' RowSelect keeps parent cells from entering edit mode, so Procenta and Hodnoceni_Castka
        ' only change through Vypocet.
        e.Layout.Bands(0).Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.ColumnAutoSizeMode = ColumnAutoSizeMode.SiblingRowsOnly
        e.Layout.ViewStyleBand = ViewStyleBand.Vertical
        e.Layout.Override.ExpansionIndicator = ShowExpansionIndicator.CheckOnExpand
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns


        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = "Osoba"
        e.Layout.Bands(0).Columns("Skupina").Header.Caption = "Skupina"
        e.Layout.Bands(0).Columns("Procenta").Header.Caption = "Hodnocení" & vbCrLf & "(procenta)"
        e.Layout.Bands(0).Columns("Hodnoceni_Castka").Header.Caption = "Hodnocení" & vbCrLf & "(částka)"


        e.Layout.Bands(0).Columns("Uzivatel").Width = 250
        e.Layout.Bands(0).Columns("Skupina").Width = 250
        e.Layout.Bands(0).Columns("Procenta").Width = 100
        e.Layout.Bands(0).Columns("Procenta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Hodnoceni_Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Shows the amount as a whole number with space-separated thousands, for example 12345.6
        ' as 12 346.
        e.Layout.Bands(0).Columns("Hodnoceni_Castka").Format = "# ### ##0"



        ' Band 1 exists only because of the DataSet relation. Its first three columns are ID,
        ' IDHodnoceni and IDPracPomer in the order of the child query.
        With e.Layout.Bands(1)
            .ColHeaderLines = 2
            ' Only child cells are editable. Since the key columns are hidden, in practice the
            ' rating is the cell the user edits.
            .Override.CellClickAction = CellClickAction.Edit
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns(2).Hidden = True

            .Columns("HodnoceniParametr").Header.Caption = "Parametr" & vbCrLf
            .Columns("Dulezitost").Header.Caption = "Parametr" & vbCrLf & "(důležitost)"
            .Columns("Hodnoceni").Header.Caption = "Získané" & vbCrLf & "hodnocení"


            .Columns("HodnoceniParametr").Width = 250
            .Columns("Dulezitost").Width = 50
            .Columns("Hodnoceni").Width = 380
            .Columns("Hodnoceni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' The rating is chosen from the option set editor rather than typed, and the chosen
            ' option's value becomes the cell value that is saved.
            .Columns("Hodnoceni").EditorComponent = UltraOptionSet1
            .Columns("Hodnoceni").AutoSizeEdit = Infragistics.Win.DefaultableBoolean.False
            .Columns("Hodnoceni").CellMultiLine = Infragistics.Win.DefaultableBoolean.False
            .Columns("Hodnoceni").CellDisplayStyle = CellDisplayStyle.PlainText
            .Columns("Hodnoceni").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            .Columns("Hodnoceni").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle

        End With


        ' Runs after the defaults above, so any saved layout stored under this key is applied on
        ' top of them.
        AxFindBar1.LoadVzhled(Grd, "HODNOCENI_NADRIZENYM")


    End Sub

    Private Sub Grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.CellChange
        ' Commits the row as soon as a different option is picked, so the change reaches
        ' AfterCellUpdate without waiting for the user to leave the cell or row.
        If e.Cell.Column.Key = "Hodnoceni" Then
            e.Cell.Row.Update()
        End If
    End Sub

    Private Sub Grd_AfterCellUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.AfterCellUpdate
        If e.Cell.Column.Key = "Hodnoceni" Then
            ' The parent is recalculated from the child cells, including the one just updated,
            ' before the single rating is saved. The result row is therefore written before the
            ' parameter row.
            Vypocet(e.Cell.Row.ParentRow)
            SaveHodnoceni(e.Cell.Row.Cells("IDHodnoceni").Value, e.Cell.Row.Cells("IDPracPomer").Value, e.Cell.Row.Cells("Hodnoceni").Value)
        End If
    End Sub

    Private Sub Grd_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles Grd.AfterRowUpdate

    End Sub

    ''' <summary>
    ''' Computes a weighted percentage with each parameter worth importance times 10 at most. For
    ''' example, importances 2 and 3 rated 10 and 5 give a maximum of 20 + 30 = 50 and a score of 20
    ''' + 15 = 35, so the percentage is 100 / 50 * 35 = 70. With a base of 4000, the amount becomes
    ''' 4000 / 100 * 70 = 2800.
    ''' </summary>
    Private Sub Vypocet(ByVal ParentRow As UltraGridRow)
        Dim intSumaProcenta, intSumaDulezitost As Integer
        Dim i As UltraGridRow
        intSumaProcenta = 0
        intSumaDulezitost = 0

        For Each i In ParentRow.ChildBands(0).Rows
            intSumaProcenta = intSumaProcenta + (i.Cells("Dulezitost").Value * 10)
            intSumaDulezitost = intSumaDulezitost + (i.Cells("Dulezitost").Value * i.Cells("Hodnoceni").Value)
        Next

        ' VB's / is floating-point division, so the percentage shown in the grid may be
        ' fractional, such as 66.67 for a score of 2 out of 3.
        ParentRow.Cells("Procenta").Value = (100 / intSumaProcenta) * (intSumaDulezitost)
        ' Scales the unscaled base from the hidden Origin column, never the current amount, so
        ' repeated edits do not compound.
        ParentRow.Cells("Hodnoceni_Castka").Value = ((ParentRow.Cells("Hodnoceni_Castka_Origin").Value / 100) * (ParentRow.Cells("Procenta").Value))

        ' The value is passed to an Integer parameter, so the stored result is a whole number even
        ' when the grid cell shows a fraction.
        SaveHodnoceniVysledek(ParentRow.Cells("ID").Value, ParentRow.Cells("IDPracPomer").Value, Val((100 / intSumaProcenta) * (intSumaDulezitost)))

    End Sub


    ''' <summary>
    ''' Upserts the monthly result for one relation. The key is relation, year and month; IDOsoba is
    ''' written only when a new row is inserted.
    ''' </summary>
    Private Sub SaveHodnoceniVysledek(ByVal IDOsoba As Integer, ByVal IDPracPomer As Integer, ByVal Hodnoceni As Integer)
        Dim cmd As New System.Data.SqlClient.SqlCommand

        cmd.Connection = Database.Connection

        Try
            ' A new row takes the highest existing ID plus one, or 1 when the table is empty. The
            ' existence check and the insert run as one command batch.
            cmd.CommandText = "IF EXISTS (SELECT (ID) " & _
                                        "FROM	MZDY_Hodnoceni_Vysledky " & _
                                        "WHERE	ID_PracPomer=@IDPracPomer AND " & _
                                        "					Rok=@Rok AND " & _
                                        "					Mesic=@Mesic " & _
                                        ") BEGIN				" & _
                                        "UPDATE	MZDY_Hodnoceni_Vysledky " & _
                                        "SET		Hodnoceni=@Hodnoceni " & _
                                        "WHERE	ID_PracPomer=@IDPracPomer AND " & _
                                        "					Rok=@Rok AND " & _
                                        "					Mesic=@Mesic END" & _
                                        "		ELSE" & _
                                         "		BEGIN				INSERT INTO	MZDY_Hodnoceni_Vysledky " & _
                                        "						(ID, " & _
                                        "						ID_Osoba," & _
                                        "						ID_PracPomer," & _
                                        "						Rok, " & _
                                        "						Mesic, " & _
                                        "						Hodnoceni) " & _
                                        "			SELECT		isnull((SELECT Max(ID) FROM MZDY_Hodnoceni_Vysledky),0) + 1 , " & _
                                        "						@IDOsoba, " & _
                                        "						@IDPracPomer, " & _
                                        "						@Rok, " & _
                                        "						@Mesic, " & _
                                        "						@Hodnoceni END		"
            cmd.Parameters.AddWithValue("@IDOsoba", IDOsoba)
            cmd.Parameters.AddWithValue("@IDPracPomer", IDPracPomer)
            ' The period is read from the find bar at save time, not from the values used when the
            ' grid was loaded.
            cmd.Parameters.AddWithValue("@Rok", Me.AxFindBar1.UCTRok)
            cmd.Parameters.AddWithValue("@Mesic", Me.AxFindBar1.UCTMesic)
            cmd.Parameters.AddWithValue("@Hodnoceni", Hodnoceni)


            cmd.ExecuteNonQuery()

        Catch ex As System.Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Upserts the rating of one parameter for one relation. The key is parameter, relation, year
    ''' and month, matching the LEFT JOIN in the child query.
    ''' </summary>
    Private Sub SaveHodnoceni(ByVal IDHodnoceni As Integer, ByVal IDPracPomer As Integer, ByVal Hodnoceni As Integer)
        Dim cmd As New System.Data.SqlClient.SqlCommand

        cmd.Connection = Database.Connection

        Try
            ' Same pattern as the result upsert: an update when the key exists, otherwise an
            ' insert with the highest ID plus one, or 1 on an empty table.
            cmd.CommandText = "IF EXISTS (SELECT (ID) " & _
                                        "FROM	MZDY_Hodnoceni " & _
                                        "WHERE	ID_PracPomer=@IDPracPomer AND " & _
                                        "					ID_Hodnoceni = @IDHodnoceni And " & _
                                        "					Rok=@Rok AND " & _
                                        "					Mesic=@Mesic " & _
                                        ") BEGIN				" & _
                                        "UPDATE	MZDY_Hodnoceni " & _
                                        "SET		Hodnoceni=@Hodnoceni " & _
                                        "WHERE	ID_PracPomer=@IDPracPomer AND " & _
                                        "					ID_Hodnoceni = @IDHodnoceni And " & _
                                        "					Rok=@Rok AND " & _
                                        "					Mesic=@Mesic END" & _
                                        "		ELSE" & _
                                         "		BEGIN				INSERT INTO	MZDY_Hodnoceni " & _
                                        "						(ID, " & _
                                        "						ID_Hodnoceni," & _
                                        "						ID_PracPomer," & _
                                        "						Rok, " & _
                                        "						Mesic, " & _
                                        "						Hodnoceni) " & _
                                        "			SELECT		isnull((SELECT Max(ID) FROM MZDY_Hodnoceni),0) + 1 , " & _
                                        "						@IDHodnoceni, " & _
                                        "						@IDPracPomer, " & _
                                        "						@Rok, " & _
                                        "						@Mesic, " & _
                                        "						@Hodnoceni END		"
            ' The IDs come from the hidden child columns, and the year and month come from the
            ' find bar's current selection.
            cmd.Parameters.AddWithValue("@IDHodnoceni", IDHodnoceni)
            cmd.Parameters.AddWithValue("@IDPracPomer", IDPracPomer)
            cmd.Parameters.AddWithValue("@Rok", Me.AxFindBar1.UCTRok)
            cmd.Parameters.AddWithValue("@Mesic", Me.AxFindBar1.UCTMesic)
            cmd.Parameters.AddWithValue("@Hodnoceni", Hodnoceni)


            cmd.ExecuteNonQuery()

        Catch ex As System.Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

End Class
