' Lists bank statement items in an Infragistics grid, lets the user filter them, and marks how
' much of each payment is already allocated to documents. It also starts pairing, import, export,
' printing, deletion and contact work on the selected rows. Nacist builds one SQL query, passes it
' through the caption control's date and text filters and loads it asynchronously, after which the
' grid's InitializeLayout and InitializeRow handlers shape the columns and set the status icon.
' Set_Tlacitka keeps the buttons in step with the selection and runs after each load and each
' selection change. Pairing reads both this grid and the embedded document list,
' Synaptic_Doklady_Seznam1.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Core
Imports Core.Enums
Imports Core.NETCore.Banka
Imports Core.NETCore.Partneri
Imports Core.NETCore.UI
Imports IxleZa.Banka.Translator

Public Class Synaptic_Banka_Vypisy

    ''' <summary>
    ''' Set to True by Nacist on its first call and not reset in this class, so a caller can check
    ''' whether a load has been started.
    ''' </summary>
    Public Loaded As Boolean = False

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' The second argument of each call must match an alias produced by Nacist's query, because
        ' the filters are built against those output columns. The last registration is a date
        ' filter rather than a text search.
        IxlezaCaption1.AddSearchColumn("Číslo účtu", "CisloUctu")
        IxlezaCaption1.AddSearchColumn("Referenční číslo", "RefCisloiBanky")
        IxlezaCaption1.AddSearchColumn("Protiúčet", "Protiucet")
        IxlezaCaption1.AddSearchColumn("Konstantní symbol", "KonstSymbol")
        IxlezaCaption1.AddSearchColumn("Variabilní symbol", "VarSymbol")
        IxlezaCaption1.AddSearchColumn("Specifický symbol", "SpecSymbol")
        IxlezaCaption1.AddSearchColumn("Název firmy", "Nazev_Firmy")
        IxlezaCaption1.AddSearchColumn("Název plátce/Zpráva příjemci", "NazevPlatce")
        IxlezaCaption1.AddDateColumn("Datum splatnosti", "Datum_Splatnost")
        ' Runs before any data is loaded, so with no selected row every selection-dependent button
        ' starts disabled.
        Set_Tlacitka()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Rebuilds the full query on every call, so a search, refresh or pairing only needs to call
    ''' this again. The rows arrive asynchronously, and Grd_OnAsyncLoadStart and Grd_OnAsyncLoadEnd
    ''' lock and unlock the form around the load. Errors raised while building or starting the query
    ''' are shown as a translated message rather than passed to ErrorHandler.
    ''' </summary>
    Public Sub Nacist()

        If Loaded = False Then
            Loaded = True
        End If
        ' Each item is left-joined to its currency in a_Ciselnik, its contact name in
        ' std_NazevFirmy, and the current session centre's own accounts matched on
        ' CisloUctu_System. It is also joined to Prouctovani, a per-item sum of
        ' DOKLADY_Uhrady.Castka_Cizi over rows with ID_Uhrada_Typ 1. In that sum, an amount whose
        ' document has ID_TypZavazku 0 is negated, while a missing document or type becomes -1 and
        ' keeps its sign. All joins are outer, so items with no currency, contact, account match
        ' or allocation still appear, with the allocation treated as 0.
        Dim Qry As String

        Try
            ' Column order matters: InitializeLayout hides positions 0 to 8 (ID through Ucet_Kod)
            ' by index, so adding or moving a column before StateImg would hide the wrong ones.
            ' StateValue is 1 only when the allocation is exactly 100 % of Castka. For example,
            ' Castka 5000 with 5000 allocated gives 5000*100/5000 = 100, so 1, while 2500
            ' allocated gives 50, so 0. A zero Castka yields 0 instead of dividing by zero.
            Qry = "SELECT " & _
                    "     BANKA_Vypisy_Polozky.ID, " & _
                    "     BANKA_Vypisy_Polozky.ID_Vypis, " & _
                    "     BANKA_Vypisy_Polozky.InterniPrevod, " & _
                    "     a_Ciselnik.ID as ID_Mena, " & _
                    "     BANKA_Vypisy_Polozky.ID_Kontakt, " & _
                    "	  CASE WHEN CASE WHEN BANKA_Vypisy_Polozky.Castka <> 0 THEN abs(((isnull(Prouctovani.Castka,0) * 100) / BANKA_Vypisy_Polozky.Castka )) ELSE 0 END = 100 THEN 1 ELSE 0 END as StateValue, " & _
                    "     BANKA_Vypisy_Polozky.PredCisloUctuProtistrany as Ucet_Pred, " & _
                    "     BANKA_Vypisy_Polozky.ZaklCisloUctuProtistrany as Ucet_Zaklad ," & _
                    "     BANKA_Vypisy_Polozky.KodBankyProtistrany as      Ucet_Kod , " & _
                    "	  '' as StateImg , " & _
                    "     BANKA_Vypisy_Polozky.CisloUctu, " & _
                    "     BANKA_Vypisy_Polozky.RefCisloiBanky, " & _
                    "     BANKA_Vypisy_Polozky.RefCisloPrikazu, " & _
                    "     BANKA_Vypisy_Polozky.Datum_Splatnost, " & _
                    "     BANKA_Vypisy_Polozky.Castka, " & _
                    "     a_Ciselnik.Val_2 as Mena, " & _
                    "     BANKA_Vypisy_Polozky.PredCisloUctuProtistrany + ' ' + BANKA_Vypisy_Polozky.ZaklCisloUctuProtistrany + '/' + BANKA_Vypisy_Polozky.KodBankyProtistrany as  Protiucet ," & _
                    "     BANKA_Vypisy_Polozky.KonstSymbol, " & _
                    "     BANKA_Vypisy_Polozky.VarSymbol, " & _
                    "     BANKA_Vypisy_Polozky.SpecSymbol, " & _
                    "     LTRIM(isnull(BANKA_Vypisy_Polozky.ZpravaPrijemce_1,'') + ' ' + isnull(BANKA_Vypisy_Polozky.NazevPlatce,'')) as  NazevPlatce, " & _
                    "     std_NazevFirmy.Nazev_Firmy , " & _
                    "     CASE WHEN BANKA_Vypisy_Polozky.Castka <> 0 THEN abs(((100 / BANKA_Vypisy_Polozky.Castka ) * isnull(Prouctovani.Castka,0))) ELSE 0 END as Castka_Prouctovana, " & _
                    "     BANKA_Vypisy_Polozky.DetailyPlatby_1 as Detail, " & _
                    "     BANKA_Vypisy_Polozky.IBAN, " & _
                    "     BANKA_Vypisy_Polozky.IBANProtistrana, " & _
                    "     BANKA_Vypisy_Polozky.Swift, " & _
                    "     BANKA_Vypisy_Polozky.SwiftProtistrana, " & _
                    "     BANKA_Vypisy_Polozky.PopisZarazeni as Poznamka " & _
                    "FROM " & _
                    "      BANKA_Vypisy_Polozky " & _
                    "      LEFT OUTER JOIN " & _
                    "           (SELECT * FROM GLOBAL_BankovniUcty WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") VlastniUcty " & _
                    "           ON  VlastniUcty.CisloUctu_System=BANKA_Vypisy_Polozky.CisloUctu " & _
                    "      LEFT OUTER JOIN " & _
                    "           a_Ciselnik ON BANKA_Vypisy_Polozky.ID_Mena=a_Ciselnik.ID " & _
                    "      LEFT OUTER JOIN " & _
                    "           std_NazevFirmy " & _
                    "           ON BANKA_Vypisy_Polozky.ID_Kontakt=std_NazevFirmy.ID " & _
                    "      LEFT OUTER JOIN " & _
                    "           (SELECT Sum(Castka_Cizi) as Castka ,ID_Uhrada FROM (SELECT case when isnull(DOKLADY.ID_TypZavazku, -1) = 0 then -1 * DOKLADY_Uhrady.Castka_Cizi else DOKLADY_Uhrady.Castka_Cizi end as Castka_Cizi , ID_Uhrada FROM DOKLADY_Uhrady left join DOKLADY on DOKLADY.ID = DOKLADY_Uhrady.ID_Doklad WHERE ID_Uhrada_Typ=" & 1 & ") DTBL GROUP BY ID_Uhrada ) Prouctovani " & _
                    "           ON BANKA_Vypisy_Polozky.ID=Prouctovani.ID_Uhrada "

            ' Each filter helper takes the query and returns the string used next, date filter
            ' first and text filter second. The result goes to LoadDataAsync together with the
            ' parent form.
            Qry = IxlezaCaption1.SQL_GetDateQry(Qry)
            Qry = IxlezaCaption1.SQL_GetTextQry(Qry)
            Grd.LoadDataAsync(Qry, , Me.ParentForm)

        Catch ex As Exception

            Ixleza.Controls.UI.MsgboxTranslated(ex.Message)

        End Try


    End Sub

    ''' <summary>
    ''' Most settings below look up columns by the aliases in Nacist's query, so renaming an alias
    ''' there needs the same name here. A name that isn't found throws, which skips every later
    ''' setting in this method and passes the error to ErrorHandler.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Override.HeaderClickAction = HeaderClickAction.Select
            Grd.DisplayLayout.AutoFitStyle = AutoFitStyle.None

            e.Layout.Bands(0).ColHeaderLines = 2

            ' Positions 0 to 8 in query order are ID, ID_Vypis, InterniPrevod, ID_Mena,
            ' ID_Kontakt, StateValue, Ucet_Pred, Ucet_Zaklad and Ucet_Kod. They stay in each row
            ' for the code that reads them: the double-click, AK, AddBankUcet and the status icon.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(8).Hidden = True
            ' The IBAN and SWIFT columns are hidden from view, yet IBANProtistrana is still read
            ' from the selected row by AddBankUcet.
            Grd.DisplayLayout.Bands(0).Columns("IBAN").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("IBANProtistrana").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Swift").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("SwiftProtistrana").Hidden = True

            ' Most captions come from LocalizedString by number, with two parts joined by
            ' vbNewLine to fill the two header lines set above. A few captions are fixed Czech
            ' text.
            Grd.DisplayLayout.Bands(0).Columns("CisloUctu").Header.Caption = LocalizedString(246) & vbNewLine & LocalizedString(247)
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = LocalizedString(248)
            Grd.DisplayLayout.Bands(0).Columns("RefCisloiBanky").Header.Caption = LocalizedString(249) & vbNewLine & LocalizedString(250)
            Grd.DisplayLayout.Bands(0).Columns("RefCisloPrikazu").Header.Caption = "Referenční číslo" & vbNewLine & "příkazu"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = LocalizedString(251)
            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.Caption = LocalizedString(252)
            Grd.DisplayLayout.Bands(0).Columns("Protiucet").Header.Caption = LocalizedString(253)
            Grd.DisplayLayout.Bands(0).Columns("KonstSymbol").Header.Caption = LocalizedString(254) & vbNewLine & LocalizedString(255)
            Grd.DisplayLayout.Bands(0).Columns("VarSymbol").Header.Caption = LocalizedString(256) & vbNewLine & LocalizedString(257)
            Grd.DisplayLayout.Bands(0).Columns("SpecSymbol").Header.Caption = LocalizedString(258) & vbNewLine & LocalizedString(259)
            Grd.DisplayLayout.Bands(0).Columns("NazevPlatce").Header.Caption = LocalizedString(260) & vbNewLine & LocalizedString(261)
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = LocalizedString(262) & vbNewLine & LocalizedString(263)
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").Header.Caption = LocalizedString(264) & vbNewLine & LocalizedString(265)
            Grd.DisplayLayout.Bands(0).Columns("Detail").Header.Caption = LocalizedString(266)

            Grd.DisplayLayout.Bands(0).Columns("IBAN").Header.Caption = "IBAN"
            Grd.DisplayLayout.Bands(0).Columns("IBANProtistrana").Header.Caption = "IBAN" & vbNewLine & "protistrany"
            Grd.DisplayLayout.Bands(0).Columns("Swift").Header.Caption = "SWIFT"
            Grd.DisplayLayout.Bands(0).Columns("SwiftProtistrana").Header.Caption = "SWIFT" & vbNewLine & "protistrany"

            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Header.Caption = "Poznámka"

            Grd.DisplayLayout.Bands(0).Columns("CisloUctu").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Mena").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("RefCisloiBanky").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("RefCisloPrikazu").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
            ' Shows three decimals with spaces between digit groups.
            Grd.DisplayLayout.Bands(0).Columns("Castka").Format = "# ### ##0.000"
            Grd.DisplayLayout.Bands(0).Columns("Protiucet").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("KonstSymbol").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("VarSymbol").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("SpecSymbol").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("NazevPlatce").Format = ""
            ' Castka_Prouctovana is a percentage computed in SQL. For example, Castka -2000 with
            ' -1000 allocated gives abs((100 / -2000) * -1000) = 50, which this format shows as 50
            ' with no decimals.
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").Format = "#0"
            Grd.DisplayLayout.Bands(0).Columns("Detail").Format = ""

            Grd.DisplayLayout.Bands(0).Columns("CisloUctu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Mena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("RefCisloiBanky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' Protiucet is built in SQL as prefix, space, base number, slash and bank code with +.
            ' Under SQL Server's default NULL concatenation, a NULL in any part makes the whole
            ' value NULL and the cell empty.
            Grd.DisplayLayout.Bands(0).Columns("Protiucet").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("KonstSymbol").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("VarSymbol").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("SpecSymbol").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' NazevPlatce joins the message for the recipient and the payer name with a space.
            ' ISNULL turns missing parts into empty text, and LTRIM drops the leading space when
            ' the message is empty.
            Grd.DisplayLayout.Bands(0).Columns("NazevPlatce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Detail").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            ' The status column is placed ahead of the other ordered columns, so its icon leads
            ' each row.
            Grd.DisplayLayout.Bands(0).Columns("StateImg").Header.VisiblePosition() = 1
            Grd.DisplayLayout.Bands(0).Columns("CisloUctu").Header.VisiblePosition() = 2
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.VisiblePosition() = 3
            Grd.DisplayLayout.Bands(0).Columns("VarSymbol").Header.VisiblePosition() = 6
            Grd.DisplayLayout.Bands(0).Columns("KonstSymbol").Header.VisiblePosition() = 7
            Grd.DisplayLayout.Bands(0).Columns("SpecSymbol").Header.VisiblePosition() = 8
            Grd.DisplayLayout.Bands(0).Columns("Protiucet").Header.VisiblePosition() = 9
            Grd.DisplayLayout.Bands(0).Columns("NazevPlatce").Header.VisiblePosition() = 10
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.VisiblePosition() = 11
            Grd.DisplayLayout.Bands(0).Columns("RefCisloiBanky").Header.VisiblePosition() = 12
            Grd.DisplayLayout.Bands(0).Columns("RefCisloPrikazu").Header.VisiblePosition() = 13
            Grd.DisplayLayout.Bands(0).Columns("Castka").Header.VisiblePosition() = 14
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.VisiblePosition() = 15
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").Header.VisiblePosition() = 16
            Grd.DisplayLayout.Bands(0).Columns("Detail").Header.VisiblePosition() = 17
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Header.VisiblePosition() = 18

            Grd.DisplayLayout.Bands(0).Columns("CisloUctu").Width = 120
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Width = 100
            Grd.DisplayLayout.Bands(0).Columns("Castka").Width = 90
            Grd.DisplayLayout.Bands(0).Columns("Mena").Width = 40
            Grd.DisplayLayout.Bands(0).Columns("VarSymbol").Width = 100
            Grd.DisplayLayout.Bands(0).Columns("KonstSymbol").Width = 75
            Grd.DisplayLayout.Bands(0).Columns("SpecSymbol").Width = 80
            Grd.DisplayLayout.Bands(0).Columns("Protiucet").Width = 150
            Grd.DisplayLayout.Bands(0).Columns("NazevPlatce").Width = 200
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Width = 150
            Grd.DisplayLayout.Bands(0).Columns("RefCisloiBanky").Width = 110
            Grd.DisplayLayout.Bands(0).Columns("RefCisloPrikazu").Width = 110
            Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").Width = 80
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Width = 150

            e.Layout.Bands(0).Columns.Item("Nazev_Firmy").CellAppearance.BackColor = Color.PeachPuff


            'Doplni do layoutu sloupec s indikátorem v prvním sloupci - status Hotovo/Nehotovo 
            ' zúčtování faktury s bankovní úhradou

            With e.Layout.Bands(0).Columns.Item("StateImg")
                ' The status column shows only an image: an empty caption with the check icon in
                ' the header, no row filter, and a width locked at 24 pixels. Its cell images are
                ' set per row in Grd_InitializeRow from StateValue.
                .Header.Caption = ""
                .Header.Appearance.Image = My.Resources.check_active_16
                .Header.Appearance.ImageHAlign = HAlign.Center
                .Header.Appearance.ImageVAlign = VAlign.Middle
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .CellAppearance.TextHAlign = HAlign.Center
                .CellAppearance.ImageHAlign = HAlign.Center
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Width = 24
                .MaxWidth = 24
                .LockedWidth = True
                .MinWidth = 24
                .AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            End With

            ' Adds a total of Castka to the summary row, over the rows loaded in the grid.
            Grd.SummariesAdd(SummaryType.Sum, "Castka")

            ' The stored layout is loaded after all the defaults above, so whatever it applies
            ' comes on top of them.
            IxlezaCaption1.GridLayout.LoadVzhled(Grd, "ASDAJKSDJKS34654-1")
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Runs as each row is initialized and picks the status image from the hidden StateValue
    ''' column. The two Appearance objects are created on the first row and looked up by key for
    ''' every later row, so each state shares one image object instead of one per row. Any error is
    ''' swallowed, leaving that row's icon unset.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            'Appearances pro zobrazení stavu zpracování faktury s bankovní úhradou
            If Not Grd.DisplayLayout.Appearances.Exists("APChecked") Then
                Dim app As New Infragistics.Win.Appearance("APChecked")
                app.Image = My.Resources.check_active_16
                Grd.DisplayLayout.Appearances.Add(app)
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("APUnChecked") Then
                Dim app As New Infragistics.Win.Appearance("APUnChecked")
                app.Image = My.Resources.check_inactive_16_b
                Grd.DisplayLayout.Appearances.Add(app)
            End If

            ' Appending "" turns a DBNull StateValue into empty text, which Val reads as 0, so
            ' such a row shows unchecked. Only a value of exactly 1 shows the active check.
            If Val(e.Row.Cells("StateValue").Value & "") = 1 Then
                e.Row.Cells("StateImg").Appearance = Grd.DisplayLayout.Appearances("APChecked")
            Else
                e.Row.Cells("StateImg").Appearance = Grd.DisplayLayout.Appearances("APUnChecked")
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the selected bank item's detail on a double-click, but only when the double-click
    ''' lands inside a row. The last element under the mouse is tested first, then its ancestors. A
    ''' double-click on a header, scroll bar or empty area finds no RowUIElement and exits.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim CGrid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)

        Dim aUIElement As Infragistics.Win.UIElement
        aUIElement = CGrid.DisplayLayout.UIElement.LastElementEntered

        Dim rowEl As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf (aUIElement) Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowEl = aUIElement
        Else
            rowEl = aUIElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If rowEl Is Nothing Then Exit Sub
        End If

        Try

            ' Uses the first selected row. Because a click selects the whole row, this is normally
            ' the row that was double-clicked. Its ID is converted to Integer before opening.
            NETCore.Banka.BankovniDoklad.GetInterface.Open(CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer))

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' Pairs the selected payment in this grid with each document selected in the embedded document
    ''' list. It first checks that both selections exist and asks the user to confirm. A failure
    ''' stops the loop, so documents after the failing one stay unpaired and the success message is
    ''' skipped, with the error passed to ErrorHandler.
    ''' </summary>
    Private Function Sparovat() As Integer

        Dim IDDokladu As Integer

        'Check
        If Grd.Selected.Rows.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrána žádná platba ke spárování.", MsgBoxStyle.Information, Nothing, "")
            Exit Function
        End If

        If Synaptic_Doklady_Seznam1.Grd.Selected.Rows.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrána žádný doklad ke spárování.", MsgBoxStyle.Information, Nothing, "")
            Exit Function
        End If

        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete spárovat vybranou platbu s vybraným dokladem?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

            Try

                ' All three flags are True here, whereas btnPairInternal_Click passes False as the
                ' last one.
                For Each IDDokladu In Synaptic_Doklady_Seznam1.Grd.SelectedIDs
                    NETCore.Banka.UI.Sparovat(Grd.SelectedID, IDDokladu, True, True, True)
                Next

                Ixleza.Controls.UI.MsgboxTranslated("Spárování dokladů s úhradou provedeno.", MsgBoxStyle.Information, Nothing, "")

            Catch ex As Exception

                ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)


            End Try

        End If

    End Function

    ''' <summary>
    ''' Dispatches toolbar buttons by Key, so each case string must match a tool key on
    ''' UltraToolbarsManager1. Detail, AK and Delete read Selected.Rows(0) directly and rely on
    ''' Set_Tlacitka disabling them when nothing is selected. Any exception from a case goes to
    ''' ErrorHandler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            Select Case e.Tool.Key

                Case "ImportVypis"

                    Dim ConfigUi As New NETCore.Banka.Ulohy
                    ConfigUi.RunImport()

                Case "Detail"

                    NETCore.Banka.BankovniDoklad.GetInterface.Open(CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer))

                Case "Import"

                    NETCore.Banka.BankovniDoklad.GetInterface.Import()

                Case "Sparovat_BankUhrady"

                    ' The grid reloads only when Parovani returns True, whereas PairCustomers
                    ' below is always followed by a reload.
                    If NETCore.Banka.UI.Parovani Then
                        Nacist()
                    End If

                Case "Sparovat_AdrKarta"

                    NETCore.Banka.Services.PairCustomers(True)
                    Nacist()


                Case "Export"

                    NETCore.Exporting.DataExporter.ExportGrid(Grd)


                Case "Tisk"

                    ' The print form gets this form's Tag as a number, and Val gives 0 for an
                    ' empty or non-numeric Tag. Its data is loaded before it is shown modally, and
                    ' it is disposed once closed.
                    Dim Tisk As New Tisk_Vypisy
                    Tisk.Tag = Val(Me.Tag)
                    Tisk.Nacist()
                    Tisk.ShowDialog()
                    Tisk.Dispose()

                Case "AK"

                    ' Opens the partner card only for a positive contact ID, the same condition
                    ' under which Set_Tlacitka enables this button.
                    If Grd.Selected.Rows(0).Cells("ID_Kontakt").Value > 0 Then
                        NETCore.Partneri.Partner.GetNew.Open(CType(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value, Integer))
                    End If

                Case "Refresh"

                    Nacist()

                Case "AddBankUcet"

                    AddBankUcet()

                Case "Delete"

                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané bankovní platby?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        ' Each selected item is first deleted in the database by ID. The selected
                        ' rows are then removed from the grid without a prompt, because of the
                        ' False argument, so no reload is needed. If one delete throws, the loop
                        ' stops, the grid rows remain, and items already deleted stay deleted.
                        For LNG1 As Integer = 0 To Grd.Selected.Rows.Count - 1
                            Core.NETCore.Banka.BankovniDoklad.Delete(CType(Grd.Selected.Rows(LNG1).Cells("ID").Value, Integer))
                        Next
                        Grd.DeleteSelectedRows(False)
                    End If

                Case "Add"
                    Core.NETCore.Banka.BankovniDoklad.GetInterface.Add()

            End Select

        Catch ex As Exception

            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)

        End Try

    End Sub

    ''' <summary>
    ''' With at least one selected row, the pairing buttons, Detail, AddBankUcet and Delete are
    ''' enabled, and AK depends on the first row's contact. With no selection all of them are
    ''' disabled. An error while checking the contact leaves AK in its previous state.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count > 0 Then

            btnParovat.Enabled = True
            btnPairInternal.Enabled = True

            UltraToolbarsManager1.Tools("Detail").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("AddBankUcet").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            'Uvolnění tlačítka podle toho, jestli je přiřazen kontakt k výpisu
            Try

                ' Appending "" turns a DBNull ID_Kontakt into an empty string, and Val gives 0 for
                ' it, so AK is disabled for a payment without a contact.
                If Val(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("AK").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("AK").SharedProps.Enabled = False
                End If


            Catch ex As Exception
            End Try
        Else

            UltraToolbarsManager1.Tools("AddBankUcet").SharedProps.Enabled = False
            btnParovat.Enabled = False
            btnPairInternal.Enabled = False

            UltraToolbarsManager1.Tools("Detail").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("AK").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False

        End If

    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Adds the selected item's counterparty account to a partner's bank accounts. It refuses if
    ''' either the base number or the counterparty IBAN is already found on a partner by full-text
    ''' search. Otherwise it uses the item's contact, or lets the user pick one from the partner
    ''' list, where a result below 1 cancels. On success the chosen contact is written back to the
    ''' item by UpdateKontakt.
    ''' </summary>
    Private Sub AddBankUcet()

        Try

            Dim IBAN As String = Grd.SelectedValue("IBANProtistrana")
            Dim BankUcet As String = Grd.SelectedValue("Ucet_Zaklad")

            If (Partner.SearchByBankAccount(BankUcet, MetodaHledani.FullText) > 0) Or (Partner.SearchByBankAccount(IBAN, MetodaHledani.FullText) > 0) Then
                'Duplicita bankovniho uctu
                Ixleza.Controls.UI.MsgboxTranslated("Tento účet je již k zákazníkovi přiřazen. Bankovní účet nelze přiřadit podruhé.", MsgBoxStyle.Information)
                Exit Sub
            End If


            Dim IDKontakt As Integer = Grd.SelectedID("ID_Kontakt")
            If IDKontakt < 1 Then
                IDKontakt = Partner.GetNew.List
                If IDKontakt < 1 Then Exit Sub
            End If

            ' Each account part is read with & "" so DBNull becomes empty text, then trimmed.
            Dim Pred As String = Trim(Grd.Selected.Rows(0).Cells("Ucet_Pred").Value & "")
            Dim Zaklad As String = Trim(Grd.Selected.Rows(0).Cells("Ucet_Zaklad").Value & "")
            Dim Kod As String = Trim(Grd.Selected.Rows(0).Cells("Ucet_Kod").Value & "")

            ' Either the base number or the IBAN must have at least 4 characters. For example,
            ' Zaklad "123" with no IBAN is rejected, while Zaklad "123" with a 24-character IBAN
            ' passes. Len of Nothing is 0 in VB, so a missing IBAN counts as empty.
            If Len(Zaklad) < 4 And Len(IBAN) < 4 Then
                Ixleza.Controls.UI.MsgboxTranslated("Číslo účtu nebo IBAN nemá potřebný formát.", MsgBoxStyle.Information)
                Exit Sub
            End If

            Dim PU As New Ixleza.Partneri.BankovniUcty

            ' UpdateKontakt runs only when Add_BankUcet returns True. The grid isn't reloaded
            ' here, so the row's contact and company name change only after the next Nacist.
            If PU.Add_BankUcet(IDKontakt, Pred, Zaklad, Kod, Nothing, IBAN) = True Then
                UpdateKontakt(Grd.SelectedID, IDKontakt)
                Ixleza.Controls.UI.MsgboxTranslated("Bankovní účet byl přidán k zákazníkovi.", MsgBoxStyle.Information)
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Sets ID_Kontakt on one BANKA_Vypisy_Polozky row, passing both values as parameters. The
    ''' command is closed in Finally, whether the update succeeded or ErrorHandler took an
    ''' exception.
    ''' </summary>
    Private Sub UpdateKontakt(ByVal IDPolozky As Integer, ByVal IDKontakt As Integer)
        Dim CMD As New System.Data.SqlClient.SqlCommand
        CMD.Connection = Core.NETCore.Database.Connection

        Try

            CMD.CommandText = "UPDATE BANKA_Vypisy_Polozky SET ID_Kontakt=@IDKontakt WHERE ID=@IDPolozky"
            CMD.Parameters.AddWithValue("@IDKontakt", IDKontakt)
            CMD.Parameters.AddWithValue("@IDPolozky", IDPolozky)
            CMD.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(CMD)
        End Try


    End Sub

    ''' <summary>
    ''' A search from the caption control reloads the grid with its current filters.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' While the asynchronous load runs, the caption, toolbar and Panel3 are disabled, so no new
    ''' search, pairing or toolbar action starts against a grid that is still loading.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
        Panel3.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-enables them and reruns Set_Tlacitka, because the reload may have changed or cleared the
    ''' selection.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        Panel3.Enabled = True
        Set_Tlacitka()
    End Sub

    Private Sub Synaptic_Doklady_Seznam1_Load(sender As System.Object, e As System.EventArgs) Handles Synaptic_Doklady_Seznam1.Load

    End Sub

    ''' <summary>
    ''' Creates one internal document of a type the user picks, pairs every selected payment with
    ''' it, then opens the document. A type of 0 or less from the picker means nothing is created. A
    ''' Create result of 0 or less stops before any pairing. A pairing error stops the loop and
    ''' skips opening the document, with the error passed to ErrorHandler.
    ''' </summary>
    Private Sub btnPairInternal_Click(sender As System.Object, e As System.EventArgs) Handles btnPairInternal.Click
        If Grd.Selected.Rows.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrána žádná platba ke spárování.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        Dim SelectedDocType As Integer = NETCore.Doklady.Ostatni.InterniDokladUI.ShowListOfInternalDocTypes(-1)

        If SelectedDocType > 0 Then
            Dim IDDoklad As Integer = Core.NETCore.Doklady.Ostatni.InterniDoklad.Create(SelectedDocType, "")

            If (IDDoklad > 0) Then
                Try
                    For Each iddokupary As Integer In Grd.SelectedIDs
                        NETCore.Banka.UI.Sparovat(iddokupary, IDDoklad, True, True, False)
                    Next iddokupary
                    Core.NETCore.Doklady.UniversalController.Open(IDDoklad)
                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
                End Try
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs the same checks, confirmation and pairing as Sparovat for the current selections in
    ''' both grids.
    ''' </summary>
    Private Sub btnParovat_Click(sender As System.Object, e As System.EventArgs) Handles btnParovat.Click
        Sparovat()
    End Sub

End Class
