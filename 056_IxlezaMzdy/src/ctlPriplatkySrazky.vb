''' <summary>
''' A user control that lists records of MZDY_PriplatkySrazky in the grid grd. Each record is joined
''' to person names, code-list texts and currency. Nacist builds the query, lets AxFindBar1 rewrite
''' it, binds the result to grd and then calls SetTlacitka, which enables Edit and Delete only when
''' exactly one row is selected. Toolbar, double-click and find-bar events lead to Add, Edit, Delete
''' or a reload, and each successful change calls Nacist again. The person id is held in iIDOsoba
''' and must be set through Nacist(IDOsoba) before Add or Edit, otherwise the dialog receives -1.
''' </summary>
Public Class ctlPriplatkySrazky
    ''' <summary>
    ''' Stays -1 until Nacist(IDOsoba) sets it. It only reaches the AddPriplatekSrazka dialog,
    ''' because the query built in Nacist does not use it.
    ''' </summary>
    Private iIDOsoba As Integer = -1

    ''' <summary>
    ''' Stores the person first so that the reload and any later Add or Edit use it.
    ''' </summary>
    Public Sub Nacist(ByVal IDOsoba As Integer)
        iIDOsoba = IDOsoba
        Nacist()
    End Sub

    Public Sub Nacist()
        ' Pending messages are processed before and after the cursor change, so the wait cursor is
        ' shown before the blocking query runs.
        System.Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        Try
            Dim SQL As String
            ' The order of the first three columns (ID, ID_Druh, PomerovatDny) matters, because
            ' grd_InitializeLayout hides them by index. For records with DobaNeurcita=1, the last
            ' payout year and month come back as Null, so the grid shows an empty end. A
            ' PomerovatDny of 1 shows as 'ANO', and any other value, including Null, shows as
            ' 'NE'. ID_Typ=2 gives 'Příplatek', and every other value gives 'Srážka'.
            SQL = "SELECT " & _
                                "MZDY_PriplatkySrazky.ID, " & _
                                "MZDY_PriplatkySrazky.ID_Druh, " & _
                                "MZDY_PriplatkySrazky.PomerovatDny, " & _
                                "MZDY_PriplatkySrazky.Datum, " & _
                                "Osoba.Uzivatel as OsobaZamestnanec , " & _
                                "Zavedl.Uzivatel as OsobaZavedl , " & _
                                "CASE WHEN ID_Typ=2 THEN 'Příplatek' ELSE 'Srážka' END as TypZaznamu, " & _
                                " " & _
                                " DruhPriplatkuSrazky.Val_1 as Druh, " & _
                                " " & _
                                "MZDY_PriplatkySrazky.Popis, " & _
                                "MZDY_PriplatkySrazky.Prvni_Vyplata_Rok, " & _
                                "MZDY_PriplatkySrazky.Prvni_Vyplata_Mesic , " & _
                                "CASE WHEN DobaNeurcita=1 THEN Null ELSE MZDY_PriplatkySrazky.Posledni_Vyplata_Rok END as Posledni_Vyplata_Rok, " & _
                                "CASE WHEN DobaNeurcita=1 THEN Null ELSE MZDY_PriplatkySrazky.Posledni_Vyplata_Mesic END as Posledni_Vyplata_Mesic , " & _
                                "MZDY_PriplatkySrazky.Castka, " & _
                                "Meny.Val_1 as Mena, " & _
                                "CASE WHEN MZDY_PriplatkySrazky.PomerovatDny=1 THEN 'ANO' ELSE 'NE' END as PomerovatDnyText " & _
                                "FROM " & _
                                "      MZDY_PriplatkySrazky " & _
                                "       LEFT JOIN " & _
                                "       v_UZIVATELE_Jmeno Osoba ON MZDY_PriplatkySrazky.ID_Osoba=Osoba.ID " & _
                                "       LEFT JOIN " & _
                                "       v_UZIVATELE_Jmeno Zavedl ON MZDY_PriplatkySrazky.ID_Zavedl=Zavedl.ID " & _
                                "       LEFT JOIN " & _
                                "       a_Ciselnik DruhPriplatkuSrazky ON DruhPriplatkuSrazky.ID=MZDY_PriplatkySrazky.ID_Druh " & _
                                "       LEFT JOIN " & _
                                "       a_Ciselnik Meny ON Meny.ID=MZDY_PriplatkySrazky.ID_Mena "
            ' The find bar returns the text that is actually executed, built on the base query.
            SQL = AxFindBar1.SQL_GetTextQry(SQL)

            Dim cmd As New SqlClient.SqlCommand(SQL, Core.NETCore.Database.Connection)
            Try
                Dim dt As New DataTable()
                ' Each reload loads the whole result into a new DataTable and replaces the grid's
                ' data source.
                dt.Load(cmd.ExecuteReader())
                grd.DataSource = dt
            Finally
                ' Runs in Finally, so the command is closed even when the reader or Load throws.
                Core.NETCore.Database.Close(cmd)
            End Try

            ' Column auto-resizing is skipped when AxFindBar1.IsDifferentView is true.
            If Not AxFindBar1.IsDifferentView Then grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)
            ' Binding new data changes the rows, so the button state is re-evaluated.
            SetTlacitka()

        Catch ex As Exception
            ' The error is reported here and the method continues, so the cursor is still reset
            ' below.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try


        System.Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub grd_AfterSelectChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grd.AfterSelectChange
        SetTlacitka()
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        ' The check is needed because Edit reads Selected.Rows(0) without checking it.
        If grd.Selected.Rows.Count > 0 Then Edit()
    End Sub

    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True

        ' These columns are hidden by position, not by name, so this depends on the SELECT column
        ' order in Nacist.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True

        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum"
        e.Layout.Bands(0).Columns("OsobaZamestnanec").Header.Caption = "Osoba"
        e.Layout.Bands(0).Columns("OsobaZavedl").Header.Caption = "Zavedl"
        e.Layout.Bands(0).Columns("TypZaznamu").Header.Caption = "Typ"
        e.Layout.Bands(0).Columns("Druh").Header.Caption = "Druh"
        e.Layout.Bands(0).Columns("Popis").Header.Caption = "Popis"
        ' The vbCrLf splits the caption over the two header lines set by ColHeaderLines = 2.
        e.Layout.Bands(0).Columns("Prvni_Vyplata_Rok").Header.Caption = "Rok" & vbCrLf & "(první)"
        e.Layout.Bands(0).Columns("Prvni_Vyplata_Mesic").Header.Caption = "Měsíc" & vbCrLf & "(první)"
        e.Layout.Bands(0).Columns("Posledni_Vyplata_Rok").Header.Caption = "Rok" & vbCrLf & "(poslední)"
        e.Layout.Bands(0).Columns("Posledni_Vyplata_Mesic").Header.Caption = "Měsíc" & vbCrLf & "(poslední)"
        e.Layout.Bands(0).Columns("Castka").Header.Caption = "Částka"
        e.Layout.Bands(0).Columns("Mena").Header.Caption = "Měna"
        e.Layout.Bands(0).Columns("PomerovatDnyText").Header.Caption = "Poměrovat"


        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"

        ' Called after the default captions and formats are set, so the layout stored under this
        ' key is applied on top of them.
        AxFindBar1.LoadVzhled(grd, "PRIPLATKY_SRAZKY_SEZNAM_NEW")
    End Sub

    Private Sub grd_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key

            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            ' The "Seting" key is matched but performs nothing.
            Case "Seting"

            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub

    Private Sub SetTlacitka()
        Try
            ' Zero selected rows or several selected rows both disable Edit and Delete.
            If grd.Selected.Rows.Count = 1 Then
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Add()
        ' A new ID is taken from NewID before the dialog opens, and True marks a new record. Month
        ' and year come from the find bar. The list reloads only when the dialog returns OK.
        Dim frm As New AddPriplatekSrazka(Core.NETCore.Database.NewID("MZDY_PriplatkySrazky"), iIDOsoba, AxFindBar1.UCTMesic, AxFindBar1.UCTRok, True)
        If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Edit()
        ' The ID of the first selected row is passed with False to open the existing record. If
        ' nothing is selected, this line throws.
        Dim frm As New AddPriplatekSrazka(CInt(grd.Selected.Rows(0).Cells("ID").Value), iIDOsoba, AxFindBar1.UCTMesic, AxFindBar1.UCTRok, False)
        If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Delete()
        ' Any answer other than Yes leaves without deleting.
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            cmd.CommandText = "DELETE MZDY_PriplatkySrazky WHERE ID=@ID"
            ' The first selected row's ID is passed as a parameter. Through the toolbar this runs
            ' only when SetTlacitka has enabled Delete for a single selected row.
            cmd.Parameters.AddWithValue("@ID", grd.Selected.Rows(0).Cells("ID").Value)
            cmd.ExecuteNonQuery()
            ' Reloads only after the delete succeeded. On an exception the grid keeps its old
            ' rows.
            Nacist()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Closes the command whether the delete succeeded or failed.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub


#Region "Kod pro zmenu tlacitek"
    ''' <summary>
    ''' Key and mouse events on the grid re-evaluate the buttons as well, so their state follows the
    ''' selection even where AfterSelectChange is not raised.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        SetTlacitka()
    End Sub
    Private Sub grd_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyUp
        SetTlacitka()
    End Sub
    Private Sub grd_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd.MouseDown
        SetTlacitka()
    End Sub
    Private Sub grd_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd.MouseUp
        SetTlacitka()
    End Sub
#End Region

    ''' <summary>
    ''' The find bar is configured after InitializeComponent, because AxFindBar1 exists only from
    ''' then on. Its first argument names the query's column aliases OsobaZamestnanec, OsobaZavedl,
    ''' Druh and Popis.
    ''' </summary>
    Public Sub New()

        ' Toto volání je vyžadováno návrháři.
        InitializeComponent()

        ' Přidejte některé inicializace nacházející se za voláním InitializeComponent().
        AxFindBar1.Init_FindBar("OsobaZamestnanec:Zaměstnanec;OsobaZavedl:Zavedl;Druh:Druh příplatku/srážky;Popis:Popis", "<ALL>", "Datum:Datum", "Datum")
    End Sub

    ''' <summary>
    ''' Every Find event reloads the list, whatever raised it, so the filter from SQL_GetTextQry is
    ''' applied again.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

End Class
