' Lists, filters, deletes and prints shipping notes from DOPRAVA_NakladoveListy in a grid, and
' gives helpers that other code calls to look up transport settings and draw numbers from a
' transport's number series. Nacist builds the grid query. It starts from the find bar's date and
' text filters and can narrow the rows to one customer and that customer's branches. It then binds
' the result, and Grd_InitializeLayout hides the technical columns, which the other methods still
' read by name or position. Set_Tlacitka is re-run after each load, click, key press and toolbar
' action, so Edit, Delete and Vazba are enabled only when a row is selected. The print routines
' either raise event_Print for one note or send every row left visible by the grid's filter to a
' print or sheet form.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.Utils
Imports Core.Setting
Imports Core.Printing
Imports Core.Enums
Imports System.Data.OleDb
Imports System.Data.SqlTypes
Imports Core.CurrentConnection
Imports Core.NakladoveListy
Imports Core.NETCore.Hardware.GUI
Imports InterfaceDefinition.Doprava
Imports InterfaceDefinition.Nastaveni
Imports InterfaceDefinition

''' <summary>
''' A WinForms user control that owns the grid Grd, the find bar AxFindBar1 and the toolbar manager;
''' all database work goes through the shared Database.Connection, and each helper closes its reader
''' and command in Finally.
''' </summary>
Public Class ctlNakladoveListy
	Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Customer filter for Nacist; -1 means no customer filter, so all notes matching the find bar
    ''' are shown.
    ''' </summary>
    Dim iIDZakaznik As Integer = -1
    ''' <summary>
    ''' Raised only by Print_NList; the handler gets the note ID, its print template, whether a
    ''' payment slip is to be printed too, the slip template (-1 when none) and the recipient name.
    ''' </summary>
    Public Event event_Print(ByVal ID_Naklist As Integer, ByVal DefaultDocID As Integer, ByVal Poukazka As Boolean, ByVal ID_Poukazka As Integer, ByVal Prijemce As String)
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        'Filtrace bude defaultne nastavena na poslednich 7 dni
        AxFindBar1.FilterDateFrom = Now.AddDays(-7)
        ' The default date filter covers the last seven days up to now, so the first load does not
        ' pull the whole table.
        AxFindBar1.FilterDateTo = Now
        ' Each "Field:Caption" pair offers a column of the grid query as a text search field; the
        ' last two arguments name Datum as the column the date range applies to.
        AxFindBar1.Init_FindBar("Cislo:Číslo nakl.listu;Prijemce:Příjemce;Mesto:Město příjemce;ICO:IČ přijemce;Stanice_Urceni:Stanice určení;EAN_Dynamic:Kód zásilky dle dopravní služby;Slozenka_Variabil:Variabilní symbol;Slozenka_Specificky:Specifický symbol", "<ALL>", "Datum:Datum vystavení", "Datum")
    End Sub

    ''' <summary>
    ''' Setting this only stores the value; the grid is not reloaded until Nacist runs, which the
    ''' public Nacist(ID) overload does in one step.
    ''' </summary>
    Public Property IDZakaznik() As Integer
        Get
            Return iIDZakaznik
        End Get
        Set(ByVal value As Integer)
            iIDZakaznik = value
        End Set
    End Property
    ''' <summary>
    ''' Sets the customer filter and reloads at once; pass -1 to show notes for all recipients.
    ''' </summary>
    Public Sub Nacist(ByVal IDZakaznik As Integer)
        iIDZakaznik = IDZakaznik
        Nacist()
    End Sub
    ''' <summary>
    ''' Reloads the grid: base query, then find-bar filters, then the customer filter, then binding.
    ''' The wait cursor is reset at the end even when the load fails, because the outer Catch hands
    ''' the error to ErrorHandler and execution continues.
    ''' </summary>
    Private Sub Nacist()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try

            ' The FILES subquery counts non-deleted attachments of type 9 per note; because it is
            ' a LEFT OUTER JOIN, notes without files get NULL, which isnull turns into 0. The
            ' column order matters: Grd_InitializeLayout hides columns 0 to 7 by position.
            Dim strSQL As String = "SELECT " _
            & "     DOPRAVA_NakladoveListy.ID, " _
            & "            DOPRAVA_NakladoveListy.ID_Doprava, " _
            & "            DOPRAVA_NakladoveListy.ID_Prijemce," _
            & "            DOPRAVA_NakladoveListy.ID_Doklad," _
            & "            isnull(FILES.PocetPriloh,0) as PocetPriloh ," _
            & "            DOPRAVA_CIS_SeznamDoprav.Tiskopis_ID, " _
            & "            DOPRAVA_CIS_SeznamDoprav.Tiskopis_ID_Slozenka, " _
            & "            DOPRAVA_CIS_SeznamDoprav.Tisknout_Slozenku, " _
            & "            '' as Prilohy," _
            & "            DOPRAVA_NakladoveListy.Ciselna_Rada as      Cislo , " _
            & "            DOPRAVA_NakladoveListy.Datum_Vystaveni as   Datum , " _
            & "            DOPRAVA_CIS_SeznamDoprav.NazevDopravy as    Doprava," _
            & "            DOPRAVA_NakladoveListy.Prijemce_NazevFirmy  as Prijemce, " _
            & "            DOPRAVA_NakladoveListy.Prijemce_Ulice       as Ulice," _
            & "            DOPRAVA_NakladoveListy.Prijemce_Mesto       as Mesto, " _
            & "            DOPRAVA_NakladoveListy.Prijemce_PSC         As PSC, " _
            & "            DOPRAVA_NakladoveListy.Prijemce_Stat        as Stat," _
            & "            DOPRAVA_NakladoveListy.Prijemce_ICO         as ICO, " _
            & "            DOPRAVA_NakladoveListy.Prijemce_Telefon     as Telefon, " _
            & "            DOPRAVA_NakladoveListy.EAN_Static           ," _
            & "            DOPRAVA_NakladoveListy.EAN_Dynamic          , " _
            & "            DOPRAVA_NakladoveListy.Stanice_Urceni       ," _
            & "            DOPRAVA_NakladoveListy.Cena_Zasilky         ," _
            & "            DOPRAVA_NakladoveListy.Dobirka_Castka_Mena as Mena         ," _
            & "            DOPRAVA_NakladoveListy.Dete_Group           ," _
            & "            DOPRAVA_NakladoveListy.Slozenka_Variabil    ," _
            & "            DOPRAVA_NakladoveListy.Slozenka_Specificky " _
            & "FROM " _
            & "      DOPRAVA_NakladoveListy with (nolock) " _
            & "           INNER JOIN " _
            & "           DOPRAVA_CIS_SeznamDoprav with (nolock) " _
            & "           ON DOPRAVA_NakladoveListy.ID_Doprava = DOPRAVA_CIS_SeznamDoprav.ID " _
            & "           LEFT OUTER JOIN " _
            & "           (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM (SELECT * FROM FILES with (nolock) WHERE AttachDocType=9 and isnull(deleted,0)=0 ) FILES GROUP BY AttachDocID, AttachDocType ) FILES  " _
            & "ON DOPRAVA_NakladoveListy.ID=FILES.AttachDocID "

            ' The find bar receives the SQL text and returns it with its date range and text
            ' search applied; the result replaces strSQL, so both calls must stay in this order
            ' before the query is wrapped below.
            strSQL = AxFindBar1.SQL_GetDateQry(strSQL)
            strSQL = AxFindBar1.SQL_GetTextQry(strSQL)

            ' strWhere stays empty when no customer is set, so the wrapped query below then has no
            ' WHERE clause.
            Dim strWhere As String = ""
            If iIDZakaznik <> -1 Then
                strWhere = " WHERE ID_Prijemce=" & iIDZakaznik & " "
            End If

            ' Adds each branch whose ID_Centraly is the customer. Example: customer 10 with
            ' branches 11 and 12 gives " WHERE ID_Prijemce=10 OR ID_Prijemce=11 OR
            ' ID_Prijemce=12". If this lookup fails, the error is reported and only the branches
            ' read so far are included.
            If iIDZakaznik <> -1 Then
                Dim Cmd As New SqlCommand
                Cmd.Connection = Database.Connection
                Dim Rs As SqlClient.SqlDataReader = Nothing
                Try
                    Cmd.CommandText = "SELECT  ID " _
                    & "FROM " _
                    & "  std_AdresniKarta_Zaklad_Provozovny where ID_Centraly= " & iIDZakaznik
                    Rs = Cmd.ExecuteReader
                    While Rs.Read
                        strWhere = strWhere & " OR ID_Prijemce=" & Rs.Item("ID")
                    End While
                Catch ex As Exception
                    ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Finally
                    Database.Close(Rs, Cmd)
                End Try
            End If

            ' Wrapping the filtered query as derived table DTBL3 lets the recipient condition be
            ' added after whatever WHERE clause the find bar produced.
            strSQL = "SELECT * from (" & strSQL & ") DTBL3 " & strWhere
            Dim cmdSQL As New SqlClient.SqlCommand(strSQL, Database.Connection)
            Dim dtbl As New DataTable
            ' DataTable.Load reads the whole result, so the table is complete before it is bound
            ' to the grid and the command is closed.
            dtbl.Load(cmdSQL.ExecuteReader)
            Grd.DataSource = dtbl
            Database.Close(cmdSQL)
            ' Columns are auto-resized only when the find bar does not report a different view.
            If Not AxFindBar1.IsDifferentView Then Grd.DisplayLayout.PerformAutoResizeColumns(False, PerformAutoSizeType.None)

            ' All columns are made read-only, so the grid only displays data; changes go through
            ' PCL or the SQL in Delete.
            For i As Integer = 0 To dtbl.Columns.Count - 1
                dtbl.Columns(i).ReadOnly = True
            Next

            AxFindBar1.HiddenColumns = "ID_Doprava;ID_Prijemce;ID_Doklad;PocetPriloh;Tiskopis_ID,Tiskopis_ID_Slozenka,Tisknout_Slozenku"

            Set_Tlacitka()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Runs when the grid binds the data. It sets row selection, captions, formats, order and
    ''' widths. LoadVzhled is then called last, after these defaults.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid

        e.Layout.Override.DefaultRowHeight = 4
        e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0

        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti

        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).ColHeadersVisible = True

        ' Positions 0 to 7 are ID, ID_Doprava, ID_Prijemce, ID_Doklad, PocetPriloh, Tiskopis_ID,
        ' Tiskopis_ID_Slozenka and Tisknout_Slozenku in the query's column order. They are hidden
        ' but still hold values, which Print_NList, Edit and Set_Tlacitka read.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True
        e.Layout.Bands(0).Columns(7).Hidden = True

        ' Captions come from the translation table by key; the trailing Czech text is the original
        ' caption for reference.
        e.Layout.Bands(0).Columns("Prilohy").Header.Caption = Translator.LocalizedString("169") '"P"
        e.Layout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString("170") '"Číslo dokladu"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString("171") ' Datum vystaveni"
        e.Layout.Bands(0).Columns("Doprava").Header.Caption = Translator.LocalizedString("172") 'Doprava"
        e.Layout.Bands(0).Columns("Prijemce").Header.Caption = Translator.LocalizedString("173") 'Prijemce"
        e.Layout.Bands(0).Columns("Ulice").Header.Caption = Translator.LocalizedString("174") 'Ulice"
        e.Layout.Bands(0).Columns("Mesto").Header.Caption = Translator.LocalizedString("175") 'Město"
        e.Layout.Bands(0).Columns("PSC").Header.Caption = Translator.LocalizedString("176") 'PSC"
        e.Layout.Bands(0).Columns("Stat").Header.Caption = Translator.LocalizedString("177") 'Stat"
        e.Layout.Bands(0).Columns("ICO").Header.Caption = Translator.LocalizedString("178") 'ICO"
        e.Layout.Bands(0).Columns("Telefon").Header.Caption = Translator.LocalizedString("179") 'Telefon"

        e.Layout.Bands(0).Columns("EAN_Static").Header.Caption = Translator.LocalizedString("180") '"Obchodni kod zasilky 1"
        e.Layout.Bands(0).Columns("EAN_Dynamic").Header.Caption = Translator.LocalizedString("181") '"Obchodni kod zasilky 2"
        e.Layout.Bands(0).Columns("Stanice_Urceni").Header.Caption = Translator.LocalizedString("182") '"Stanice urceni"
        e.Layout.Bands(0).Columns("Cena_Zasilky").Header.Caption = Translator.LocalizedString("183") '"Cena zasilky"
        e.Layout.Bands(0).Columns("Mena").Header.Caption = Translator.LocalizedString("184")            'Mena"
        e.Layout.Bands(0).Columns("Slozenka_Variabil").Header.Caption = Translator.LocalizedString("185") '"Variabilni symbol"
        e.Layout.Bands(0).Columns("Slozenka_Specificky").Header.Caption = Translator.LocalizedString("186") 'Specificky symbol"

        ' Example: a value of 1234.5 in Cena_Zasilky shows with a space as thousands separator and
        ' two decimals; the date shows day, month, year, hours and minutes.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm"
        e.Layout.Bands(0).Columns("Cena_Zasilky").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Prilohy").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Cislo").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Doprava").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Prijemce").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Ulice").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Mesto").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("PSC").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Stat").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("ICO").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Telefon").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("Stanice_Urceni").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Cena_Zasilky").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("Mena").Header.VisiblePosition = 14
        e.Layout.Bands(0).Columns("Slozenka_Variabil").Header.VisiblePosition = 15
        e.Layout.Bands(0).Columns("Slozenka_Specificky").Header.VisiblePosition = 16
        e.Layout.Bands(0).Columns("EAN_Static").Header.VisiblePosition = 17
        e.Layout.Bands(0).Columns("EAN_Dynamic").Header.VisiblePosition = 18

        e.Layout.Bands(0).Columns("Prilohy").Width = 40
        e.Layout.Bands(0).Columns("Mena").Width = 40
        e.Layout.Bands(0).Columns("Prijemce").Width = 150
        e.Layout.Bands(0).Columns("Doprava").Width = 110

        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cena_Zasilky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Loads the user's stored grid look for this key, so saved settings apply over the
        ' defaults set above.
        AxFindBar1.LoadVzhled(Grd, "ASDAJKSDJKS34NAKLADOVELISTY654-s56479479sef-sdfwe-45gf-45-2-210")

        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Shows the attachment icon in the Prilohy column only for rows whose PocetPriloh is non-zero.
    ''' Any error while styling a row is ignored, so one bad row does not stop binding.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If e.Row.Cells("PocetPriloh").Value <> 0 Then
                e.Row.Cells("Prilohy").Appearance.Image = ImgAttach.Image
                e.Row.Cells("Prilohy").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            End If
            e.Row.Cells("Prilohy").Appearance.BackColor = Color.White
            e.Row.Cells("Prilohy").Appearance.BorderColor = Color.White
            e.Row.Cells("Prilohy").Column.LockedWidth = True
        Catch ex As Exception

        End Try
    End Sub
    Public Sub Add()
        PCL.Add()
    End Sub
    ''' <summary>
    ''' Opens the first selected row by its ID; it needs a selected row, which Set_Tlacitka ensures
    ''' by disabling Edit when there is none.
    ''' </summary>
    Public Sub Edit()
        PCL.Open(Val(Grd.Selected.Rows(0).Cells("ID").Value))
    End Sub
    ''' <summary>
    ''' Deletes after a Yes/No confirmation; answering anything but Yes returns without touching the
    ''' database.
    ''' </summary>
    Public Sub Delete()
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybraný nákladový list?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Return

        Dim Cmd As New SqlCommand
        Cmd.Connection = Database.Connection
        Try
            ' Only the note row itself is deleted by ID; the grid is reloaded afterwards, even
            ' when the delete failed, so it shows the current table.
            Cmd.CommandText = "DELETE DOPRAVA_NakladoveListy where ID=" & Val(Grd.Selected.Rows(0).Cells("ID").Value)
            Cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(Cmd)
        End Try
        Nacist()
    End Sub
    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Enables Edit and Delete whenever a row is selected. Vazba is enabled only when that row also
    ''' has a linked document.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Vazba").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            ' Appending "" turns a DBNull ID_Doklad into an empty string, which Val reads as 0, so
            ' notes with no linked document disable Vazba.
            If Val(Grd.Selected.Rows(0).Cells("ID_Doklad").Value & "") > 0 Then
                UltraToolbarsManager1.Tools("Vazba").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Vazba").SharedProps.Enabled = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' LastElementEntered is the element under the mouse; a double-click that is neither on a row
    ''' nor inside one, such as on a header or empty area, exits without opening anything.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim cGrid As Infragistics.Win.UltraWinGrid.UltraGrid = sender
        Dim objUIElement As Infragistics.Win.UIElement = cGrid.DisplayLayout.UIElement.LastElementEntered
        Dim objRowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf (objUIElement) Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            objRowUIElement = CType(objUIElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            objRowUIElement = CType(objUIElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)

            If objRowUIElement Is Nothing Then
                Exit Sub
            End If
        End If

        Try
            ' Edit runs only with exactly one selected row, and any error it raises is swallowed
            ' here.
            If Grd.Selected.Rows.Count = 1 Then
                Edit()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the ID of the first note linked to document IDDoklad, or -1 when none exists or the
    ''' query fails.
    ''' </summary>
    Private Function TestNLExist(ByVal IDDoklad As Integer) As Integer
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * from DOPRAVA_NakladoveListy WITH (NOLOCK) WHERE ID_Doklad=" & IDDoklad
            Rs = cmd.ExecuteReader
            If Rs.Read Then
                Return Val(Rs.Item("ID") & "")
            Else
                Return -1
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            Database.Close(Rs, cmd)
        End Try
    End Function


    ''' <summary>
    ''' Finds the route number for a country code and postcode in DOPRAVA_Routen_Trasy for one
    ''' transport. The postcode is passed through UtilsString.Normalize and compared as text against
    ''' the PSC_OD..PSC_DO range.
    ''' </summary>
    Private Function GetRouten_Trasa(ByVal KodZeme As String, ByVal PSC As String, ByVal IDDoprava As Integer) As String
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            ' Kod_Zeme is matched with LIKE, so a code holding SQL wildcards can match several
            ' rows; only the first row read is used.
            cmd.CommandText = "SELECT * FROM DOPRAVA_Routen_Trasy WITH (NOLOCK) WHERE Kod_Zeme Like @KodZeme AND PSC_OD <= @PSC AND PSC_DO>=@PSC AND ID_Doprava=" & IDDoprava
            cmd.Parameters.AddWithValue("@KodZeme", If(KodZeme, ""))
            cmd.Parameters.AddWithValue("@PSC", If(UtilsString.Normalize(PSC), ""))
            Rs = cmd.ExecuteReader
            If Rs.Read Then
                ' Left-padded to four digits: a stored "12" becomes "0012". A longer value is not
                ' cut, because PadLeft never shortens. No match or an error gives "0000".
                Return Trim(Rs.Item("Trasa") & "").PadLeft(4, "0"c)
            Else
                Return "0000"
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return "0000"
        Finally
            Database.Close(Rs, cmd)
        End Try
    End Function
    ''' <summary>
    ''' Same lookup as GetRouten_Trasa, but it returns the Depo column padded to four digits, with
    ''' "0000" when nothing matches or the query fails.
    ''' </summary>
    Private Function GetRouten_Depo(ByVal KodZeme As String, ByVal PSC As String, ByVal IDDoprava As Integer) As String
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * FROM DOPRAVA_Routen_Trasy WITH (NOLOCK) WHERE Kod_Zeme Like @KodZeme AND PSC_OD <= @PSC AND PSC_DO>=@PSC AND ID_Doprava=" & IDDoprava
            cmd.Parameters.AddWithValue("@KodZeme", If(KodZeme, ""))
            cmd.Parameters.AddWithValue("@PSC", If(UtilsString.Normalize(PSC), ""))
            Rs = cmd.ExecuteReader
            If Rs.Read Then
                Return Trim(Rs.Item("Depo") & "").PadLeft(4, "0"c)
            Else
                Return "0000"
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return "0000"
        Finally
            Database.Close(Rs, cmd)
        End Try
    End Function
    ''' <summary>
    ''' Returns Zeme_Cislo for the given country code and transport, trimmed, or an empty string
    ''' when there is no match or on error.
    ''' </summary>
    Private Function GetRouten_CisloZeme(ByVal KodZeme As String, ByVal IDDoprava As Integer) As String
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * FROM DOPRAVA_Routen_Zeme WITH (NOLOCK) WHERE Zeme_Kod2 like @KodZeme AND ID_Doprava=" & IDDoprava
            cmd.Parameters.AddWithValue("@KodZeme", If(UtilsString.Normalize(KodZeme), ""))
            Rs = cmd.ExecuteReader
            If Rs.Read Then
                Return Trim(Rs.Item("Zeme_Cislo") & "")
            Else
                Return ""
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return ""
        Finally
            Database.Close(Rs, cmd)
        End Try
    End Function
    ''' <summary>
    ''' Returns the transport's Kod_Dopravy, trimmed, or an empty string when the transport ID is
    ''' not found or the query fails.
    ''' </summary>
    Private Function GetRouten_KodDopravy(ByVal IDDoprava As Integer) As String
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * FROM DOPRAVA_CIS_SeznamDoprav WITH (NOLOCK) WHERE ID=" & IDDoprava
            Rs = cmd.ExecuteReader
            If Rs.Read Then
                Return Trim(Rs.Item("Kod_Dopravy") & "")
            Else
                Return ""
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return ""
        Finally
            Database.Close(Rs, cmd)
        End Try
    End Function
    ''' <summary>
    ''' Same lookup as GetRouten_KodDopravy, but it reads the Kod_Dopravy_Text column.
    ''' </summary>
    Private Function GetRouten_KodDopravyText(ByVal IDDoprava As Integer) As String
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * FROM DOPRAVA_CIS_SeznamDoprav WITH (NOLOCK) WHERE ID=" & IDDoprava
            Rs = cmd.ExecuteReader
            If Rs.Read Then
                Return Trim(Rs.Item("Kod_Dopravy_Text") & "")
            Else
                Return ""
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return ""
        Finally
            Database.Close(Rs, cmd)
        End Try
    End Function
    ''' <summary>
    ''' Returns Verze from the first DOPRAVA_Routen_Verze row for the transport, or an empty string.
    ''' </summary>
    Private Function GetRouten_Verze(ByVal IDDoprava As Integer) As String
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * FROM DOPRAVA_Routen_Verze WITH (NOLOCK) WHERE ID_Doprava=" & IDDoprava
            Rs = cmd.ExecuteReader
            If Rs.Read Then
                Return Trim(Rs.Item("Verze") & "")
            Else
                Return ""
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return ""
        Finally
            Database.Close(Rs, cmd)
        End Try
    End Function

    ''' <summary>
    ''' Asks the user for the value of one configurable field for one transport and recipient. If
    ''' field cSloupec is not assigned to transport cDopravaID, no dialog is shown and an empty
    ''' string is returned.
    ''' </summary>
    Public Function zl_Get_Udaj_Dynamicky(ByVal cDopravaID As Long, ByVal cSloupec As String, ByVal cPrijemceID As Integer) As String
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            ' Joins the transport's field assignments to the field definitions; the LEFT OUTER
            ' JOIN keeps fields that have no source type set.
            cmd.CommandText = _
            "SELECT  dbo.DOPRAVA_CIS_SeznamDoprav.ID, dbo.DOPRAVA_CIS_SeznamDoprav.NazevDopravy AS Nazev_Dopravy, " & _
            "        dbo.DOPRAVA_CIS_SeznamDoprav.Popis AS Popis_Dopravy, dbo.DOPRAVA_Sloupce.Pole_Polozky, dbo.DOPRAVA_Sloupce.Nazev_Polozky, " & _
            "        dbo.DOPRAVA_Sloupce_Typy.NazevTypuSloupce " & _
            "FROM    dbo.DOPRAVA_CIS_SeznamDoprav_Polozky WITH (NOLOCK) INNER JOIN " & _
            "        dbo.DOPRAVA_Sloupce ON dbo.DOPRAVA_CIS_SeznamDoprav_Polozky.SloupecID = dbo.DOPRAVA_Sloupce.ID INNER JOIN " & _
            "        dbo.DOPRAVA_CIS_SeznamDoprav ON dbo.DOPRAVA_CIS_SeznamDoprav_Polozky.DopravaID = dbo.DOPRAVA_CIS_SeznamDoprav.ID LEFT OUTER JOIN " & _
            "        dbo.DOPRAVA_Sloupce_Typy ON dbo.DOPRAVA_Sloupce.Zdroj_Informace = dbo.DOPRAVA_Sloupce_Typy.ID " & _
            " WHERE   dbo.DOPRAVA_CIS_SeznamDoprav.ID=" & cDopravaID & " AND " & _
            "        dbo.DOPRAVA_Sloupce.Pole_Polozky=@Sloupec"
            cmd.Parameters.AddWithValue("@Sloupec", If(cSloupec, ""))
            Rs = cmd.ExecuteReader
            ' The Add_Polozka dialog shows the transport name, the recipient name and the field
            ' name, and starts with an empty value box.
            If Rs.Read Then
                Dim cPolozka As New Add_Polozka()
                cPolozka.LblDoprName.Text = Trim(Rs.Item("Nazev_Dopravy") & "")
                cPolozka.LblPrijemce.Text = Core.NETCore.Partneri.Partner.Nazev(cPrijemceID)
                cPolozka.LblInfoName.Text = Trim(Rs.Item("Nazev_Polozky") & "")
                cPolozka.TxtHodnota.Text = ""

                ' The reader stays open while the modal dialog is shown; it is closed in Finally
                ' after the return value is set. Cancel or any other result gives an empty string.
                If cPolozka.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Return cPolozka.TxtHodnota.Text
                Else
                    Return ""
                End If
            Else
                Return ""
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return ""
        Finally
            Database.Close(Rs, cmd)
        End Try
    End Function
    ''' <summary>
    ''' Returns any column of the transport's DOPRAVA_CIS_SeznamDoprav row by name, trimmed. A name
    ''' that is not a column makes Item throw, which is reported and gives an empty string.
    ''' </summary>
    Public Function zl_Get_UdajZeSloupce(ByVal cDopravaID As Long, ByVal cSloupec As String) As String
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * from DOPRAVA_CIS_SeznamDoprav WITH (NOLOCK) WHERE ID=" & cDopravaID
            Rs = cmd.ExecuteReader
            If Rs.Read Then
                ' cSloupec is trimmed before lookup, so " Kod_Dopravy " finds Kod_Dopravy.
                Return Trim(Rs.Item(Trim(cSloupec)) & "")
            Else
                Return ""
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return ""
        Finally
            Database.Close(Rs, cmd)
        End Try
    End Function
    'POZOR!!!! JEN JSOU NA TOMTO MISTE FUNKCE, ABY KDYBYCHOM JE BUDEME VOLAT, TAK CHODIL AUTOMATICKY ENUM!!!!!!!!!!!
    Enum c_Typ_Rady
        ''' <summary>
        ''' The values select which counter in DOPRAVA_CIS_SeznamDoprav the series methods use: 1
        ''' the shipping-note series (s_CisRada_*), 2 the barcode series (s_CarKod_*).
        ''' </summary>
        c_NakladovyList = 1
        c_CarovyKod = 2
    End Enum
    'Tato funkce updatuje cisleni rady pro dany druh - viz. enum nahore
    Public Sub UpdateCiselnaRada(ByVal cDopravaID As Long, ByVal cTypRady As c_Typ_Rady)
        ' Advances the chosen counter by one without reading it. Any value of cTypRady other than
        ' the two listed leaves the command text empty, so the execution fails and the error goes
        ' to ErrorHandler.
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Try
            Dim SqlStr As String = ""
            Select Case cTypRady
                Case c_Typ_Rady.c_NakladovyList
                    SqlStr = "UPDATE DOPRAVA_CIS_SeznamDoprav SET s_CisRada_Vyuzito = s_CisRada_Vyuzito + 1 WHERE ID=" & cDopravaID
                Case c_Typ_Rady.c_CarovyKod
                    SqlStr = "UPDATE DOPRAVA_CIS_SeznamDoprav SET s_CarKod_Vyuzito = s_CarKod_Vyuzito + 1 WHERE ID=" & cDopravaID
            End Select
            cmd.CommandText = SqlStr
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try


    End Sub
    ''' <summary>
    ''' Draws the next number from a transport's series and formats it as prefix, zero-padded
    ''' counter and suffix. The read and the increment happen in one UPDATE statement.
    ''' UpdateCiselnaRada performs the same increment on its own.
    ''' </summary>
    Public Function zl_Get_CiselnaRada(ByVal cDopravaID As Long, ByVal cTypRady As c_Typ_Rady) As String
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim Znaky_Pred As String = ""
        Dim Pocet_Mist As Integer
        Dim Vyuzito As Long
        Dim Znaky_Za As String = ""
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            ' Any value other than c_CarovyKod uses the shipping-note counter column.
            Dim sPole As String = If(cTypRady = c_Typ_Rady.c_CarovyKod, "s_CarKod_Vyuzito", "s_CisRada_Vyuzito")
            ' OUTPUT deleted.* returns the row from the same UPDATE that raises the counter, so
            ' the read and the increment are one statement. A missing transport ID returns no row.
            cmd.CommandText = "UPDATE DOPRAVA_CIS_SeznamDoprav SET " & sPole & " = " & sPole & " + 1 OUTPUT deleted.* WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", cDopravaID)
            Rs = cmd.ExecuteReader
            If Rs.Read Then
                ' The same type test that chose the counter column also chooses the prefix, suffix
                ' and width columns, so they always come from the same series as the counter.
                If cTypRady = c_Typ_Rady.c_NakladovyList Then
                    Znaky_Pred = Trim(Rs.Item("s_CisRada_ZnakyPred") & "")
                    Znaky_Za = Trim(Rs.Item("s_CisRada_ZnakyZa") & "")
                    Pocet_Mist = Val(Rs.Item("s_CisRada_PocetMist") & "")
                    Vyuzito = Val(Rs.Item("s_CisRada_Vyuzito") & "")
                ElseIf cTypRady = c_Typ_Rady.c_CarovyKod Then
                    Znaky_Pred = Trim(Rs.Item("s_CarKod_ZnakyPred") & "")
                    Znaky_Za = Trim(Rs.Item("s_CarKod_ZnakyZa") & "")
                    Pocet_Mist = Val(Rs.Item("s_CarKod_PocetMist") & "")
                    Vyuzito = Val(Rs.Item("s_CarKod_Vyuzito") & "")
                End If
                ' deleted.* is the row as it was before the increment, so the number returned is
                ' the value before the increment.
            Else
                zl_Get_CiselnaRada = ""
                Exit Function
            End If
            ' Example: prefix "NL", width 6, counter 42 and suffix "" give "NL000042". When the
            ' counter already has as many digits as the width or more, the loop runs zero times
            ' and the number is not shortened.
            Dim cRada As String = Znaky_Pred
            Dim i As Integer
            For i = 1 To Pocet_Mist - Len(Trim(Vyuzito))
                cRada = cRada & "0"
            Next
            cRada = cRada & Trim(Vyuzito)
            cRada = cRada & Znaky_Za
            Return cRada
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return ""
        Finally
            Database.Close(Rs, cmd)
        End Try
    End Function
    ''' <summary>
    ''' Reports how many barcode numbers are left in the transport's series. It returns the
    ''' remainder s_CarKod_Konec minus s_CarKod_Vyuzito when that is 100 or less, and -1 otherwise.
    ''' </summary>
    Public Function Test_CisRada(ByVal c_ID_Doprava As Integer) As Integer
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * FROM DOPRAVA_CIS_SeznamDoprav WITH (NOLOCK) WHERE ID=" & c_ID_Doprava
            Rs = cmd.ExecuteReader
            If Rs.Read Then
                Dim s_CarKod_Vyuzito As Integer = Val(Trim(Rs.Item("s_CarKod_Vyuzito") & ""))
                Dim s_CarKod_Konec As Integer = Val(Trim(Rs.Item("s_CarKod_Konec") & ""))
                Dim s_CarKod_Upozornit As Integer = Val(Trim(Rs.Item("s_CarKod_Upozornit") & ""))
                ' Example: end 5000, used 4950 returns 50; used 4000 returns -1. An end of 0 or
                ' less means no limit is set and also returns -1, as does a missing row or a
                ' failed query.
                If s_CarKod_Konec > 0 Then
                    If s_CarKod_Konec - s_CarKod_Vyuzito <= 100 Then
                        Return s_CarKod_Konec - s_CarKod_Vyuzito
                    ElseIf s_CarKod_Konec - s_CarKod_Vyuzito = 0 Then
                        Return 0
                    Else
                        Return -1
                    End If
                Else
                    Return -1
                End If
            Else
                Return -1
            End If
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Ve funkci pro testovani platnosti ciselne rady doslo k chybe... ," & Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            Return -1
        Finally
            Database.Close(Rs, cmd)
        End Try
    End Function
    ''' <summary>
    ''' Looks for the grid row whose first column (the hidden ID) equals nList and raises
    ''' event_Print for it. It returns True on the first match, and False when the note is not in
    ''' the current grid or an error occurs.
    ''' </summary>
    Public Function Print_NList(ByVal nList As Integer) As Boolean
        Try
            Dim icount As Integer = Grd.Rows.Count
            Dim i As Integer
            For i = 0 To icount - 1
                ' Only rows currently loaded in the grid are searched, so a note outside the find
                ' bar filter or customer filter is not found.
                If Val(Grd.Rows(i).Cells(0).Text) = nList Then
                    ' When the transport's Tisknout_Slozenku is 1, the slip template
                    ' Tiskopis_ID_Slozenka is passed with Poukazka True; otherwise Poukazka is
                    ' False and the slip ID is -1.
                    If Val(Grd.Rows(i).Cells("Tisknout_Slozenku").Text & "") = 1 Then
                        RaiseEvent event_Print(CInt(Val(Grd.Rows(i).Cells(0).Text & "")), CInt(Val(Grd.Rows(i).Cells("Tiskopis_ID").Text & "")), True, CInt(Val(Grd.Rows(i).Cells("Tiskopis_ID_Slozenka").Text & "")), Grd.Rows(i).Cells("Prijemce").Text)
                    Else
                        RaiseEvent event_Print(CInt(Val(Grd.Rows(i).Cells(0).Text & "")), CInt(Val(Grd.Rows(i).Cells("Tiskopis_ID").Text & "")), False, -1, Grd.Rows(i).Cells("Prijemce").Text)
                    End If
                    Return True
                End If
            Next
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString("182") & Err.Description, MsgBoxStyle.OkOnly, Nothing, "") 'Ve funkci pro tisk seznamu doslo k chybe... ," & Err.Description)
        End Try
        Return False
    End Function
    ''' <summary>
    ''' Returns the ID_Doprava stored on note IDNakList, or -1 if the note does not exist or the
    ''' query fails.
    ''' </summary>
    Public Function TestOrigDoprava(ByVal IDNakList As Integer) As Integer
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim Rs As SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * from DOPRAVA_NakladoveListy WITH (NOLOCK) WHERE ID=" & IDNakList
            Rs = cmd.ExecuteReader
            If Rs.Read Then
                Return Val(Rs.Item("ID_Doprava") & "")
            Else
                Return -1
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return -1
        Finally
            Database.Close(Rs, cmd)
        End Try
    End Function
    ''' <summary>
    ''' Each search or filter change in the find bar reloads the grid with its new settings.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub
    ''' <summary>
    ''' Dispatches toolbar buttons by key; Set_Tlacitka runs after every button so the enabled state
    ''' matches any reload or selection change the action caused.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "Aktualizovat"
                Exit Select
            Case "Tisk"
                Dim frm As New Tisk_Seznam
                ' The list form receives today's date as dd.MM.yyyy in single quotes through its
                ' Tag, set before its Nacist is called.
                frm.Tag = "'" & Format(Now, "dd.MM.yyyy") & "'"
                frm.Nacist()
                frm.ShowDialog()
            Case "Export_Spec"
                Dim frmE As New FrmExport(Grd)
                frmE.ShowDialog()
            ' Opens the linked document by ID_Doklad; the button is enabled only when that ID is
            ' above zero.
            Case "Vazba"
                Core.NETCore.Doklady.UniversalController.Open(Val(Grd.Selected.Rows(0).Cells("ID_Doklad").Value & ""))
            Case "Print_NaklListy"
                Print_NaklListy()
            Case "Print_NaklListy_Arch"
                Print_NaklListy_Arch()
            Case "Scan_NaklListy"
                Scan_NaklListy()
        End Select
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Bulk print: the dialog gives the template, printer choice, print-server mode and copy count,
    ''' and every grid row not hidden by the grid filter is printed, whether or not it is selected.
    ''' </summary>
    Private Sub Print_NaklListy()
        Dim frm As New Tisk_HromadnyNakList
        If frm.ShowDialog() = DialogResult.OK Then
            Dim PrintSetting As Core.[Shared].Setting.Structures.PrintDocumentSetting
            PrintSetting = SettingForPrint.DocumentSetting(frm.IDTiskopis)
            Dim sPrinterName As String = ""
            ' In InternalInputOutput mode the printer stored in the template's print settings is
            ' used; in every other mode the printer picked in the dialog is used.
            Select Case frm.UsePrintServer
                Case PrinterUseTCPServer.InternalInputOutput
                    sPrinterName = PrintSetting.Printer
                Case Else
                    sPrinterName = frm.PrinterName
            End Select
            Dim iceleCount As Integer = 0
            Dim i As Integer
            ' The count shown in the confirmation uses the same IsFilteredOut test as the print
            ' loop, so the number asked about matches the number printed.
            For i = 0 To Grd.Rows.Count - 1
                If Not Grd.Rows(i).IsFilteredOut Then iceleCount = iceleCount + 1
            Next
            Dim cm As String = "Přejete si vytisknout " & iceleCount & " nákladových listů ?"
            If Ixleza.Controls.UI.MsgboxTranslated(cm, MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                ' Each note is printed separately by its ID as text, with the current user's name
                ' and the template's document name, quality and paper source.
                For i = 0 To Grd.Rows.Count - 1
                    If Not Grd.Rows(i).IsFilteredOut Then
                        Print.Print(frm.IDTiskopis, PrintSetting.DocName & "", CStr(Grd.Rows(i).Cells("ID").Value), "", "", "", "", mdCurrent.User.UserName, sPrinterName, frm.PocetKopii, PrintSetting.Quality, PrintSetting.PaperSource, frm.UsePrintServer)
                    End If
                Next
            End If

        End If

    End Sub

    ''' <summary>
    ''' Collects the IDs of all rows not hidden by the grid filter and opens the sheet print form
    ''' for them.
    ''' </summary>
    Private Sub Print_NaklListy_Arch()
        Dim nLists As String = ""
        Dim i As Integer = 0
        For i = 0 To Grd.Rows.Count - 1
            If Not Grd.Rows(i).IsFilteredOut Then nLists = nLists & Grd.Rows(i).Cells("ID").Value & ","
        Next
        ' Removes the trailing comma, e.g. "5,8,13," becomes "5,8,13", so the form's Tag holds
        ' "[5,8,13]  ". With no visible rows the Tag is "[]  ".
        If Trim(nLists).EndsWith(",") Then nLists = Mid(Trim(nLists), 1, Trim(nLists).Length - 1)
        Dim frm As New Tisk_NakList_Archy
        frm.Tag = "[" & nLists & "]  "
        frm.Nacist()
        frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Asks for a scanned barcode for each selected row that is not filtered out, and stores it as
    ''' the note's EAN_Dynamic. The grid is not reloaded here, so the EAN_Dynamic column shows the
    ''' old value until the next Nacist.
    ''' </summary>
    Private Sub Scan_NaklListy()
        Dim i As Integer
        For i = 0 To Grd.Selected.Rows.Count - 1
            If Not Grd.Selected.Rows(i).IsFilteredOut Then
                ' A barcode is asked for only when the transport of the linked document requires
                ' one, so a note with no linked document asks nothing.
                If Core.NETCore.Dopravy.Doprava.DotazNa_CarovyKod(Doklady.Vydane.Doklad.IDDoprava(CInt(Val(Grd.Selected.Rows(i).Cells("ID_Doklad").Value & "")))) Then
                    Dim frmCode As New BarCodeReader
                    frmCode.Popis = "Číslo NL: " & Trim(Grd.Selected.Rows(i).Cells("Cislo").Value & "") & vbLf & _
                                    "Doprava:  " & Trim(Grd.Selected.Rows(i).Cells("Doprava").Value & "") & vbLf & _
                                    "Příjemce: " & Trim(Grd.Selected.Rows(i).Cells("Prijemce").Value & "")
                    frmCode.BarCode = NakladovyList.EANDynamic(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
                    frmCode.ShowDialog()
                    ' The reader form starts with the note's current EAN_Dynamic; on OK the
                    ' trimmed scanned value replaces it.
                    If frmCode.DialogResult = DialogResult.OK Then
                        NakladovyList.EANDynamic(Grd.Selected.Rows(i).Cells("ID").Value) = Trim(frmCode.BarCode & "")
                        frmCode.Close()
                        frmCode = Nothing
                    Else
                        frmCode.Close()
                        frmCode = Nothing
                        ' Cancelling one row stops the scan for all remaining selected rows; rows
                        ' already confirmed keep their new barcode.
                        Exit For
                    End If
                End If
            End If
        Next
    End Sub
End Class
