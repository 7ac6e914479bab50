' Shows a grid of cash-register documents (receipts or expenses) and a toolbar for adding,
' opening, deleting and reassigning them. Nacist(Typ) fixes the movement type, sets the caption
' and then builds and runs one SQL query. The grid loads that query asynchronously, with the
' toolbar and caption disabled until loading ends. The grid's layout and row events then hide the
' technical columns and draw per-row icons. The stored type in iTyp drives the row filter, the
' saved grid layout key and which Add button is visible, so Nacist(Typ) must be called before the
' list is meaningful.
Imports Ixleza.Controls
Imports Core.NETCore.Pokladna
Imports Core.NETCore.Pokladna.Enums
Imports Core.NETCore.UI

Public Class ctlPokladniDoklady
    ''' <summary>
    ''' Set to True once the public Nacist has finished; no code shown here reads it.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Holds -1 until Nacist(Typ) runs, and -1 matches neither TypPohybu case. Until then the query
    ''' has no ID_Druh filter and Set_Tlacitka leaves both Add buttons' visibility unchanged.
    ''' </summary>
    Dim iTyp As TypPohybu = -1
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The second argument of each search column is an alias produced by the query in Nacist,
        ' so renaming an alias there breaks the matching search.
        IxlezaCaption2.AddSearchColumn("Číslo pokladního dokladu", "Cislo")
        IxlezaCaption2.AddSearchColumn("Účel platby", "Ucel")
        IxlezaCaption2.AddSearchColumn("Číslo dokladu partnera", "Doklad_Dodavatele")
        IxlezaCaption2.AddSearchColumn("Plátce/příjemce", "Nazev_Firmy")
        IxlezaCaption2.AddDateColumn("Datum příjmu/výdeje", "Datum")
        ' In the trial system state the date filter starts on the last month instead of the
        ' caption's default range.
        If Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.Trial Then
            IxlezaCaption2.StartDateRange = Core.IxlezaCaption.StartDateRanges.Posledni_mesic
        End If
        ' At this point iTyp is still -1 and normally nothing is selected, so this disables Edit
        ' and Delete and leaves the Add buttons as designed.
        Set_Tlacitka()

    End Sub
    ''' <summary>
    ''' Entry point for the host: stores the type first, because the query, the layout key and the
    ''' button logic all read iTyp. The caption text is read through TSaver.LoadObject, with the
    ''' Czech title given as its default value.
    ''' </summary>
    Public Sub Nacist(ByVal Typ As TypPohybu)
        iTyp = Typ
        Select Case Typ
            Case TypPohybu.Prijem
                IxlezaCaption2.Caption = TSaver.LoadObject(Me, "Caption", "Příjmové pokladní doklady")
                IxlezaCaption2.Description = ""
                IxlezaCaption2.Image = My.Resources.Money_Add_32
            Case TypPohybu.Vydej
                IxlezaCaption2.Caption = TSaver.LoadObject(Me, "Caption", "Výdajové pokladní doklady")
                IxlezaCaption2.Description = ""
                IxlezaCaption2.Image = My.Resources.Money_Remove_32
        End Select
        Nacist()
        Loaded = True
    End Sub
    ''' <summary>
    ''' Builds the list query and starts an asynchronous grid load. Control returns before the rows
    ''' arrive, and OnAsyncLoadStart and OnAsyncLoadEnd bracket the load. Castka_Prouctovana is the
    ''' share of the document's amount, in percent, covered by payment rows of type 2 or 20. For
    ''' example, Castka 500 with payments summing to 250 gives abs((100/500)*250) = 50, and a null
    ''' or non-positive Castka gives 0. Nazev_Firmy is the employee name joined to the second user's
    ''' name (each null treated as empty) when ID_TypOdberatele is above 0, otherwise the company
    ''' name. PocetPriloh counts the non-deleted FILES rows of the receipt attachment type, and is 0
    ''' when there are none.
    ''' </summary>
    Private Sub Nacist()
        Try

            Dim SQLQuery As String
            SQLQuery = "SELECT " & _
                       "     DOKLADY_PrijmoveDoklady.ID, " & _
                       "     DOKLADY_PrijmoveDoklady.ID_Druh, " & _
                       "     DOKLADY_PrijmoveDoklady.ID_Doklad, " & _
                       "     DOKLADY_PrijmoveDoklady.ID_Kontakt, " & _
                       "     DOKLADY_PrijmoveDoklady.ID_Uzivatel, " & _
                       "     DOKLADY_PrijmoveDoklady.Podepsano, " & _
                       "     DOKLADY_PrijmoveDoklady.ID_Uzivatel_2, " & _
                       "     DOKLADY_PrijmoveDoklady.ID_Mena, " & _
                       "     isnull(FILES.PocetPriloh,0) as PocetPriloh, " & _
                       "				Uzivatele.set_ID_Stredisko as IDStredisko1 , " & _
                       "				Uzivatele_2.set_ID_Stredisko  as IDStredisko2 , " & _
                       "     '' as Ikona, " & _
                       "     '' as Prilohy, " & _
                       "     DOKLADY_PrijmoveDoklady.Datum, " & _
                       "     DOKLADY_PrijmoveDoklady.Datum2 , " & _
                       "     DOKLADY_PrijmoveDoklady.Cislo, " & _
                       "      " & _
                       "     DOKLADY_PrijmoveDoklady.Castka_Zakladni  as Castka_Prijem_Zakladni , " & _
                       "      " & _
                       "    CASE WHEN isnull(ID_TypOdberatele,0)  > 0 THEN " & _
                       " ISNULL(Zamestnanci.Uzivatel, N'') + ISNULL(Uzivatele_2.Uzivatel, N'') ELSE std_NazevFirmy.Nazev_Firmy END AS Nazev_Firmy, " & _
                       "     Uzivatele.Uzivatel, " & _
                       "     DOKLADY_PrijmoveDoklady.DokladDodav AS Doklad_Dodavatele, " & _
                       "     DOKLADY_PrijmoveDoklady.Ucel, " & _
                       "     CASE WHEN isnull(DOKLADY_PrijmoveDoklady.Castka,0)>0 " & _
                       "        THEN " & _
                       "        abs(((100 / DOKLADY_PrijmoveDoklady.Castka ) * isnull(Prouctovani.Castka,0))) " & _
                       "        ELSE " & _
                       "        0 " & _
                       "        END " & _
                       "            as Castka_Prouctovana , " & _
                       "     CASE WHEN isnull(PrintedOnFiskal,0)=1 THEN 'Ano'ELSE 'Ne' END as PrintedOnFiskal , " & _
                       "   ISNULL(PrintedOnFiskal,0) as PrintedOnFM" & _
                       " FROM " & _
                       "     DOKLADY_PrijmoveDoklady " & _
                       "      " & _
                       "     INNER JOIN " & _
                       "     v_UZIVATELE_Jmeno  " & _
                       "     Uzivatele " & _
                       " ON DOKLADY_PrijmoveDoklady.ID_Uzivatel" & _
                       "=" & _
                       "Uzivatele.ID " & _
                       " " & _
                       "     LEFT OUTER JOIN" & _
                       "   v_UZIVATELE_Jmeno     " & _
                       "    Uzivatele_2" & _
                       "    ON DOKLADY_PrijmoveDoklady.ID_Uzivatel_2 = Uzivatele_2.ID " & _
                       " " & _
                       "     LEFT OUTER JOIN " & _
                       "     std_Uzivatele      " & _
                       "   Zamestnanci" & _
                       "   ON DOKLADY_PrijmoveDoklady.ID_Zamestnanec   " & _
                       "   =   Zamestnanci.ID  " & _
                       "    " & _
                       "        " & _
                       "  LEFT OUTER JOIN " & _
                       "    std_NazevFirmy" & _
                       "            ON DOKLADY_PrijmoveDoklady.ID_Kontakt = std_NazevFirmy.ID             " & _
                       "  " & _
                       "                   " & _
                       "        LEFT OUTER JOIN " & _
                       "           " & _
                       "      (SELECT Sum(Castka_Cizi) as Castka ,ID_Uhrada" & _
                       " FROM " & _
                       " (SELECT * FROM DOKLADY_Uhrady  with(nolock)" & _
                       " WHERE " & _
                       "ID_Uhrada_Typ=" & CStr(2) & " OR ID_Uhrada_Typ=" & CStr(20) & ") DTBL" & _
                       " GROUP BY ID_Uhrada ) " & _
                       "             Prouctovani" & _
                       "            ON DOKLADY_PrijmoveDoklady.ID=Prouctovani.ID_Uhrada  " & _
                       "              " & _
                       "         " & _
                       "            LEFT OUTER JOIN " & _
                       "             DOKLADY_PrijmoveDoklady_Druhy " & _
                       "            ON DOKLADY_PrijmoveDoklady_Druhy.ID=DOKLADY_PrijmoveDoklady.ID_Druh " & _
                       "           " & _
                       "            LEFT OUTER JOIN " & _
                       "            " & _
                       "           " & _
                       "                           " & _
                       "            (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType " & _
                       "                FROM " & _
                       "                (SELECT * FROM FILES WHERE AttachDocType=" & CStr(AttachDocType.Prijmovy_pokladní_dokald) & " and isnull(deleted,0)=0 ) FILES" & _
                       "                GROUP BY AttachDocID, AttachDocType ) FILES " & _
                       "               ON DOKLADY_PrijmoveDoklady.ID=FILES.AttachDocID "
            ' Wraps the whole query as DTBL5 so the ID_Druh filter can be applied to the aliased
            ' columns. The value compared is the enum's integer, so the table's ID_Druh codes must
            ' match TypPohybu. Any other type, including the initial -1, leaves the query
            ' unfiltered.
            Select Case iTyp
                Case TypPohybu.Prijem
                    SQLQuery = "SELECT * from (" & SQLQuery & ") DTBL5 WHERE ID_Druh= " & CStr(CInt(TypPohybu.Prijem))
                Case TypPohybu.Vydej
                    SQLQuery = "SELECT * from (" & SQLQuery & ") DTBL5 WHERE ID_Druh= " & CStr(CInt(TypPohybu.Vydej))
            End Select

            ' The date filter is applied first and the text filter second, each taking the
            ' previous query string. ORDER BY is appended only after both, so it ends up at the
            ' end of the final statement.
            SQLQuery = IxlezaCaption2.SQL_GetDateQry(SQLQuery)
            SQLQuery = IxlezaCaption2.SQL_GetTextQry(SQLQuery)
            SQLQuery = SQLQuery + "  ORDER BY Datum Desc"

            ' Errors raised while the query is built or the load is started go to ErrorHandler.
            ' Only failures inside this method are handled here.
            Grd.LoadDataAsync(SQLQuery, True, ParentForm)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Registers the four named icon appearances on the grid layout only if they are missing.
    ''' Because of this check the method can run once per row from InitializeRow, and only the first
    ''' call adds anything.
    ''' </summary>
    Private Sub CreateRowAppearances()
        'kontrola existence ikon x+- , if not exists create it
        If Not Grd.DisplayLayout.Appearances.Exists("sp_minus") Then
            Dim ap0 As New Infragistics.Win.Appearance("sp_minus")
            Grd.DisplayLayout.Appearances.Add(ap0)
            ap0.Image = My.Resources.Resources.minus_16
            ap0.ImageHAlign = Infragistics.Win.HAlign.Center
            ap0.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If
        If Not Grd.DisplayLayout.Appearances.Exists("sp_plus") Then
            Dim Ap As New Infragistics.Win.Appearance("sp_plus")
            Grd.DisplayLayout.Appearances.Add(Ap)
            Ap.Image = My.Resources.Resources.Plus_16
            Ap.ImageHAlign = Infragistics.Win.HAlign.Center
            Ap.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If
        If Not Grd.DisplayLayout.Appearances.Exists("sp_info") Then
            Dim Ap1 As New Infragistics.Win.Appearance("sp_info")
            Grd.DisplayLayout.Appearances.Add(Ap1)
            Ap1.Image = My.Resources.Resources.Info_16
            Ap1.ImageHAlign = Infragistics.Win.HAlign.Center
            Ap1.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If
        If Not Grd.DisplayLayout.Appearances.Exists("sp_attach") Then
            Dim Ap2 As New Infragistics.Win.Appearance("sp_attach")
            Grd.DisplayLayout.Appearances.Add(Ap2)
            Ap2.Image = My.Resources.Resources.attachment_16
            Ap2.ImageHAlign = Infragistics.Win.HAlign.Center
            Ap2.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If
    End Sub
    ''' <summary>
    ''' Runs when the grid receives its data structure. It hides the technical columns, sets
    ''' captions, formats and a sum, and then applies the layout saved for this type.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).ColHeaderLines = 2

            ' Columns 0 to 10 are hidden by position and correspond, in order, to ID through
            ' IDStredisko2 in the SELECT list. Inserting or reordering columns before Ikona in the
            ' query changes which columns get hidden.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(8).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(9).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(10).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("PrintedOnFM").Hidden = True

            ' Captions are built from translator strings by number, with vbCrLf splitting them
            ' over the two header lines set by ColHeaderLines.
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(145) + vbCrLf + Translator.LocalizedString(146)
            Grd.DisplayLayout.Bands(0).Columns("Datum2").Header.Caption = Translator.LocalizedString(147) + vbCrLf + Translator.LocalizedString(148)
            Grd.DisplayLayout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(149) + vbCrLf + Translator.LocalizedString(150)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem_Zakladni").Header.Caption = "Částka"
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(152)
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Dodavatele").Header.Caption = Translator.LocalizedString(153) + vbCrLf + Translator.LocalizedString(154)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").Header.Caption = Translator.LocalizedString(155)
            Grd.DisplayLayout.Bands(0).Columns("PrintedOnFiskal").Header.Caption = "Tisk přes " + vbCrLf + "fiskální modul"

            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum2").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Cislo").Format = ""
            ' Castka_Prouctovana is shown as a whole percentage by the "#0" format, while the
            ' base-currency amount gets thousands grouping and two decimals.
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem_Zakladni").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Dodavatele").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").Format = "#0"

            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem_Zakladni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Dodavatele").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            '2.8.2011  filtrování 
            Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            Grd.DisplayLayout.Bands(0).ColHeaderLines = 2

            ' Adds a sum of the base-currency amount in the base-currency summary format.
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Prijem_Zakladni", Core.IxleZaGrid.SummaryField.SummaryFormat.ZakladniMena)
            ' The layout key ends with the numeric type, so receipts and expenses keep separate
            ' saved layouts.
            IxlezaCaption2.GridLayout.LoadVzhled(Grd, "Pokladnidoklady_v_7_1_298_" & CStr(CInt(iTyp)))

            ' The icon columns are set after LoadVzhled, so their fixed position, 30-pixel width
            ' and disabled filtering override whatever the saved layout contains.
            Grd.DisplayLayout.Bands(0).Columns("Ikona").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("Ikona").Width = 30
            Grd.DisplayLayout.Bands(0).Columns("Ikona").MaxWidth = 30
            Grd.DisplayLayout.Bands(0).Columns("Ikona").MinWidth = 30
            Grd.DisplayLayout.Bands(0).Columns("Ikona").Header.Caption = ""
            Grd.DisplayLayout.Bands(0).Columns("Ikona").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            Grd.DisplayLayout.Bands(0).Columns("Ikona").LockedWidth = True
            Grd.DisplayLayout.Bands(0).Columns("Ikona").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False 'nejde o filtrovaci sloupek

            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Width = 30
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").MaxWidth = 30
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").MinWidth = 30
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.Caption = ""
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").LockedWidth = True
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False 'nejde o filtrovaci sloupek


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Picks the Ikona image from ID_Druh: 1 gives plus, 2 gives minus and 6 gives info. Any other
    ''' value, including null (which Val of an empty string turns into 0), leaves the cell without
    ''' an icon. A non-zero attachment count adds the attachment icon. Any exception here is
    ''' discarded, so a bad row leaves its cells without icons.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            CreateRowAppearances()
            If Val(e.Row.Cells("ID_Druh").Value & "") = 1 Then
                e.Row.Cells("Ikona").Appearance = Grd.DisplayLayout.Appearances("sp_plus")
            ElseIf Val(e.Row.Cells("ID_Druh").Value & "") = 2 Then
                e.Row.Cells("Ikona").Appearance = Grd.DisplayLayout.Appearances("sp_minus")
            ElseIf Val(e.Row.Cells("ID_Druh").Value & "") = 6 Then
                e.Row.Cells("Ikona").Appearance = Grd.DisplayLayout.Appearances("sp_info")
            End If

            If e.Row.Cells("PocetPriloh").Value <> 0 Then
                e.Row.Cells("Prilohy").Appearance = Grd.DisplayLayout.Appearances("sp_attach")
            End If
        Catch

        End Try


    End Sub
    ''' <summary>
    ''' Edit and Delete work on Grd.SelectedID, so they are enabled only while at least one row is
    ''' selected. Only the Add button for the current type is shown.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            IToolbar1.Tools("Edit").SharedProps.Enabled = True
            IToolbar1.Tools("Delete").SharedProps.Enabled = True
        Else
            IToolbar1.Tools("Edit").SharedProps.Enabled = False
            IToolbar1.Tools("Delete").SharedProps.Enabled = False
        End If
        Select Case iTyp
            Case TypPohybu.Prijem
                IToolbar1.Tools("AddPrijem").SharedProps.Visible = True
                IToolbar1.Tools("AddVydaj").SharedProps.Visible = False
            Case TypPohybu.Vydej
                IToolbar1.Tools("AddPrijem").SharedProps.Visible = False
                IToolbar1.Tools("AddVydaj").SharedProps.Visible = True
        End Select

    End Sub
    ''' <summary>
    ''' Asks for confirmation and deletes the selected document through the PokladniDoklad
    ''' interface. The list is reloaded only when Delete returns True, so a refused deletion leaves
    ''' the grid as it was.
    ''' </summary>
    Private Sub Delete()
        Try
            If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybraný pokladní doklad?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

                If PokladniDoklad.GetInterface.Delete(Grd.SelectedID) Then
                    Nacist()
                End If

            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key. Keys with an empty Case do nothing here.
    ''' </summary>
    Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Dim i As Integer
        Select Case e.Tool.Key
            Case "Edit"
                Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Open(Grd.SelectedID)
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "AddPrijem"
                ' Each Add call passes the currency ID, the current user's ID, False and the
                ' movement type. No reload follows any Add, so a new document appears only after
                ' Aktualizovat, a search or another reload.
                Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Add(Core.NETCore.WorldRegions.Currency.Currency.ID, Core.CurrentConnection.mdCurrent.User.ID, False, Core.NETCore.Pokladna.Enums.TypPohybu.Prijem)
            Case "AddVydaj"
                Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Add(Core.NETCore.WorldRegions.Currency.Currency.ID, Core.CurrentConnection.mdCurrent.User.ID, False, Core.NETCore.Pokladna.Enums.TypPohybu.Vydej)
            Case "AddPrevod"
                Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Add(Core.NETCore.WorldRegions.Currency.Currency.ID, Core.CurrentConnection.mdCurrent.User.ID, False, Core.NETCore.Pokladna.Enums.TypPohybu.Prevod)
            Case "Delete"
                Delete()
            Case "mnPopUp"
            Case "Aktualizovat"
                Nacist()
            Case "mnNastroje"
            ' The Mincovka key only refreshes button states here.
            Case "Mincovka"
                Set_Tlacitka()
            Case "mn_PrepocetZustatku"
            Case "Print"
            Case "ZmenaPokladnika"
                ' Changing the cashier requires supervisor rights. Anyone else gets a message and
                ' the handler exits before the user picker opens.
                If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                    Ixleza.Controls.UI.MsgboxTranslated("Pro tuto činnost je potřeba oprávnění správce (SUPERVISOR).", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                ' Opens a user list limited to the cashier user type. Only a positive returned ID
                ' is written as the selected document's user.
                i = Core.NETCore.Users.UI.List(-1, Core.NETCore.Users.Enums.UserTypes.Pokladník, False, True)
                If i > 0 Then Core.NETCore.Pokladna.PokladniDoklad.IDUzivatel(Grd.SelectedID) = i

                ' The reload runs even when the picker returns no user.
                Nacist()

        End Select
    End Sub

    ''' <summary>
    ''' A search from the caption reruns the whole query, so the date and text filters it
    ''' contributes take effect.
    ''' </summary>
    Private Sub IxlezaCaption2_OnSearch() Handles IxlezaCaption2.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Re-enables the controls disabled at load start and recomputes the buttons, because the
    ''' previous selection may no longer exist after the reload.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IToolbar1.Enabled = True
        IxlezaCaption2.Enabled = True
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Blocks the toolbar and the caption's search while a load is running, so no second query or
    ''' action starts on stale rows.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IToolbar1.Enabled = False
        IxlezaCaption2.Enabled = False
    End Sub

    ''' <summary>
    ''' Opens the selected document, the same action as the Edit tool. The grid is not reloaded
    ''' afterwards.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Open(Grd.SelectedID)

    End Sub

    ''' <summary>
    ''' Keeps Edit and Delete in step with whether a row is selected.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub
End Class
