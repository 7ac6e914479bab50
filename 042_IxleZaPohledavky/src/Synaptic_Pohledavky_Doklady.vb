' Shows the documents that belong to one receivables package in a grid, with the invoiced, paid
' and remaining amount of each document. It also lets the user add the contact's unpaid documents
' to the package, remove selected ones, open a document or export the grid. Nacist loads the rows
' with one grouped SQL query and binds them. Binding makes the grid run InitializeLayout, which
' sets up columns and summary footers, and InitializeRow, which sets each row's payment status
' text and colours. Add and Delete change the package, recompute its totals, reload the grid and
' raise ChangeState so the host can refresh.
Imports Core.NETCore.Doklady.Vydane
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Core.Seznam_Doklady
Imports Core

Public Class Synaptic_Pohledavky_Doklady
    ''' <summary>
    ''' Package key. It is concatenated into the HAVING clause of Nacist and passed to every package
    ''' call in ToolClick. With the default -1, the query filters on ID_Pohledavka = -1.
    ''' </summary>
    Public i_ID_Pohledavka As Integer = -1
    ''' <summary>
    ''' Contact whose documents are offered by the Add tool.
    ''' </summary>
    Public i_ID_Kontakt As Integer = -1
    ''' <summary>
    ''' When True, Add and Delete show a message and stop. Doklad and Export still work.
    ''' </summary>
    Public iLocked As Boolean = False
    ''' <summary>
    ''' Set to True only after a Nacist run that finished without an exception.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Reloads the package's documents into the grid. The wait cursor is set on this control and on
    ''' the main form, and DoEvents lets it repaint before the query blocks the UI thread. The
    ''' cursor is restored after the Try block, so it is reset even when loading fails.
    ''' </summary>
    Public Sub Nacist()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try

            ' Joins each document to its payments and groups by the document's columns, so the
            ' payment rows collapse into one SUM. Example: Castka 1000 with payments of 300 and
            ' 200 gives Castka_Uhrazena 500 and Zbyva_Uhradit 500. A document with no payments
            ' gets 0 and 1000, because ISNULL turns the missing payment to 0. Uhrazeno is a '---'
            ' placeholder that InitializeRow fills in. ID_Pohledavka is in the GROUP BY, which
            ' lets HAVING filter on it.
            Dim textSQL As String = "SELECT        " & _
                                "DOKLADY.ID, " & _
                                "          DOKLADY.ID_Kontakt, " & _
                                "           DOKLADY.ID_Sklad, " & _
                                "           DOKLADY.ID_Stredisko, " & _
                                "           DOKLADY.ID_TypDokladu," & _
                                "          DOKLADY.ID_DruhDokladu, " & _
                                "           DOKLADY.Datum_Vytvoreni ," & _
                                "           DOKLADY.Je_Uhrazeno ," & _
                                "          DOKLADY.Je_Storno, " & _
                                "           DOKLADY.Je_Zahranicni ," & _
                                "           DOKLADY.Cislo_Dokladu, " & _
                                "           DOKLADY.Datum, " & _
                                "           DOKLADY.Datum_ZdanPlneni, " & _
                                "           DOKLADY.Datum_Splatnost, " & _
                                "           ISNULL(DOKLADY.Castka,0) AS Castka_Fakturovano, " & _
                                "           SUM(ISNULL(DOKLADY_Uhrady.Castka, 0)) AS Castka_Uhrazena, " & _
                                "           ISNULL(DOKLADY.Castka,0) - SUM(ISNULL(DOKLADY_Uhrady.Castka, 0)) as Zbyva_Uhradit, " & _
                                "          a_Ciselnik.Val_2 AS Mena ," & _
                                "           DOKLADY_CIS_Typy.Nazev AS TypDokladu, " & _
                                "           DOKLADY_CIS_Druhy.Nazev AS DruhDokladu_Zkratka, " & _
                                "           DOKLADY_CIS_Druhy.Zkratka AS DruhDokladu," & _
                                "          DOKLADY.ID_FormaUhrady, " & _
                                "          '---' as Uhrazeno, " & _
                                "           DOKLADY.Poznamka " & _
                                "FROM       DOKLADY LEFT OUTER JOIN " & _
                                "           std_Uzivatele ON DOKLADY.ID_Uzivatel = std_Uzivatele.ID LEFT OUTER JOIN " & _
                                "           a_Ciselnik ON DOKLADY.ID_Mena = a_Ciselnik.ID LEFT OUTER JOIN " & _
                                "           DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID LEFT OUTER JOIN " & _
                                "           DOKLADY_CIS_Typy ON DOKLADY.ID_TypDokladu = DOKLADY_CIS_Typy.ID LEFT OUTER JOIN " & _
                                "           DOKLADY_Uhrady ON DOKLADY.ID = DOKLADY_Uhrady.ID_Doklad LEFT OUTER JOIN " & _
                                "           std_Kontakty ON DOKLADY.ID_Kontakt = std_Kontakty.ID " & _
                                "GROUP BY   DOKLADY.ID,DOKLADY.Castka,DOKLADY.ID_Pohledavka, DOKLADY.Je_Storno," & _
                                "DOKLADY.Kurz, DOKLADY.Je_Zahranicni, DOKLADY.ID_Kontakt, DOKLADY.ID_Sklad, DOKLADY.ID_Stredisko, " & _
                                "            DOKLADY.Cislo_Dokladu, DOKLADY.Datum, DOKLADY.Datum_Vytvoreni, DOKLADY.Datum_ZdanPlneni, " & _
                                "           DOKLADY.Datum_Splatnost, DOKLADY.Castka_Cizi, std_Kontakty.Nazev_Firmy, DOKLADY.ID_TypDokladu, " & _
                                "           DOKLADY.ID_DruhDokladu, DOKLADY_CIS_Typy.Nazev, DOKLADY_CIS_Druhy.Nazev, DOKLADY_CIS_Druhy.Zkratka, " & _
                                "           DOKLADY.ID_FormaUhrady, DOKLADY.Je_Uhrazeno, DOKLADY.Poznamka, a_Ciselnik.Val_2, std_Uzivatele.Uzivatel " & _
                                "HAVING     DOKLADY.ID_Pohledavka=" & i_ID_Pohledavka

            Dim text2 As String
            ' When the find bar holds text other than spaces, the query is wrapped as derived
            ' table DTBL2 and filtered on Cislo_Dokladu with LIKE '%' + text + '%'. For example,
            ' "123" matches a document number "FV-01234". The text goes in as a parameter and is
            ' not concatenated into the SQL.
            If Trim$(AxFindBar1.FindedText) <> "" Then
                text2 = " WHERE Cislo_Dokladu like '%' + @FindedText + '%' "
                textSQL = "SELECT * from (" & textSQL & ") DTBL2 " & text2
            End If

            Dim objDA As Data.SqlClient.SqlDataAdapter = New Data.SqlClient.SqlDataAdapter(textSQL, Core.NETCore.Database.Connection)
            ' The parameter is added only when the wrapped query refers to it. The untrimmed text
            ' is passed, so surrounding spaces become part of the search pattern.
            If Trim$(AxFindBar1.FindedText) <> "" Then
                objDA.SelectCommand.Parameters.AddWithValue("@FindedText", AxFindBar1.FindedText)
            End If
            Dim DS As DataSet = New DataSet
            ' Fill creates the table "Tbl", which the grid binding below refers to by name.
            objDA.Fill(DS, "Tbl")

            ' Makes the three date columns read-only in the DataTable, so the bound grid does not
            ' accept edits to them. The other columns stay editable at the data level.
            DS.Tables.Item(0).Columns("Datum").ReadOnly = True
            DS.Tables.Item(0).Columns("Datum_ZdanPlneni").ReadOnly = True
            DS.Tables.Item(0).Columns("Datum_Splatnost").ReadOnly = True


            ' Binding runs InitializeLayout and then InitializeRow for each row.
            Grd.SetDataBinding(DS, "Tbl")

            ' The rows are already held in the DataSet, so the grid no longer needs the adapter.
            NETCore.Database.Close(objDA)

            ' A reload can change the selection, so the Delete and Doklad buttons are recomputed.
            Set_Tlacitka()

            ' Runs InitializeRow again for every row, so status texts and colours match the
            ' freshly loaded values.
            Grd.Rows.Refresh(RefreshRow.FireInitializeRow)

            Loaded = True

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Sets up the grid once the data is bound. It sets sorting by several headers, row selection
    ''' on click, visible columns, captions, formats, summary footers and a note preview line.
    ''' </summary>
    Private Sub Grd_InitializeLayout( _
         ByVal sender As Object, _
         ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout


        Try
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect


            ' Columns are hidden here by position. In the SELECT order, positions 0 to 6 are ID
            ' through Datum_Vytvoreni, so reordering the SELECT list changes which columns
            ' disappear.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True

            ' These flag columns are hidden, but InitializeRow still reads them as cells of each
            ' row.
            Grd.DisplayLayout.Bands(0).Columns("Je_Zahranicni").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Je_Uhrazeno").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Je_Storno").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True

            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("TypDokladu").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Hidden = False

            Grd.DisplayLayout.Bands(0).Columns("ID_FormaUhrady").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Hidden = False
            ' Moves the document kind abbreviation to the front of the visible columns. Its blank
            ' caption below leaves that column's header empty.
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.VisiblePosition = 1


            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Width = 70
            Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 50
            ' Captions come from Translator by numeric key. Columns that get no caption here show
            ' their SQL alias.
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(5)
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(6)
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").Header.Caption = Translator.LocalizedString(7)
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = Translator.LocalizedString(8)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Header.Caption = Translator.LocalizedString(9)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Header.Caption = Translator.LocalizedString(10)
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Header.Caption = Translator.LocalizedString(11)
            Grd.DisplayLayout.Bands(0).Columns("TypDokladu").Header.Caption = Translator.LocalizedString(12)
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(13)
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.Caption = " "
            Grd.DisplayLayout.Bands(0).Columns("ID_FormaUhrady").Header.Caption = ""

            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Header.Caption = Translator.LocalizedString(14)
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString(15)

            ' Dates use a fixed day.month.year pattern. The spaces in the amount pattern are
            ' literal characters, so thousands are separated by spaces whatever the current
            ' culture's group separator is.
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Format = "# ### ##0.00"

            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            'summary footers
            Grd.DisplayLayout.Bands(0).Summaries.Clear()
            ' The summaries are cleared first, so running InitializeLayout again does not stack
            ' duplicate footers. Indexes 0 to 3 below follow this Add order: the three amount
            ' sums, then the count of document numbers.
            Grd.DisplayLayout.Bands(0).Summaries.Add("Fakturovaná částka", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano"), SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries.Add("Uhrazená částka", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena"), SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries.Add("Zbývá uhradit", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit"), SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries.Add("Počet dokladů", SummaryType.Count, Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu"), SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(3).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(3).SummaryType = SummaryType.Count
            Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Summaries(2).DisplayFormat = "{0:# ### ##0.00}"
            ' A pattern made only of # digits prints no digits for zero, so a count of 0 shows as
            ' an empty footer value.
            Grd.DisplayLayout.Bands(0).Summaries(3).DisplayFormat = "{0:######}"
            Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Statistika dokladů : "
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Solid
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Rounded1
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Solid


            ' Poznamka is hidden as a column but appears as a single crimson preview line under
            ' each row that has a note.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

            ' Turns on the column filter row icons for all bands.
            Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            e.Layout.Bands(0).ColHeadersVisible = True

            ' Passes the grid and a fixed identifier string to the find bar's LoadVzhled.
            AxFindBar1.LoadVzhled(Grd, "ASDAJKSDJKS34654-s564794798aweruiwerasdf-sef-sdfwe-45gf-45-2-20")

        Catch

            ' Layout errors are shown as a message box here instead of going through ErrorHandler.
            MsgboxTranslated(Err.Description)

        End Try

    End Sub

    ''' <summary>
    ''' Runs for each row at binding and again on the refresh in Nacist. Val(value &amp; "") turns
    ''' DBNull into an empty string and so into 0. A positive remainder turns the amount text red,
    ''' and a negative one (overpaid) gets a sea-green background.
    ''' </summary>
    Private Sub Grd_InitializeRow( _
             ByVal sender As Object, _
             ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try

            'stav poznani uhrad
            If Val(e.Row.Cells("Zbyva_Uhradit").Value & "") > 0 Then
                e.Row.Cells("Zbyva_Uhradit").Appearance.ForeColor = Color.Red
            End If

            If Val(e.Row.Cells("Zbyva_Uhradit").Value & "") < 0 Then
                e.Row.Cells("Zbyva_Uhradit").Appearance.BackColor = Color.LightSeaGreen
            End If

            ' If Je_Uhrazeno is 0, the status comes from the amounts. Example with 1000 invoiced:
            ' 0 paid gives Neuhrazeno, 400 paid gives Částečně, 1000 paid gives Uhrazeno, and 1200
            ' paid also gives Částečně because the amounts differ. Values 1 and 3 set fixed texts.
            ' Any other value keeps the '---' placeholder.
            If Val(e.Row.Cells("Je_Uhrazeno").Value & "") = 0 Then


                If Core.NETCore.Database.cSysnum(e.Row.Cells("Castka_Uhrazena").Value & "") > 0 Then
                    If Core.NETCore.Database.cSysnum(e.Row.Cells("Castka_Uhrazena").Value & "") <> Core.NETCore.Database.cSysnum(e.Row.Cells("Castka_Fakturovano").Value & "") Then
                        e.Row.Cells("Uhrazeno").Value = "Částečně"
                    Else
                        e.Row.Cells("Uhrazeno").Value = "Uhrazeno"
                    End If
                Else
                    e.Row.Cells("Uhrazeno").Value = "Neuhrazeno"
                End If

            ElseIf Val(e.Row.Cells("Je_Uhrazeno").Value & "") = 1 Then
                e.Row.Cells("Uhrazeno").Value = "Uhrazeno"

            ElseIf Val(e.Row.Cells("Je_Uhrazeno").Value & "") = 3 Then
                e.Row.Cells("Uhrazeno").Value = "Ve zpracování"
            End If

            'pokud doklad storno samozrejme neni uhrazen
            If Val(e.Row.Cells("Je_Storno").Value & "") = 1 Then
                ' This check comes after the payment status, so a cancelled document always shows
                ' STORNO and red text whatever was set above.
                e.Row.Appearance.ForeColor = Color.Red
                e.Row.Cells("Uhrazeno").Value = "STORNO"
            End If

            ' Foreign documents get an image in the kind column and a blue row background. This
            ' only sets BackColor, so the red text of a cancelled foreign document remains.
            If Val(e.Row.Cells("Je_Zahranicni").Value & "") = 1 Then
                e.Row.Cells("DruhDokladu_Zkratka").Appearance.Image = ImgZahranicni.Image
                e.Row.Appearance.BackColor = Color.PowderBlue
            End If

        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Delete and Doklad act on the selected rows, so they are enabled only while at least one row
    ''' is selected. Add and Export are left as they are.
    ''' </summary>
    Public Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Doklad").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Doklad").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Key and mouse actions can change the grid selection, so the button states are recomputed
    ''' after each one.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Opens the selected document only when the double click landed on a row or on an element
    ''' inside one. Clicks on headers or empty grid space do nothing.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As UltraGrid = DirectCast(sender, UltraGrid)

        ' Take the element under the mouse at the time of the double click.
        Dim element As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim rowElement As RowUIElement

        ' Only a double click on a row (or on an element inside a row) opens the document.
        If TypeOf element Is RowUIElement Then

            rowElement = DirectCast(element, RowUIElement)

        Else
            ' GetAncestor returns Nothing when the element is not inside any row, for example a
            ' column header.
            rowElement = element.GetAncestor(GetType(RowUIElement))

            If rowElement Is Nothing Then
                Return
            End If

        End If


        ' The opened document is the first selected row. InitializeLayout's RowSelect click action
        ' makes the clicked row the selected one.
        Try
            If Grd.Selected.Rows.Count > 0 Then

                Core.NETCore.Doklady.UniversalController.Open(
                Grd.Selected.Rows(0).Cells("ID").Value)

            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try


    End Sub

    ''' <summary>
    ''' Handles the toolbar buttons by key. Add and Delete change the package, then recompute its
    ''' totals, reload the grid and raise ChangeState. Doklad and Export only read the grid.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick( _
           ByVal sender As Object, _
           ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try
            Select Case e.Tool.Key

                Case "Add" 'nahrani

                    If iLocked = True Then
                        MsgboxTranslated("Uzamčeno pro úpravy.", MsgBoxStyle.Information)
                        Return
                    End If

                    ' Asks the user to pick documents of this contact, passing the Odberatel
                    ' filter and the Neuhrazeno payment state. It returns their IDs. An empty list
                    ' leaves the package, the grid and the host untouched.
                    Dim ArrDoklady As List(Of Integer) = NETCore.Doklady.UI.ListGroup(Me.i_ID_Kontakt, FiltrKontaktu.Odberatel, True, True, True, True, True, Enums.StavUhrady.Neuhrazeno)

                    If ArrDoklady.Count > 0 Then

                        ' The items are added first, so UpdateValue and UpdateValuePayed recompute
                        ' the package's invoiced and paid totals including them.
                        NETCore.PohledavkyBaliky.BalikPohledavek.AddItems(i_ID_Pohledavka, ArrDoklady)

                        NETCore.PohledavkyBaliky.BalikPohledavek.UpdateValue(i_ID_Pohledavka)
                        NETCore.PohledavkyBaliky.BalikPohledavek.UpdateValuePayed(i_ID_Pohledavka)

                        Me.Nacist()
                        RaiseEvent ChangeState()
                    Else
                        Exit Sub
                    End If

                Case "Delete"

                    If iLocked = True Then
                        MsgboxTranslated("Uzamčeno pro úpravy.", MsgBoxStyle.Information)
                        Exit Sub
                    End If

                    If MsgboxTranslated("Opravdu odstranit vybrané doklady z balíku pohledávek?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                    ' Removes each selected row by its document ID. Val turns a missing ID into 0.
                    ' The package totals are recomputed once, after all removals.
                    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                        NETCore.PohledavkyBaliky.BalikPohledavek.RemoveItem(CInt(Val(Grd.Selected.Rows(i).Cells("ID").Value)))
                    Next

                    NETCore.PohledavkyBaliky.BalikPohledavek.UpdateValue(i_ID_Pohledavka)
                    NETCore.PohledavkyBaliky.BalikPohledavek.UpdateValuePayed(i_ID_Pohledavka)
                    Me.Nacist()
                    RaiseEvent ChangeState()

                Case "Doklad"

                    ' Opens only the first selected document, even when several rows are selected.
                    If Grd.Selected.Rows.Count > 0 Then
                        Core.NETCore.Doklady.UniversalController.Open(Grd.Selected.Rows(0).Cells("ID").Value)

                    End If

                Case "Export"
                    ' Passes the whole grid, as currently shown, to the exporter.
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

            End Select

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' A find request reloads the grid, and Nacist reads the find bar text to filter by document
    ''' number.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub


    ''' <summary>
    ''' Raised after Add or Delete has changed the package and the grid has been reloaded. Opening
    ''' or exporting a document does not raise it.
    ''' </summary>
    Public Event ChangeState()
End Class
