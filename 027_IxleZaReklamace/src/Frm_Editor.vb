' Shows one partner's issued documents of type 2 in a grid for a chosen date range and search
' text, and loads the line items of whichever document is selected into a second grid. The
' constructor stores the partner ID and runs the first load, Load then sets the date editors, and
' any change to the dates or the search box reruns the document query. Selecting a document, or
' typing in the item search box, reruns the item query for that document's ID. Closing with OK
' requires a selected item, and the read-only properties expose that item's IDs to the caller.
Imports Core.NETCore
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

Public Class Frm_Editor
#Region "Init"
    Dim iIDPartner As Integer = -1
    ''' <summary>
    ''' Set by the constructor, but no shown query or property reads it.
    ''' </summary>
    Dim iIDReklamace As Integer = -1


    ''' <summary>
    ''' Both IDs must be stored before Nacist_Doklady runs, because that query reads iIDPartner,
    ''' which would otherwise still be -1.
    ''' </summary>
    Public Sub New(ByVal IDPartner As Integer, ByVal IDReklamace As Integer)
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Registers the form right after the designer controls exist and before any data is loaded
        ' into them.
        SystemResources.ResourceManager.RegisterForm(Me)

        'Add any initialization after the InitializeComponent() call.
        iIDPartner = IDPartner
        iIDReklamace = IDReklamace
        ' This first load uses whatever values the date editors have at construction. Load later
        ' sets the date range, and the ValueChanged handlers reload the grid when those values
        ' change.
        Nacist_Doklady()

    End Sub


    ''' <summary>
    ''' Fills Grd with the partner's documents of type 2, with their creation date inside the
    ''' From-To range and the search text matching the number or company name. It rebuilds a new
    ''' DataSet each time and rebinds it, so any earlier selection and item list no longer match. It
    ''' is called by the constructor and by each change of TxtFind, dt_FromDokl and dt_ToDokl.
    ''' </summary>
    Private Sub Nacist_Doklady()
        ' Pumping messages around the cursor change lets the wait cursor appear before the query
        ' blocks the UI thread.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        ' The main application window gets the same wait cursor as this form, so the user sees one
        ' busy cursor across both.
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try


            ' The inner query groups each document with its payments, so one row comes back per
            ' document even when it has several payments. For example, an invoiced 1000 with
            ' payments of 300 and 200 gives Castka_Uhrazena 500 and Zbyva_Uhradit 500, and with no
            ' payment the sum is 0. Datum_Vytvoreni is in GROUP BY only so HAVING can filter on
            ' it. The outer WHERE then applies the search text to the number or company name.
            ' Column order matters, because the layout handler hides the first six columns by
            ' index.
            Dim SQL As String = "SELECT * from (" & _
            "SELECT        DOKLADY.ID, " & _
            "          DOKLADY.ID_Kontakt, " & _
            "           DOKLADY.ID_Sklad, " & _
            "           DOKLADY.ID_Stredisko, " & _
            "           DOKLADY.ID_TypDokladu, " & _
            "          DOKLADY.ID_DruhDokladu, " & _
            "           DOKLADY.Je_Storno, " & _
            "           DOKLADY.Cislo_Dokladu, " & _
            "           std_Kontakty.Nazev_Firmy, " & _
            "           DOKLADY.Datum, " & _
            "           DOKLADY.Datum_ZdanPlneni, " & _
            "           DOKLADY.Datum_Splatnost, " & _
            "           ISNULL(DOKLADY.Castka_Cizi,0) AS Castka_Fakturovano, " & _
            "           SUM(ISNULL(DOKLADY_Uhrady.Castka, 0)) AS Castka_Uhrazena, " & _
            "           ISNULL(DOKLADY.Castka_Cizi,0) - SUM(ISNULL(DOKLADY_Uhrady.Castka, 0)) as Zbyva_Uhradit, " & _
            "          DOKLADY_CIS_Typy.Nazev AS TypDokladu, " & _
            "           DOKLADY_CIS_Druhy.Nazev AS DruhDokladu, " & _
            "           DOKLADY_CIS_Druhy.Zkratka AS DruhDokladu_Zkratka, " & _
            "          DOKLADY.ID_FormaUhrady, " & _
            "          DOKLADY.Je_Uhrazeno " & _
            " FROM       DOKLADY LEFT OUTER JOIN " & _
            "          DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID LEFT OUTER JOIN " & _
            "          DOKLADY_CIS_Typy ON DOKLADY.ID_TypDokladu = DOKLADY_CIS_Typy.ID LEFT OUTER JOIN " & _
            "          DOKLADY_Uhrady ON DOKLADY.ID = DOKLADY_Uhrady.ID_Doklad LEFT OUTER JOIN " & _
            "          std_Kontakty ON DOKLADY.ID_Kontakt = std_Kontakty.ID GROUP BY  " & _
            " DOKLADY.ID, DOKLADY.Je_Storno, DOKLADY.ID_Kontakt, DOKLADY.ID_Sklad, DOKLADY.ID_Stredisko, DOKLADY.Cislo_Dokladu, " & _
            "           DOKLADY.Datum ,DOKLADY.Datum_Vytvoreni , DOKLADY.Datum_ZdanPlneni, DOKLADY.Datum_Splatnost, DOKLADY.Castka_Cizi, std_Kontakty.Nazev_Firmy, " & _
            "          DOKLADY.ID_TypDokladu , DOKLADY.ID_DruhDokladu, DOKLADY_CIS_Typy.Nazev, DOKLADY_CIS_Druhy.Nazev, " & _
            "          DOKLADY_CIS_Druhy.Zkratka  ,DOKLADY.ID_FormaUhrady,DOKLADY.Je_Uhrazeno " & _
        "HAVING     DOKLADY.ID_TypDokladu=2 " & _
        "           AND DOKLADY.Datum_Vytvoreni >= @DatumOd AND " & _
        "           DOKLADY.Datum_Vytvoreni <= @DatumDo " & _
        "           AND ID_Kontakt=@IDPartner) DTBL where Cislo_Dokladu like @Hledat OR Nazev_Firmy like @Hledat"

            Dim Adapter As New SqlClient.SqlDataAdapter(SQL, Database.Connection)
            ' The From date is sent as text in dd.MM.yyyy with 00:00:00 appended, and the To date
            ' with 23:59:59. The range therefore covers the whole of both days, and the server has
            ' to read that text as a date.
            Adapter.SelectCommand.Parameters.AddWithValue("@DatumOd", Format(dt_FromDokl.Value, "dd.MM.yyyy") & " 00:00:00")
            Adapter.SelectCommand.Parameters.AddWithValue("@DatumDo", Format(dt_ToDokl.Value, "dd.MM.yyyy") & " 23:59:59")
            Adapter.SelectCommand.Parameters.AddWithValue("@IDPartner", iIDPartner)
            ' The search text is wrapped in % on both sides, so typing 123 matches any number or
            ' company name containing 123. An empty box gives %%, which matches every row whose
            ' number or company name is not NULL.
            Adapter.SelectCommand.Parameters.AddWithValue("@Hledat", "%" & TxtFind.Text & "%")

            Dim DataSet As New DataSet
            ' The table name Tbl must match the data member passed to SetDataBinding below.
            Adapter.Fill(DataSet, "Tbl")

            ' Making the three date columns read-only in the DataSet stops the grid from editing
            ' them, whatever the grid's own settings are.
            DataSet.Tables(0).Columns("Datum").ReadOnly = True
            DataSet.Tables(0).Columns("Datum_ZdanPlneni").ReadOnly = True
            DataSet.Tables(0).Columns("Datum_Splatnost").ReadOnly = True


            Grd.SetDataBinding(DataSet, "Tbl")


            ' The adapter is handed back to the Database helper only on success. An exception
            ' skips straight to the Catch.
            Database.Close(Adapter)

            Set_Tlacitka() 'nastaveni tlacitek podle stavu seznamu a zaznamu v nem
        Catch ex As Exception
            ' Errors go to the shared handler along with the current method, and the cursor reset
            ' below still runs whenever the handler returns.
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' The cursor is reset after the Try block, so both the success path and a handled failure
        ' return this form and the main window to the default cursor.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' This runs when Grd is bound to a new data source, so each reload through Nacist_Doklady
    ''' reapplies these column settings. Clicking a cell selects the whole row, which raises
    ''' AfterSelectChange and loads that document's items.
    ''' </summary>
    Private Sub Grd_P_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Try
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect

            '==========================================================================================
            'jmena
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            ' Columns 0 to 5 are hidden by position. In the SELECT order they are ID, ID_Kontakt,
            ' ID_Sklad, ID_Stredisko, ID_TypDokladu and ID_DruhDokladu, so reordering the query
            ' changes which columns disappear.
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Je_Storno").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Datum").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("TypDokladu").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Hidden = False
            Grd.DisplayLayout.Bands(0).Columns("ID_FormaUhrady").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Je_Uhrazeno").Hidden = True

            '==========================================================================================
            'Pozice hlavicek
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.VisiblePosition = 1
            '==========================================================================================
            'sirky
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Width = 70
            '==========================================================================================
            'nazvy hlavicek
            Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(463) 'Doklad :"
            ' Captions come from the translation table by number, so the text follows the user's
            ' language. Hidden columns are still given captions.
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(464) 'Nazev firmy :"
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(465) 'Datum vystaveni :"
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").Header.Caption = Translator.LocalizedString(466) 'Datum zdan. plneni :"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = Translator.LocalizedString(467) 'Datum splatnost :"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Header.Caption = Translator.LocalizedString(468) 'Castka uhrazena :"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Header.Caption = Translator.LocalizedString(469) 'Castka fakturovano :"
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Header.Caption = Translator.LocalizedString(470) 'Castka uhradit :"
            Grd.DisplayLayout.Bands(0).Columns("TypDokladu").Header.Caption = Translator.LocalizedString(471) 'Typ dokumentu :"
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(472) 'Druh dokladu :"
            Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.Caption = " " 'Zkratka :"
            Grd.DisplayLayout.Bands(0).Columns("ID_FormaUhrady").Header.Caption = ""

            '==========================================================================================
            'format sloupcu
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            ' Dates show day.month.year, and the three amount columns are shown with two decimal
            ' places.
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Format = "# ### ##0.00"
            '==========================================================================================
            'zarovnani sloupcu
            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum_ZdanPlneni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            '==========================================================================================

        Catch
            ' Any failure here, such as a column name missing from the result, stops the rest of
            ' the layout and is shown as a translated message.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Marks cancelled documents: the storno flag is joined to an empty string so a NULL becomes ""
    ''' and Val gives 0, meaning not cancelled. A value that parses to 1 appends " - STORNO" to the
    ''' shown abbreviation and turns the whole row red. Errors are ignored so that one bad row does
    ''' not interrupt the binding.
    ''' </summary>
    Private Sub Grd_P_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Val(e.Row.Cells("Je_Storno").Value & "") = 1 Then
                e.Row.Cells("DruhDokladu_Zkratka").Value = e.Row.Cells("DruhDokladu_Zkratka").Value & " - STORNO"
                e.Row.Appearance.ForeColor = Color.Red
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the sum of Castka for documents with payment form 2 or 5, kind 1 and Je_Uhrazeno 0,
    ''' whose due date lies strictly between the two dates. A due date equal to either bound is left
    ''' out. When no row matches, SUM returns NULL, which comes back as DBNull and is turned into 0.
    ''' </summary>
    Public Function Get_CastkaCelkem(ByVal cDateFrom As Date, ByVal cDateTo As Date) As Double

        Dim SQLCmd As New SqlClient.SqlCommand("SELECT SUM(Castka) as SUM_Castka " & _
                                               "from (SELECT * from Doklady where id_formauhrady = 2 or id_formauhrady = 5) DTBLDD where (Datum_Splatnost > @DatumOd) AND " & _
                                               "(Datum_Splatnost < @DatumDo) and Je_Uhrazeno=0 AND (ID_DruhDokladu=1)", Database.Connection)
        ' The dates are sent as strings from CStr, so they take the current culture's date format
        ' and the server converts them back.
        SQLCmd.Parameters.AddWithValue("@DatumOd", CStr(cDateFrom))
        SQLCmd.Parameters.AddWithValue("@DatumDo", CStr(cDateTo))
        Dim Scalar As Object = SQLCmd.ExecuteScalar
        Dim Result As Double = If(Scalar Is Nothing OrElse IsDBNull(Scalar), 0.0, CDbl(Scalar))
        Database.Close(SQLCmd)
        Return Result
    End Function

#End Region

#Region "Find a trideni"
    ''' <summary>
    ''' Sets the range from the first of January of the current year to today. DateSerial with
    ''' today's year, month and day is just today's date without the time.
    ''' </summary>
    Private Sub Doklady_Vydane_Seznam_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        dt_FromDokl.Value = DateSerial(DateAndTime.Today.Year, 1, 1)
        dt_ToDokl.Value = DateSerial(DateAndTime.Today.Year, Today.Month, Today.Day)
        Set_Tlacitka() 'nastaveni tlacitek podle stavu seznamu a zaznamu v nem
    End Sub

    ''' <summary>
    ''' Only the first selected row counts. Its hidden ID column, at index 0, is the document ID
    ''' passed to the item query. When the selection becomes empty, the item grid keeps its last
    ''' contents.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        If Grd.Selected.Rows.Count > 0 Then
            Nacist_Polozky(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
        End If
    End Sub

    ''' <summary>
    ''' Every change of the search text reruns the full document query, so each keystroke means one
    ''' round trip to the database.
    ''' </summary>
    Private Sub TxtFind_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtFind.ValueChanged
        Nacist_Doklady()
    End Sub

    Private Sub dt_FromDokl_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dt_FromDokl.ValueChanged
        Nacist_Doklady()
    End Sub

    Private Sub dt_ToDokl_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dt_ToDokl.ValueChanged
        Nacist_Doklady()
    End Sub
#End Region

#Region "Ovladani naslednich seznamu"

#Region "Hlavni Seznam"
    Private Sub Set_Tlacitka()
    End Sub
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles Grd.DoubleClick
        Try
        Catch
        End Try
    End Sub

#End Region

#Region "Vedlejsi Seznam"

    ''' <summary>
    ''' The item search filters within the currently selected document. With no document selected,
    ''' typing here does nothing.
    ''' </summary>
    Private Sub TxtFind2_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles TxtFind2.ValueChanged
        If Grd.Selected.Rows.Count > 0 Then
            Nacist_Polozky(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
        End If
    End Sub

#End Region

#End Region

#Region "Vedlejsi Seznam"
    ''' <summary>
    ''' Public so that a caller can load the items of a given document. Here it is called from the
    ''' selection change of Grd and from TxtFind2. It replaces the item grid's data source with a
    ''' new DataSet each time, so any earlier item selection is lost.
    ''' </summary>
    Public Sub Nacist_Polozky(ByVal ID_Doklad As Integer)

        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            Dim SQL As String
            ' The document ID is a parameter, joined into the SQL only as a fixed string that
            ' names @ID_Doklad.
            Dim sWhere4 As String = "Where dbo.DOKLADY_Polozky.ID_Doklad=@ID_Doklad"
            ' The RIGHT OUTER JOINs keep every item of the document even when it has no product or
            ' supplier. Kod_Zbozi is built with ISNULL, so a missing code and supplier
            ' abbreviation give " " rather than NULL. With an empty search, '%%' matches that
            ' value, so no item is dropped. Rows whose Je_Zaokrouhleni is 1 are left out, and a
            ' NULL counts as 0, which keeps the row.
            SQL = "SELECT * from (" & _
                         "SELECT     DOKLADY_Polozky.ID, " & _
                         "           DOKLADY_Polozky.ID_Prijemka, " & _
                         "           DOKLADY_Polozky.ID_DodaciList, " & _
                         "           DOKLADY_Polozky.ID_Produkt," & _
                         "          DOKLADY_Polozky.ID_Skupina," & _
                         "          DOKLADY_Polozky.ID_SkladKarta," & _
                         "          DOKLADY_Polozky.ID_DruhPohybu, " & _
                         "           DOKLADY_Polozky.ID_MJednotka, " & _
                         "           DOKLADY_Polozky.ID_DPH, " & _
                         "           ISNULL(std_Produkty.Kod_Zbozi, '') + ' ' + ISNULL(std_Kontakty.JeDodavatel_Zkratka, '') AS Kod_Zbozi, " & _
                         "           std_Produkty.Nazev_Polozky AS Nazev, " & _
                         "           DOKLADY_Polozky.Mnozstvi_Vydej , " & _
                         "           DOKLADY_Polozky.Cena_MJ, " & _
                         "           DOKLADY_Polozky.Cena_Celkem, " & _
                         "           DOKLADY_Polozky.DPHSazba," & _
                         "          DOKLADY_Polozky.Sleva_Procenta, " & _
                         "           DOKLADY_Polozky.Sleva_Castka, " & _
                         "           a_Ciselnik.Val_3 AS MJ_Zkratka, " & _
                         "           a_Ciselnik.Val_4 AS MJ_Format, " & _
                         "           DOKLADY_Polozky.ID_Typ, " & _
                         "           DOKLADY_Polozky.Je_Zaokrouhleni, " & _
                         "           DOKLADY_Prijemky.Cislo " & _
                         "FROM       std_Kontakty with (nolock) RIGHT OUTER JOIN " & _
                         "           SKLAD_Produkty with (nolock) ON std_Kontakty.ID = SKLAD_Produkty.ID_Dodavatel RIGHT OUTER JOIN " & _
                         "           DOKLADY_Polozky with (nolock) ON SKLAD_Produkty.ID = DOKLADY_Polozky.ID_Produkt LEFT OUTER JOIN " & _
                         "           DOKLADY_Prijemky with (nolock) ON DOKLADY_Polozky.ID_Prijemka = DOKLADY_Prijemky.ID LEFT OUTER JOIN " & _
                         "           a_Ciselnik ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID LEFT OUTER JOIN " & _
                         "           std_Produkty ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " & _
                         "           " & sWhere4 & " AND isnull(Je_Zaokrouhleni,0)=0 ) DTBL where " & _
                         "           Kod_Zbozi like @Hledat OR " & _
                         "           Nazev like @Hledat "

            Dim DataSet As New DataSet
            Dim Adapter As New SqlClient.SqlDataAdapter(SQL, Database.Connection)
            Adapter.SelectCommand.Parameters.AddWithValue("@ID_Doklad", ID_Doklad)
            ' The search text is wrapped in % like the document search, so it matches anywhere in
            ' the code or the name.
            Adapter.SelectCommand.Parameters.AddWithValue("@Hledat", "%" & TxtFind2.Text & "%")
            Adapter.Fill(DataSet, "Tbl")


            ' Binding to Tbl raises the InitializeLayout handler below, which hides the ID columns
            ' and adds the Stav column.
            Grd_Polozky_Doklad.SetDataBinding(DataSet, "Tbl")
            Database.Close(Adapter)
            Set_Tlacitka() 'nastaveni tlacitek podle stavu seznamu a zaznamu v nem

        Catch ex As Exception
            ' Errors go to the shared handler, and the cursor reset after the Try block still runs
            ' once the handler returns.
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Extended row selection lets the user pick several items, but the ID properties below read
    ''' only the first selected row. Two header lines are needed because several captions join two
    ''' translated strings with a line break.
    ''' </summary>
    Private Sub Grd_Polozky_Doklad_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd_Polozky_Doklad.InitializeLayout

        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.ExtendedAutoDrag
        e.Layout.Bands(0).ColHeaderLines = 2
        Try
            '==========================================================================================
            'jmena
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns(3).Hidden = True
            e.Layout.Bands(0).Columns(4).Hidden = True
            e.Layout.Bands(0).Columns(5).Hidden = True
            e.Layout.Bands(0).Columns(6).Hidden = True
            e.Layout.Bands(0).Columns(7).Hidden = True
            e.Layout.Bands(0).Columns(8).Hidden = True
            e.Layout.Bands(0).Columns("Kod_Zbozi").Hidden = False
            e.Layout.Bands(0).Columns("Nazev").Hidden = False
            e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Hidden = False
            e.Layout.Bands(0).Columns("Cena_MJ").Hidden = False
            e.Layout.Bands(0).Columns("Cena_Celkem").Hidden = False
            e.Layout.Bands(0).Columns("DPHSazba").Hidden = False
            e.Layout.Bands(0).Columns("Sleva_Procenta").Hidden = True
            e.Layout.Bands(0).Columns("Sleva_Castka").Hidden = True
            e.Layout.Bands(0).Columns("Cislo").Hidden = False
            e.Layout.Bands(0).Columns("Je_Zaokrouhleni").Hidden = True
            e.Layout.Bands(0).Columns("MJ_Zkratka").Hidden = True
            e.Layout.Bands(0).Columns("MJ_Format").Hidden = True
            e.Layout.Bands(0).Columns("ID_Typ").Hidden = True
            '==========================================================================================
            'nazvy hlavicek
            e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(473) & vbNewLine & Translator.LocalizedString(474) 'Kod zbozi :"
            e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(475) 'Nazev zbozi :"
            e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Header.Caption = Translator.LocalizedString(476) 'Mnozstvi :"
            e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = Translator.LocalizedString(477) & vbNewLine & Translator.LocalizedString(478) 'Cena za mj :"
            e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = Translator.LocalizedString(479) & vbNewLine & Translator.LocalizedString(480) '"Castka celkem :"
            e.Layout.Bands(0).Columns("DPHSazba").Header.Caption = Translator.LocalizedString(481) & vbNewLine & Translator.LocalizedString(482) 'DPH :"
            e.Layout.Bands(0).Columns("Sleva_Procenta").Header.Caption = Translator.LocalizedString(483) 'Sleva % :"
            e.Layout.Bands(0).Columns("Sleva_Castka").Header.Caption = Translator.LocalizedString(484) & vbNewLine & Translator.LocalizedString(485) 'Sleva castka :"
            e.Layout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(486) & vbNewLine & Translator.LocalizedString(487) 'Cis.prijemky :"

            '==========================================================================================
            'Pozice hlavicek
            e.Layout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 1
            e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 2
            e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Header.VisiblePosition = 3
            e.Layout.Bands(0).Columns("Cena_MJ").Header.VisiblePosition = 4
            e.Layout.Bands(0).Columns("DPHSazba").Header.VisiblePosition = 5
            e.Layout.Bands(0).Columns("Sleva_Procenta").Header.VisiblePosition = 6
            e.Layout.Bands(0).Columns("Sleva_Castka").Header.VisiblePosition = 7
            e.Layout.Bands(0).Columns("Cena_Celkem").Header.VisiblePosition = 8
            '==========================================================================================
            'Zarovani
            e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = HAlign.Left
            e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = HAlign.Left
            e.Layout.Bands(0).Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = HAlign.Right

            e.Layout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = HAlign.Right
            e.Layout.Bands(0).Columns("Cena_Celkem").CellAppearance.TextHAlign = HAlign.Right
            e.Layout.Bands(0).Columns("DPHSazba").CellAppearance.TextHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("Sleva_Procenta").CellAppearance.TextHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("Sleva_Castka").CellAppearance.TextHAlign = HAlign.Right

            ' An empty format shows the raw value, while prices and the discount amount get two
            ' decimal places.
            e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
            e.Layout.Bands(0).Columns("Nazev").Format = ""
            e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Format = ""
            e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("DPHSazba").Format = ""
            e.Layout.Bands(0).Columns("Sleva_Procenta").Format = ""
            e.Layout.Bands(0).Columns("Sleva_Castka").Format = "# ### ##0.00"

        Catch
            ' A failure stops the remaining layout steps but not the Stav column below, which sits
            ' in its own Try.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try

        ' Stav is an extra column with no source in the query, added after the bound columns. Any
        ' error from adding it is ignored, so the layout still finishes.
        Try
            'Vlozeni sloupce
            e.Layout.Bands(0).Columns.Add("Stav", "Stav ")
        Catch : End Try
        Set_Tlacitka()
    End Sub

    Private Sub Grd_Polozky_Doklad_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd_Polozky_Doklad.InitializeRow
        Try

        Catch
        End Try
    End Sub

#End Region

#Region "Public funkce"
    ''' <summary>
    ''' Passes the selected item's ID to the lookup in Doklady.Vydane.Polozka, so it needs the same
    ''' selected row as IDPolozka.
    ''' </summary>
    Public ReadOnly Property IDDoklad() As Integer
        Get
            Return Doklady.Vydane.Polozka.IDDoklad(IDPolozka)
        End Get
    End Property
    ''' <summary>
    ''' Needs at least one selected row in the item grid. With none, Rows(0) throws. FormClosing
    ''' only lets an OK close go ahead when a row is selected.
    ''' </summary>
    Public ReadOnly Property IDPolozka() As Integer
        Get
            Return CInt(Grd_Polozky_Doklad.Selected.Rows(0).Cells("ID").Value)
        End Get
    End Property
    Public ReadOnly Property IDProdukt() As Integer
        Get
            ' Joining the cell to an empty string turns a NULL product ID into "", which Val turns
            ' into 0. A caller therefore gets 0 rather than an error for an item without a
            ' product.
            Return CInt(Val(Grd_Polozky_Doklad.Selected.Rows(0).Cells("ID_Produkt").Value & ""))
        End Get
    End Property
    Public ReadOnly Property IDSkladKarta() As Integer
        Get
            ' A NULL stock card ID comes back as 0, in the same way as IDProdukt.
            Return CInt(Val(Grd_Polozky_Doklad.Selected.Rows(0).Cells("ID_SkladKarta").Value & ""))
        End Get
    End Property


    Public Sub Ulozit()


    End Sub

#End Region

#Region "Ukonceni"

    ''' <summary>
    ''' The designer gives this button DialogResult Cancel, so FormClosing skips the selection
    ''' check, and Esc (CancelButton) goes through this handler too.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStorno.Click
        ' Setting Cancel before Close means FormClosing skips the OK branch, so the form closes
        ' even with no item selected.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' An OK close is checked here. With an item selected, Ulozit runs and the form closes. Without
    ''' one, a translated message is shown, DialogResult is reset to None and the close is
    ''' cancelled, so the dialog stays open. Any other result closes without the check.
    ''' </summary>
    Private Sub Frm_Editor_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = DialogResult.OK Then
            If Grd_Polozky_Doklad.Selected.Rows.Count > 0 Then
                Ulozit()
            Else
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(522), MsgBoxStyle.Information)
                Me.DialogResult = DialogResult.None
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Setting OK before Close is what sends FormClosing into its selection check.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

#End Region

    Private Sub dt_FromDokl_BeforeDropDown(sender As Object, e As CancelEventArgs) Handles dt_FromDokl.BeforeDropDown

    End Sub
End Class
