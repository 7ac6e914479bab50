' Loads the documents of one contact from std_Doklady into the grid Grd and shows them, filtered
' by the find bar's optional date range, search text and amount range. Nacist builds the SQL by
' wrapping the base query in nested derived tables, binds parameters only for the filters that are
' switched on, binds the result, and then makes InitializeRow run again for every row.
' InitializeRow recomputes the amount, status, due-date state, lock icon and a few display texts
' for each row. InitializeLayout hides the key columns, sets captions and formats, and adds a sum
' footer over Castka. Set_Tlacitka keeps the Edit tool in step with the grid selection.
' Double-click, Edit and OpenAK act on the first selected row.
Imports System.Data.SqlClient
Imports Core
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore
Imports System.ComponentModel

Public Class Synaptic_Pohledavky_ZavazkyBaliku
    Public iIDKontakt As Integer = -1

    ''' <summary>
    ''' Called from the find bar's Find event, and public so other code can reload. On success it
    ''' replaces the grid's data source. If anything fails, it shows the error number and text, and
    ''' the cursor reset and row refresh after the Try still run.
    ''' </summary>
    Public Sub Nacist()
        Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try

            ' The LEFT JOIN takes only the account row with the lowest ID for each ID_Kontakt, so
            ' each document yields one grid row. The '---'
            ' columns are placeholders that Grd_InitializeRow fills per row.
            Dim Sql As String = "SELECT     " & _
            "     dbo.std_Doklady.ID," & _
            "       dbo.std_Doklady.ID_Kontakt," & _
            "       dbo.std_Doklady.ID_Sklad," & _
            "       dbo.std_Doklady.ID_Stredisko," & _
            "       dbo.std_Doklady.ID_TypDokladu," & _
            "       dbo.std_Doklady.ID_DruhDokladu," & _
            "       dbo.std_Doklady.Datum_Prijeti," & _
           "        dbo.std_Doklady.Castka_Fakturovano as Castka_Nase ," & _
            "      dbo.std_Doklady.ID_Mena," & _
             "      dbo.std_Doklady.Kurz," & _
            "       dbo.std_HlavniBankovniUcet.ID as ID_Ucet ," & _
             "      dbo.std_Doklady.Je_Uhrazeno," & _
            "       dbo.std_Doklady.Podepsano," & _
            "       '---' as Zamek," & _
            "       dbo.std_Doklady.Nazev_Firmy," & _
            "       dbo.std_Doklady.Datum," & _
            "       dbo.std_Doklady.Datum_Splatnost," & _
             "      '---' as Stav_Splatnost," & _
            "      dbo.std_Doklady.Castka_Fakturovano," & _
            "       dbo.std_Doklady.Castka_Uhrazena," & _
            "       abs(dbo.std_Doklady.Zbyva_Uhradit) AS Castka," & _
            "     dbo.std_Doklady.Mena_Cizi as Mena," & _
            "    dbo.std_Doklady.FormaUhrady ," & _
            "        dbo.std_HlavniBankovniUcet.Ucet," & _
             "        dbo.std_Doklady.Typ_Dokladu ," & _
             "     dbo.std_Doklady.DruhDokladu ," & _
            "        dbo.std_Doklady.VariabilniSymbol," & _
               "      dbo.std_Doklady.KonstantniSymbol," & _
               "      dbo.std_Doklady.SpecifickySymbol," & _
            "        dbo.std_Doklady.DopravaOB ," & _
            "   '---' as Stav," & _
            "        dbo.std_Doklady.Poznamka " & _
"FROM         dbo.std_Doklady LEFT OUTER JOIN " & _
                     "dbo.std_HlavniBankovniUcet ON dbo.std_Doklady.ID_Kontakt = dbo.std_HlavniBankovniUcet.ID_Kontakt  " & _
                     "AND dbo.std_HlavniBankovniUcet.ID = (SELECT MIN(U2.ID) FROM dbo.std_HlavniBankovniUcet U2 WHERE U2.ID_Kontakt = dbo.std_Doklady.ID_Kontakt) "

            ' The outer WHERE can use ID_Kontakt without qualification because the inner select
            ' returns only std_Doklady.ID_Kontakt; the account table's ID_Kontakt is not selected.
            ' Each enabled filter below wraps the query in one more SELECT with its own WHERE, so
            ' the filters combine as AND. With the date and text filters on, the text WHERE wraps
            ' the date WHERE, which wraps the contact WHERE.
            Dim DTBLTEXTPentry As String = " WHERE  ID_Kontakt=@ID_Kontakt "
            Sql = "SELECT * from (" & Sql & ") DTBLTEXT " & DTBLTEXTPentry

            If Me.AxFindBar1.FilterDate = True Then
                Dim DTBLTEXTPentryDatum As String
                DTBLTEXTPentryDatum = " WHERE  Datum >=@DatumOd AND " & _
                         "Datum <=@DatumDo "
                Sql = "SELECT * from (" & Sql & ") DTBLTEXT " & DTBLTEXTPentryDatum
            End If


            ' The two LIKE tests are joined by OR inside their own layer, so they cannot loosen
            ' the contact, date or amount conditions.
            If Trim(Me.AxFindBar1.FindedText) <> "" Then
                Dim DTBLTEXTPentryFindet As String
                DTBLTEXTPentryFindet = " WHERE VariabilniSymbol like @Hledat OR Nazev_Firmy like @Hledat "
                Sql = "SELECT * from (" & Sql & ") DTBLTEXT " & DTBLTEXTPentryFindet
            End If


            ' Castka here is abs(Zbyva_Uhradit) from the database, so the amount range tests that
            ' stored value. It does not test the Castka that InitializeRow later writes into the
            ' grid.
            If Me.AxFindBar1.FilterValue = True Then
                Dim DTBLTEXTPentryCastka As String
                DTBLTEXTPentryCastka = " WHERE Castka>=@CastkaOd  AND Castka <=@CastkaDo "
                Sql = "SELECT * from (" & Sql & ") DTBLCASTKA " & DTBLTEXTPentryCastka
            End If

            ' The last layer only sorts, highest ID first. Clicking a header can re-sort the grid
            ' on the client afterwards.
            Sql = "SELECT * from (" & Sql & ") DTBLORDER ORDER BY ID Desc "


            ' Each parameter is added under the same condition that put its placeholder into the
            ' SQL. If a filter is changed in one place, change it in the other too, or the command
            ' will lack a parameter.
            Dim R As New SqlDataAdapter(Sql, Database.Connection)
            R.SelectCommand.Parameters.AddWithValue("@ID_Kontakt", Me.iIDKontakt)
            If Me.AxFindBar1.FilterDate = True Then
                ' The start bound is cut to midnight. The end bound is one day later minus one
                ' second, so a To day D becomes 23:59:59 on D and documents with a time later in
                ' day D still match.
                R.SelectCommand.Parameters.AddWithValue("@DatumOd", Me.AxFindBar1.FilterDateFrom.Date)
                R.SelectCommand.Parameters.AddWithValue("@DatumDo", Me.AxFindBar1.FilterDateTo.Date.AddDays(1).AddSeconds(-1))
            End If
            If Trim(Me.AxFindBar1.FindedText) <> "" Then
                ' The text is wrapped in % on both sides, so it can match anywhere in the field.
                ' Any % or _ the user types also works as a LIKE wildcard.
                R.SelectCommand.Parameters.AddWithValue("@Hledat", "%" & Me.AxFindBar1.FindedText & "%")
            End If
            If Me.AxFindBar1.FilterValue = True Then
                R.SelectCommand.Parameters.AddWithValue("@CastkaOd", Me.AxFindBar1.FilterValueFrom)
                R.SelectCommand.Parameters.AddWithValue("@CastkaDo", Me.AxFindBar1.FilterValueTo)
            End If
            Dim S As New DataSet
            Dim RVW As New DataView

            R.Fill(S, "Tbl")
            ' Marking Datum_Splatnost read-only on the DataTable stops edits in the grid from
            ' changing the due date.
            S.Tables(0).Columns("Datum_Splatnost").ReadOnly = True
            RVW.Table = S.Tables(0)
            ' The grid is bound to the DataTable itself; the DataView only points at the same
            ' table.
            Me.Grd.DataSource() = RVW.Table

            Database.Close(R)
            ' Runs after binding so the Edit tool reflects the selection in the new data.
            Set_Tlacitka()
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

        ' FireInitializeRow raises InitializeRow again for every row, so the computed cells are
        ' rebuilt from the freshly loaded values.
        Me.Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
        UserInterface.MainForm.GetNew.RaiseProgress()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs when the grid builds a layout for a data source. Summaries are cleared first so that
    ''' binding several times does not pile up duplicate footers.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try


            ' With RowSelect, a click selects the whole row. Set_Tlacitka, Open and the toolbar
            ' all read the row from Selected.Rows.
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect


            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0


            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Drawing.Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Drawing.Color.LightGray

            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True

            ' These columns are hidden by position: indices 0 to 10 are ID through ID_Ucet in the
            ' SELECT order. If columns are inserted or reordered in the query, different columns
            ' get hidden.
            Me.Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True


            Me.Grd.DisplayLayout.Bands(0).Columns(8).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(9).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(10).Hidden = True


            ' These are hidden by name but still read or written in InitializeRow, so they must
            ' stay in the query.
            Me.Grd.DisplayLayout.Bands(0).Columns("Podepsano").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Je_Uhrazeno").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("KonstantniSymbol").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("SpecifickySymbol").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("DopravaOB").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Ucet").Hidden = True


            ' Header text comes from Translator by index. Captions built with vbCrLf show on two
            ' lines because ColHeaderLines is set to 2 below.
            Me.Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.Caption = Translator.LocalizedString(19)
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(20) & vbCrLf & Translator.LocalizedString(21)
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(22) & vbCrLf & Translator.LocalizedString(23)
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = Translator.LocalizedString(24) & vbCrLf & Translator.LocalizedString(25)
            Me.Grd.DisplayLayout.Bands(0).Columns("Stav_Splatnost").Header.Caption = Translator.LocalizedString(26) & vbCrLf & Translator.LocalizedString(27)
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(28)
            Me.Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(29) & vbCrLf & Translator.LocalizedString(30)
            Me.Grd.DisplayLayout.Bands(0).Columns("Ucet").Header.Caption = Translator.LocalizedString(31) & vbCrLf & Translator.LocalizedString(32)
            Me.Grd.DisplayLayout.Bands(0).Columns("Typ_Dokladu").Header.Caption = Translator.LocalizedString(33) & vbCrLf & Translator.LocalizedString(34)
            Me.Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(35) & vbCrLf & Translator.LocalizedString(36)
            Me.Grd.DisplayLayout.Bands(0).Columns("VariabilniSymbol").Header.Caption = Translator.LocalizedString(37) & vbCrLf & Translator.LocalizedString(38)
            Me.Grd.DisplayLayout.Bands(0).Columns("KonstantniSymbol").Header.Caption = Translator.LocalizedString(39) & vbCrLf & Translator.LocalizedString(40)
            Me.Grd.DisplayLayout.Bands(0).Columns("SpecifickySymbol").Header.Caption = Translator.LocalizedString(41) & vbCrLf & Translator.LocalizedString(42)
            Me.Grd.DisplayLayout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(43)
            Me.Grd.DisplayLayout.Bands(0).Columns("FormaUhrady").Header.Caption = Translator.LocalizedString(44) & vbCrLf & Translator.LocalizedString(45)
            Me.Grd.DisplayLayout.Bands(0).Columns("DopravaOB").Header.Caption = Translator.LocalizedString(46) & vbCrLf & Translator.LocalizedString(47)

            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Header.Caption = Translator.LocalizedString(48)
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Header.Caption = Translator.LocalizedString(49)


            Me.Grd.DisplayLayout.Bands(0).Columns("Zamek").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Format = ""
            ' Both date columns show the day, month and year only, so any time part is not
            ' displayed.
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"

            ' The money columns and the summary's DisplayFormat use the same pattern so the footer
            ' matches the cells.
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.00"

            Me.Grd.DisplayLayout.Bands(0).Columns("Mena").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Ucet").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Stav").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Poznamka").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Format = "# ### ##0.00"

            Me.Grd.DisplayLayout.Bands(0).Columns("Zamek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Ucet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Typ_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("VariabilniSymbol").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("KonstantniSymbol").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("SpecifickySymbol").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Stav").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            Me.Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 45
            Me.Grd.DisplayLayout.Bands(0).Columns("Zamek").Width = 45
            Me.Grd.DisplayLayout.Bands(0).Columns("Stav").Width = 110
            Me.Grd.DisplayLayout.Bands(0).Columns("KonstantniSymbol").Width = 45

            ' After Clear, the added summary is the only one, which is why the lines below can
            ' refer to it as Summaries(0).
            Me.Grd.DisplayLayout.Bands(0).Summaries.Clear()
            ' The sum adds up the cell values of Castka. InitializeRow has already overwritten
            ' them with invoiced minus paid, so the footer sums those signed values rather than
            ' abs(Zbyva_Uhradit).
            Me.Grd.DisplayLayout.Bands(0).Summaries.Add("Zbývá uhradit", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Me.Grd.DisplayLayout.Bands(0).Columns("Castka"), Infragistics.Win.UltraWinGrid.SummaryPosition.Right)
            Me.Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            Me.Grd.DisplayLayout.Bands(0).Summaries(0).SummaryPositionColumn = Me.Grd.DisplayLayout.Bands(0).Columns("Castka")


            Me.Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Statistika dokladů : "
            Me.Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
            Me.Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Solid
            Me.Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None


            ' Poznamka is hidden as a column but shown as a one-line crimson preview under each
            ' row.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1

            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Drawing.Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Drawing.Color.White

            ' Row filtering and header sorting act only on the rows already loaded; they do not
            ' re-query the database.
            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle

            e.Layout.Bands(0).ColHeaderLines = 2

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try


    End Sub

    ''' <summary>
    ''' Runs for each row when the grid binds and again after the refresh in Nacist. Values written
    ''' to cells go back into the bound DataRow. Each block has its own Try, so a bad value in one,
    ''' such as a null due date, does not skip the blocks after it.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' For ID_TypDokladu 2, the invoiced amount becomes Castka_Nase times Kurz, for example
            ' 100 * 25.5 = 2550. Castka_Nase holds the loaded Castka_Fakturovano and is never
            ' overwritten, so a second run gives the same 2550. Appending "" turns a DBNull into
            ' an empty string before Val or cSysnum read it.
            If Val(e.Row.Cells("ID_TypDokladu").Value & "") = 2 Then
                e.Row.Cells("Castka_Fakturovano").Value = Database.cSysnum(e.Row.Cells("Castka_Nase").Value & "") * Database.cSysnum(e.Row.Cells("Kurz").Value & "")
            End If

            ' Replaces the loaded abs(Zbyva_Uhradit) with a signed difference. For example,
            ' invoiced 2550 and paid 1000 give 1550; overpayment gives a negative value.
            e.Row.Cells("Castka").Value = Database.cSysnum(e.Row.Cells("Castka_Fakturovano").Value & "") - Database.cSysnum(e.Row.Cells("Castka_Uhrazena").Value & "")

            Try
                ' When Je_Uhrazeno is 0, the amounts decide the status. A paid amount above 0 that
                ' differs from the invoice gives "Částečně", an equal one gives "Uhrazeno", and
                ' nothing paid gives "Neuhrazeno" with bold crimson Castka. Je_Uhrazeno 1 gives
                ' "Uhrazeno" and 3 gives "Ve zpracování" in bold steel blue. Any other value
                ' leaves Stav as it was, which on first load is '---'.
                If Val(e.Row.Cells("Je_Uhrazeno").Value & "") = 0 Then
                    If Database.cSysnum(e.Row.Cells("Castka_Uhrazena").Value & "") > 0 Then
                        If Database.cSysnum(e.Row.Cells("Castka_Uhrazena").Value & "") <> Database.cSysnum(e.Row.Cells("Castka_Fakturovano").Value & "") Then
                            e.Row.Cells("Stav").Value = "Částečně"
                        Else
                            e.Row.Cells("Stav").Value = "Uhrazeno"
                        End If
                    Else
                        e.Row.Cells("Stav").Value = "Neuhrazeno"
                        e.Row.Cells("Castka").Appearance.ForeColor = Drawing.Color.Crimson
                        e.Row.Cells("Castka").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    End If
                Else
                    If Val(e.Row.Cells("Je_Uhrazeno").Value & "") = 1 Then
                        e.Row.Cells("Stav").Value = "Uhrazeno"
                    Else
                        If Val(e.Row.Cells("Je_Uhrazeno").Value & "") = 3 Then
                            e.Row.Cells("Stav").Value = "Ve zpracování"
                            e.Row.Cells("Castka").Appearance.ForeColor = Drawing.Color.SteelBlue
                            e.Row.Cells("Castka").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        End If
                    End If
                End If
            Catch : End Try


            Try
                ' Podepsano 1 adds the lock image and a peach row background. Zamek is cleared on
                ' every row that reaches this block, so its '---' placeholder does not show.
                If Val(e.Row.Cells("Podepsano").Value & "") = 1 Then
                    e.Row.Cells("Zamek").Appearance.Image = Me.ImgZamek.Image
                    e.Row.Cells("Zamek").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    e.Row.Appearance.BackColor = Drawing.Color.PeachPuff
                End If
                e.Row.Cells("Zamek").Value = ""
            Catch : End Try


            Try
                ' For ID_DruhDokladu 8, the shown type depends on whether Datum_Prijeti is empty.
                ' A DBNull counts as empty because of the appended "".
                If Val(e.Row.Cells("ID_DruhDokladu").Value & "") = 8 Then
                    If Trim(e.Row.Cells("Datum_Prijeti").Value & "") = "" Then
                        e.Row.Cells("DruhDokladu").Value = "Dobropis - nepotvrzený"
                    Else
                        e.Row.Cells("DruhDokladu").Value = "Dobropis - potvrzený"
                    End If
                End If
            Catch : End Try


            Try


                ' Both dates are rebuilt from year, month and day, which drops the time of day, so
                ' any due time today counts as "Splatné dnes". A DBNull due date makes Year throw,
                ' and the Catch sets "Nelze určit".
                Dim DLastPerDay As Date = DateSerial(Year(Now), Month(Now), DateAndTime.Day(Now))
                Dim DLastPerDay2 As Date = DateSerial(Year(e.Row.Cells("Datum_Splatnost").Value), Month(e.Row.Cells("Datum_Splatnost").Value), DateAndTime.Day(e.Row.Cells("Datum_Splatnost").Value))

                If DLastPerDay2 = DLastPerDay Then e.Row.Cells("Stav_Splatnost").Value = "Splatné dnes" : e.Row.Cells("Stav_Splatnost").Appearance.ForeColor = Drawing.Color.SteelBlue Else If DLastPerDay2 > DLastPerDay Then e.Row.Cells("Stav_Splatnost").Value = "Před splatností" : e.Row.Cells("Stav_Splatnost").Appearance.ForeColor = Drawing.Color.Green Else If DLastPerDay2 < DLastPerDay Then e.Row.Cells("Stav_Splatnost").Value = "Po splatnosti" : e.Row.Cells("Stav_Splatnost").Appearance.ForeColor = Drawing.Color.Crimson


            Catch
                e.Row.Cells("Stav_Splatnost").Value = "Nelze určit"
            End Try

            Try


                ' When the account text starts with "-", every hyphen in it is removed, not just
                ' the first. For example, "-123-456" becomes "123456".
                If Mid(Trim(e.Row.Cells("Ucet").Value & ""), 1, 1) = "-" Then e.Row.Cells("Ucet").Value = Trim(Replace(e.Row.Cells("Ucet").Value, "-", ""))

            Catch : End Try
            Try


                ' Val reads the leading number and turns non-numeric text into 0. For example,
                ' "0308" becomes 308 before it is passed with 4 to FormatLong.
                e.Row.Cells("KonstantniSymbol").Value = Utils.UtilsNumeric.FormatLong(CLng(Val(e.Row.Cells("KonstantniSymbol").Value & "")), 4)

            Catch : End Try


        Catch : End Try
    End Sub

    ''' <summary>
    ''' Load sets the default date range and the toolbar state only; data is loaded later by Nacist.
    ''' DateSerial accepts a day below 1 and moves back into the previous month, so Day - 30 always
    ''' gives 30 days before today.
    ''' </summary>
    Private Sub Doklady_Vydane_Seznam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.AxFindBar1.FilterDateFrom = DateSerial(Today.Year, Today.Month, Today.Day - 30)
        Me.AxFindBar1.FilterDateTo = DateSerial(Today.Year, Today.Month, Today.Day)


        Set_Tlacitka()
    End Sub


#Region "Toolbar"

    ''' <summary>
    ''' Edit is enabled exactly when at least one row is selected. It is refreshed after loading, on
    ''' Load, and after key and mouse-up events in the grid.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Me.Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If

    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Opens a document only when the last element the mouse entered is a row or lies inside one,
    ''' so double-clicks on headers or empty space do nothing. The document opened is the first
    ''' selected row, which RowSelect has just set. Any error from Open is ignored.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim Grd As Infragistics.Win.UltraWinGrid.UltraGrid = sender
        Dim ee As Infragistics.Win.UIElement = Grd.DisplayLayout.UIElement.LastElementEntered

        Dim r As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf ee Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            r = ee
        Else
            r = ee.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If r Is Nothing Then Exit Sub
        End If
        Try
            Open()
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Opens the document whose ID is in the first selected row. If several rows are selected, the
    ''' others are ignored; if none is selected, nothing happens.
    ''' </summary>
    Public Sub Open()

        Dim oOpendialog As New Object

        If Grd.Selected.Rows.Count > 0 Then
            Doklady.UniversalController.Open(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)))
        End If

    End Sub


    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub


    ''' <summary>
    ''' OpenAK opens the partner record for the first selected row's ID_Kontakt. Export runs only
    ''' when OveritOpravneni(192) returns True, and it exports the grid as currently shown,
    ''' including client-side filtering and sorting.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key
            Case "Edit" : Open()
            Case "OpenAK" : If Grd.Selected.Rows.Count > 0 Then NETCore.Partneri.Partner.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & ""))
            Case "Export"
                If Users.AccessRightManager.OveritOpravneni(192) = False Then Exit Sub
                Exporting.DataExporter.ExportGrid(Grd)

        End Select

    End Sub

#End Region

   
End Class
