' Lists warehouse storage positions in a grid and lets the user add, edit and delete them, link
' them to stock cards or card groups, set their sector and type, and print labels for them. Nacist
' builds one T-SQL batch whose joins and columns depend on the global location level (group or
' card). It passes the select through the search bar, prepends the table-variable declarations and
' hands the batch to the grid's async loader. The grid's InitializeLayout and InitializeRow events
' then format columns and set per-row icons. Toolbar clicks dispatch to action methods that end by
' refreshing the selected rows or reloading everything. Set_Tlacitka enables tools by selection
' count and runs again after every selection change and every finished load; the toolbar and
' search bar stay disabled while a load is running.
Imports Core
Imports Ixleza.Controls

''' <summary>
''' Keeps no fields of its own: all working state lives in the grid, the search bar and the
''' warehouse settings read on each call.
''' </summary>
Public Class frmSpravceUmisteni : Inherits Ixleza.Controls.IForm


    Sub New()
        InitializeComponent()
        ' The Umisteni column is registered before the first load, so the filter that Nacist
        ' obtains from the search bar already knows which column to search.
        IFormMainBar1.AddSearchColumn("Umístění", "Umisteni")
        ' Loading starts from the constructor, so the grid begins filling as soon as the form is
        ' created, without waiting for a search.
        Nacist()
    End Sub
    ''' <summary>
    ''' Assembles the query in two strings: QryDeclareVariable holds the table-variable setup, and
    ''' sQry holds the select. Only sQry passes through the search bar, and the two are joined at
    ''' the end. Both Select Case blocks read the global location level with no warehouse argument,
    ''' so every row is shaped the same way for one load.
    ''' </summary>
    Public Sub Nacist()
        Try
            ' Returns SELECT text that is spliced straight after "insert into @positions". It must
            ' yield exactly two columns, ID then position, or the insert into the two-column table
            ' variable fails.
            Dim PositionDefinitionComputed = NETCore.Warehouse.Locations.Location.TablePositionsWithPattern()


            Dim QryDeclareVariable As String = ""
            Dim sQry As String = " "


            ' ID is the primary key, so duplicate IDs from the pattern select make the insert, and
            ' with it the whole batch, fail. Positions missing here still appear in the grid
            ' because the main query joins @positions with a LEFT JOIN; their Umisteni is then
            ' null.
            QryDeclareVariable = vbCrLf & "declare @positions table (ID INT not null primary key, position nvarchar(50) COLLATE DATABASE_DEFAULT NULL, UNIQUE NONCLUSTERED (position, ID)) " & vbCrLf & _
                                " " & vbCrLf & _
                                " insert into @positions " & PositionDefinitionComputed

            ' Only group level needs @sklad. At card level the main query joins the real
            ' SKLAD_Karty table instead.
            Select Case Setting.SettingForSkladProdukty.LocationLevel
                Case Setting.SettingForSkladProdukty.WHLocationLevel.Group
                    ' Sums stock, minimum and maximum per warehouse and per parent product, using
                    ' -1 as the ID when there is no parent. For example, two cards in warehouse 3
                    ' whose products share parent 7, with MJ_FIFO 2 and 5, become one row: ID 7,
                    ' ID_Sklad 3, MJ_FIFO 7.
                    QryDeclareVariable = QryDeclareVariable & " " & vbCrLf & _
                                      "          " & vbCrLf & _
                                      " declare @sklad table (MJ_FIFO float, Minimum_MJ float, Maximum_MJ float, ID_Sklad int, ID int not null)         " & vbCrLf & _
                                      "          " & vbCrLf & _
                                      " insert into @sklad         " & vbCrLf & _
                                      " SELECT	sum(MJ_FIFO) as MJ_FIFO,          " & vbCrLf & _
                                      " 		sum (Minimum_MJ) as Minimum_MJ,          " & vbCrLf & _
                                      " 		sum (Maximum_MJ) as Maximum_MJ ,          " & vbCrLf & _
                                      " 		SKLAD_Karty.ID_Sklad,          " & vbCrLf & _
                                      " 		isnull(SKLAD_Produkty.ID_Parent, -1) as ID         " & vbCrLf & _
                                      " FROM	SKLAD_Karty with (nolock)          " & vbCrLf & _
                                      " LEFT JOIN SKLAD_Produkty with (nolock) ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt          " & vbCrLf & _
                                      " GROUP BY SKLAD_Karty.ID_Sklad, SKLAD_Produkty.ID_Parent         " & vbCrLf & _
                                      " order by SKLAD_Produkty.ID_Parent         " & vbCrLf & _
                                      "          " & vbCrLf & _
                                      "          "
            End Select

            ' Column order matters. InitializeLayout hides the first four columns by index, so ID,
            ' IDPozice, ID_SkladKarta and ID_Sklad must stay first. IcoLock and IcoFree are empty
            ' placeholders that InitializeRow fills with images. At group level, ID_SkladKarta
            ' carries the group ID from @sklad, and DeleteConnection reads it that way.
            sQry = sQry & " " & vbCrLf & _
                           "          " & vbCrLf & _
                           " SELECT       SKLAD_CIS_Pozice.ID, " & vbCrLf & _
                           "              SKLAD_Karty_Pozice.ID as IDPozice, " & vbCrLf & _
                           "           SKLAD_Karty.ID as ID_SkladKarta,  " & vbCrLf & _
                           "           SKLAD_Karty.ID_Sklad as ID_Sklad,  " & vbCrLf & _
                           "           '' as IcoLock , " & vbCrLf & _
                           "           '' as IcoFree, " & vbCrLf & _
                           "           Positions.Position as Umisteni,  " & vbCrLf & _
                           "			  CASE WHEN isnull(Expedition,0)=1 THEN 'Vychystávací' ELSE 'Běžná' END as TypPozice, " & vbCrLf & _
                           "           PROVOZOVNY_CIS_Sklady.Name as Sklad, " & vbCrLf & _
                           "           isnull(SKLAD_CIS_Pozice.Sektor, '') as Sektor, " & vbCrLf & _
                           "           isnull(SKLAD_CIS_Pozice.Patro, '') as Patro, " & vbCrLf & _
                           "           isnull(SKLAD_CIS_Pozice.Ulice, '') as Ulice,  " & vbCrLf & _
                           "           isnull(SKLAD_CIS_Pozice.Rada, '') as Rada, " & vbCrLf & _
                           "           isnull(SKLAD_CIS_Pozice.Regal, '') as Regal, " & vbCrLf & _
                           "           isnull(SKLAD_CIS_Pozice.Police, '') as Police, " & vbCrLf & _
                           "           isnull(SKLAD_CIS_Pozice.Oddil, '') as OddilPolice, " & vbCrLf & _
                           "           isnull(SKLAD_CIS_Pozice.OddilPolice, '') as OddilPolicePoradi,  " & vbCrLf & _
                           "           isnull(Velikosti.Val_1, '') as Velikost, " & vbCrLf & _
                           "           SKLAD_Produkty.Kod_Zbozi as SkladovaKarta, " & vbCrLf & _
                           "           SKLAD_Karty.MJ_FIFO as MJSkladem , "
            ' Both branches produce columns named Minimum_MJ and Maximum_MJ, so the grid code can
            ' address them by name at either level.
            Select Case Setting.SettingForSkladProdukty.LocationLevel
                Case Setting.SettingForSkladProdukty.WHLocationLevel.Group
                    ' At group level, min and max come from the seasonal group view joined further
                    ' down, not from the summed values in @sklad.
                    sQry = sQry & vbCrLf & _
                                    "					v_SKLAD_MinMax_Group_Season.MJ_Min as Minimum_MJ, " & vbCrLf & _
                                    "					v_SKLAD_MinMax_Group_Season.MJ_Max as Maximum_MJ, "
                Case Setting.SettingForSkladProdukty.WHLocationLevel.Card
                    sQry = sQry & vbCrLf & _
                                    "					SKLAD_Karty.Minimum_MJ, " & vbCrLf & _
                                    "					SKLAD_Karty.Maximum_MJ, "
            End Select
            ' FreeSpace is 'ANO' when both stock and minimum are zero or null. For example,
            ' MJ_FIFO null with minimum 0 gives 'ANO', and MJ_FIFO 0 with minimum 4 gives 'NE'. A
            ' position with no link gets nulls from the LEFT JOINs and so counts as free. At group
            ' level, SKLAD_Karty here is the @sklad alias with its summed values.
            sQry = sQry & vbCrLf & _
             "					CASE WHEN isnull(SKLAD_Karty.MJ_FIFO,0.0) = 0.0 AND isnull(SKLAD_Karty.Minimum_MJ,0.0) = 0.0 THEN 'ANO' ELSE 'NE' END as FreeSpace " & vbCrLf & _
              "FROM       SKLAD_CIS_Pozice " & vbCrLf & _
               "					JOIN " & vbCrLf & _
               "					PROVOZOVNY_CIS_Sklady " & vbCrLf & _
               "					ON SKLAD_CIS_Pozice.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID " & vbCrLf & _
               "					LEFT JOIN " & vbCrLf & _
               "					 a_Ciselnik Velikosti " & vbCrLf & _
               "					ON Velikosti.ID = SKLAD_CIS_Pozice.ID_Velikost "
            ' Both branches alias the active link rows (Deleted=0) as SKLAD_Karty_Pozice, so the
            ' shared select list works unchanged. A position with several active links yields one
            ' row per link, and an unlinked position yields a single row with null link data.
            Select Case Setting.SettingForSkladProdukty.LocationLevel
                Case Setting.SettingForSkladProdukty.WHLocationLevel.Group
                    ' The group rows from @sklad must match on both group and warehouse.
                    ' SKLAD_Produkty is joined on the group ID itself, so SkladovaKarta shows the
                    ' code of the group's parent product. The min/max view is matched on the group
                    ' and on the position's own warehouse.
                    sQry = sQry & "				" & vbCrLf & _
                                    "           LEFT JOIN " & vbCrLf & _
                                    "			(SELECT * FROM SKLAD_Karty_Skupiny_Pozice where SKLAD_Karty_Skupiny_Pozice.Deleted=0)  SKLAD_Karty_Pozice ON SKLAD_Karty_Pozice.ID_Pozice = SKLAD_CIS_Pozice.ID " & vbCrLf & _
                                    "           LEFT JOIN " & vbCrLf & _
                                    "           (select * from @positions) Positions ON Positions.ID = SKLAD_CIS_Pozice.ID " & vbCrLf & _
                                    "			LEFT JOIN " & vbCrLf & _
                                    "           (SELECT * from @sklad ) SKLAD_Karty " & vbCrLf & _
                                    "           ON SKLAD_Karty_Pozice.ID_Skupina=SKLAD_Karty.ID AND " & _
                                                  " SKLAD_Karty.ID_Sklad=SKLAD_Karty_Pozice.ID_Sklad " & vbCrLf & _
                                    "           LEFT JOIN " & vbCrLf & _
                                    "           SKLAD_Produkty " & vbCrLf & _
                                    "           ON SKLAD_Karty.ID=SKLAD_Produkty.ID " & vbCrLf & _
                                    "           LEFT JOIN " & vbCrLf & _
                                    "			v_SKLAD_MinMax_Group_Season on v_SKLAD_MinMax_Group_Season.ID_Skupina=SKLAD_Karty.ID AND v_SKLAD_MinMax_Group_Season.ID_Sklad=SKLAD_CIS_Pozice.ID_Sklad "
                Case Setting.SettingForSkladProdukty.WHLocationLevel.Card
                    ' At card level, each link points at one SKLAD_Karty row, and the product is
                    ' reached through that card's ID_Produkt.
                    sQry = sQry & "				" & vbCrLf & _
                                    "           LEFT JOIN " & vbCrLf & _
                                    "           (SELECT * FROM SKLAD_Karty_Pozice where SKLAD_Karty_Pozice.Deleted=0) SKLAD_Karty_Pozice " & vbCrLf & _
                                    "           ON SKLAD_Karty_Pozice.ID_Pozice=SKLAD_CIS_Pozice.ID " & vbCrLf & _
                                    "           LEFT JOIN " & vbCrLf & _
                                    "           (select * from @positions) Positions ON Positions.ID = SKLAD_CIS_Pozice.ID " & vbCrLf & _
                                    "           LEFT JOIN " & vbCrLf & _
                                    "           SKLAD_Karty " & vbCrLf & _
                                    "           ON SKLAD_Karty_Pozice.ID_SkladKarta=SKLAD_Karty.ID " & vbCrLf & _
                                    "           LEFT JOIN " & vbCrLf & _
                                    "           SKLAD_Produkty " & vbCrLf & _
                                    "           ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID " & vbCrLf & _
                                    "           "
            End Select


            ' Only the select is handed to the search bar. The declare block is added afterwards,
            ' so whatever the search bar does to the text cannot touch the table-variable setup.
            sQry = IFormMainBar1.SQL_GetTextQry(sQry)
            ' Wrapping the filtered select in a derived table lets the final ORDER BY apply to its
            ' result; SQL Server does not accept ORDER BY inside a derived table without TOP.
            sQry = "SELECT * FROM (" & sQry & ") DTBLORDER  ORDER BY Umisteni Asc "
            ' The declarations have to sit at the front of the same batch, because @positions and
            ' @sklad exist only within the batch that declares them.
            sQry = QryDeclareVariable & " " & sQry
            ' The load is asynchronous. The grid raises OnAsyncLoadStart and OnAsyncLoadEnd around
            ' it, and the handlers at the end of the class lock and unlock the toolbar in
            ' response.
            grd.LoadDataAsync(sQry, True, Me)


        Catch ex As Exception
            ' Any failure while building the query is reported together with the current method,
            ' and the grid is left as it was.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the grid lays out the loaded columns and looks most of them up by the names the
    ''' select in Nacist gives them. Any error in here is shown to the user as a message box instead
    ''' of reaching the caller.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.Bands(0).ColHeaderLines = 2
            ' Hides by position, which is only correct while the select keeps ID, IDPozice,
            ' ID_SkladKarta and ID_Sklad as its first four columns.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns(3).Hidden = True

            e.Layout.Bands(0).Columns.Item("Umisteni").Header.Caption = Translator.LocalizedString(40)
            e.Layout.Bands(0).Columns.Item("Sklad").Header.Caption = Translator.LocalizedString(41)
            e.Layout.Bands(0).Columns.Item("Sektor").Header.Caption = "Sektor"
            e.Layout.Bands(0).Columns.Item("Patro").Header.Caption = Translator.LocalizedString(42)
            e.Layout.Bands(0).Columns.Item("Ulice").Header.Caption = Translator.LocalizedString(43)
            e.Layout.Bands(0).Columns.Item("Rada").Header.Caption = Translator.LocalizedString(44)
            e.Layout.Bands(0).Columns.Item("Regal").Header.Caption = Translator.LocalizedString(45)
            e.Layout.Bands(0).Columns.Item("Police").Header.Caption = Translator.LocalizedString(46)
            e.Layout.Bands(0).Columns.Item("OddilPolice").Header.Caption = Translator.LocalizedString(47)
            e.Layout.Bands(0).Columns.Item("OddilPolicePoradi").Header.Caption = Translator.LocalizedString(48)

            e.Layout.Bands(0).Columns.Item("MJSkladem").Header.Caption = "Skladem"
            e.Layout.Bands(0).Columns.Item("Minimum_MJ").Header.Caption = "Minimum"
            e.Layout.Bands(0).Columns.Item("Maximum_MJ").Header.Caption = "Maximum"

            e.Layout.Bands(0).Columns.Item("TypPozice").Header.Caption = "Typ" & vbCrLf & "pozice"


            e.Layout.Bands(0).Columns.Item("Umisteni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns.Item("Sklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns.Item("Patro").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns.Item("Ulice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns.Item("Rada").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns.Item("Regal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns.Item("Police").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns.Item("OddilPolice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns.Item("OddilPolicePoradi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            e.Layout.Bands(0).Columns.Item("MJSkladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns.Item("Minimum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns.Item("Maximum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns.Item("FreeSpace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


            e.Layout.Bands(0).Columns.Item("IcoLock").Header.Caption = ""
            ' The two icon columns get a header image in place of a caption and are excluded from
            ' row filtering, since their cell text is always empty.
            e.Layout.Bands(0).Columns.Item("IcoLock").Header.Appearance.Image = My.Resources.Secure16
            e.Layout.Bands(0).Columns.Item("IcoLock").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns.Item("IcoLock").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
            e.Layout.Bands(0).Columns.Item("IcoLock").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            ' VisiblePosition 1 and 2 put the lock and folder columns at the front of the visible
            ' columns, and their widths are fixed at 30.
            e.Layout.Bands(0).Columns.Item("IcoLock").Header.VisiblePosition = 1
            e.Layout.Bands(0).Columns.Item("IcoLock").Width = 30
            e.Layout.Bands(0).Columns.Item("IcoLock").LockedWidth = True

            e.Layout.Bands(0).Columns.Item("IcoFree").Header.Caption = ""
            e.Layout.Bands(0).Columns.Item("IcoFree").Header.Appearance.Image = My.Resources.Folder16
            e.Layout.Bands(0).Columns.Item("IcoFree").Header.Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns.Item("IcoFree").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
            e.Layout.Bands(0).Columns.Item("IcoFree").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).Columns.Item("IcoFree").Header.VisiblePosition = 2
            e.Layout.Bands(0).Columns.Item("IcoFree").Width = 30
            e.Layout.Bands(0).Columns.Item("IcoFree").LockedWidth = True


            ' The "#0.00" format keeps the leading zero and two decimals, so 3.5 shows as "3.50"
            ' and 0 as "0.00".
            e.Layout.Bands(0).Columns.Item("MJSkladem").Format = "#0.00"
            e.Layout.Bands(0).Columns.Item("Minimum_MJ").Format = "#0.00"
            e.Layout.Bands(0).Columns.Item("Maximum_MJ").Format = "#0.00"


            e.Layout.Bands(0).Columns.Item("Umisteni").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
            ' Runs after all the defaults above have been set.
            CtlVzhled1.LoadVzhled(grd, "SPRAVCE_UMISTENI_VE_SKLADU_V2_3")
        Catch
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub


    ''' <summary>
    ''' Runs once for each row. The first call adds three named appearances to the layout's shared
    ''' collection, and every later row reuses those same objects instead of creating its own.
    ''' </summary>
    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
        If Not grd.DisplayLayout.Appearances.Exists("aplocked") Then
            Dim appLock As New Infragistics.Win.Appearance("aplocked")
            appLock.Image = My.Resources.Secure16
            grd.DisplayLayout.Appearances.Add(appLock)
        End If
        If Not grd.DisplayLayout.Appearances.Exists("IsFree") Then
            Dim appFolder As New Infragistics.Win.Appearance("IsFree")
            appFolder.Image = My.Resources.Folder16
            grd.DisplayLayout.Appearances.Add(appFolder)
        End If
        If Not grd.DisplayLayout.Appearances.Exists("IsNotFree") Then
            Dim appFolderd As New Infragistics.Win.Appearance("IsNotFree")
            appFolderd.Image = My.Resources.Folder16d
            grd.DisplayLayout.Appearances.Add(appFolderd)
        End If

        ' Appending "" before Val turns a null cell into "", which gives 0. A position with no
        ' linked card therefore gets no lock and the free folder. A linked row gets the lock, and
        ' its folder follows the same rule as FreeSpace: for example, card 12 with stock 0 and
        ' minimum 2 gets IsNotFree.
        If Val(e.Row.Cells("ID_SkladKarta").Value & "") > 0 Then
            e.Row.Cells("IcoLock").Appearance = grd.DisplayLayout.Appearances.Item("aplocked")
            If Val(e.Row.Cells("MJSkladem").Value & "") = 0 And Val(e.Row.Cells("Minimum_MJ").Value & "") = 0 Then
                e.Row.Cells("IcoFree").Appearance = grd.DisplayLayout.Appearances.Item("IsFree")
            Else
                e.Row.Cells("IcoFree").Appearance = grd.DisplayLayout.Appearances.Item("IsNotFree")
            End If
        Else
            e.Row.Cells("IcoFree").Appearance = grd.DisplayLayout.Appearances.Item("IsFree")
        End If
    End Sub

    ''' <summary>
    ''' With no selection, every tool here is off. With exactly one row, all are on. With more than
    ''' one, Edit and CreateConnection turn off, because both act only on Selected.Rows(0).
    ''' </summary>
    Private Sub Set_Tlacitka()
        Select Case grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("DeleteConnection").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("CreateConnection").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("BaseLocation").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("ExpedLocation").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("SetSector").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("DeleteConnection").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("CreateConnection").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("BaseLocation").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("ExpedLocation").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("SetSector").SharedProps.Enabled = True
            Case Else
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("DeleteConnection").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("CreateConnection").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("BaseLocation").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("ExpedLocation").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("SetSector").SharedProps.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' Takes a new ID from NewID before the dialog opens and passes it to addUmisteni. On OK, only
    ''' the row with that ID is refreshed into the grid, without a full reload.
    ''' </summary>
    Public Sub Add()
        Dim i As Integer
        i = NETCore.Database.NewID("SKLAD_CIS_Pozice")
        Dim frm As New addUmisteni(i, True)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            grd.RefreshRows(i, IxlezaGridAsyncUpdater.RowRefreshMode.Data, True)
        End If
    End Sub


    Private Sub Edit()
        ' Edits the first selected row's position. On OK, the selected rows are fully refreshed
        ' from the database.
        Dim frm As New addUmisteni(Me.grd.Selected.Rows(0).Cells("ID").Value, False)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            grd.RefreshRowsSelected(IxlezaGridAsyncUpdater.RowRefreshMode.Full)
        End If
    End Sub
    ''' <summary>
    ''' Deletes each selected position only when both the card-level and the group-level assignment
    ''' counts are zero. Otherwise it shows a message naming that position and moves on to the next
    ''' row. One command is reused: its parameters are cleared on every pass, and it is closed in
    ''' Finally. Rows are deleted one by one with no transaction, so if an exception stops the loop,
    ''' rows already deleted stay deleted.
    ''' </summary>
    Private Sub Delete()
        If UI.MsgboxTranslated("Opravdu si přejete odstranit vybrané záznamy?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim sqlcmd As New SqlClient.SqlCommand
        sqlcmd.Connection = NETCore.Database.Connection
        Try
            Dim radek As Integer
            For radek = 0 To Me.grd.Selected.Rows.Count - 1
                If (NETCore.Warehouse.SkladoveKarty.Karta.GetPocetKaretPridelenyKPozici(Me.grd.Selected.Rows(radek).Cells("ID").Value) = 0) And _
                (NETCore.Warehouse.SkladoveKarty.Skupina.GetPocetKaretPridelenyKPozici(Me.grd.Selected.Rows(radek).Cells("ID").Value) = 0) Then
                    sqlcmd.CommandText = "DELETE SKLAD_CIS_Pozice WHERE ID=@ID"
                    sqlcmd.Parameters.Clear()
                    sqlcmd.Parameters.AddWithValue("@ID", Me.grd.Selected.Rows(radek).Cells("ID").Value)
                    sqlcmd.ExecuteNonQuery()
                Else
                    UI.MsgboxTranslated("Skladovou pozici " & Me.grd.Selected.Rows(radek).Cells("Umisteni").Value & " nelze odstranit. Tuto pozici mají přiřazenou skladové podkarty. Nejprve odstraňte toto umístění u skladových podkaret!", MsgBoxStyle.Critical, Nothing, "")
                End If
            Next
            ' The refresh runs once after the loop, so deleted and kept rows are reloaded
            ' together.
            grd.RefreshRowsSelected(IxlezaGridAsyncUpdater.RowRefreshMode.Full)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(sqlcmd)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the link of each selected row and then reloads the whole grid, because every link
    ''' has its own row and removing links can make rows merge or disappear. The access check for
    ''' right 355 and the confirmation must both pass before anything changes. Rows with no link
    ''' have IDPozice 0 after Val and are skipped.
    ''' </summary>
    Private Sub DeleteConnection()
        If NETCore.Users.AccessRightManager.OveritOpravneni(355) = False Then Exit Sub

        If UI.MsgboxTranslated("Opravdu odstranit vazbu skladových karet na vybrané pozice?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If
        Dim radek As Integer


        Dim iIDUmisteni As Integer
        Dim iIDSklad As Integer
        Dim iIDPozice As Integer


        Dim iIDSkupina As Integer
        Dim iIDSkladSkupina As Integer
        For radek = 0 To Me.grd.Selected.Rows.Count - 1
            ' The level is read for each row's own warehouse, while Nacist shapes every row using
            ' the global level.
            Select Case Setting.SettingForSkladProdukty.LocationLevel(Val(Me.grd.Selected.Rows(radek).Cells("ID_Sklad").Value & ""))
                Case Setting.SettingForSkladProdukty.WHLocationLevel.Group
                    iIDPozice = Val(Me.grd.Selected.Rows(radek).Cells("IDPozice").Value & "")
                    iIDSkupina = Val(Me.grd.Selected.Rows(radek).Cells("ID_SkladKarta").Value & "")
                    iIDSkladSkupina = Val(Me.grd.Selected.Rows(radek).Cells("ID_Sklad").Value & "")
                    If (iIDPozice > 0) Then
                        NETCore.Warehouse.SkladoveKarty.Skupina.DeletePozice(iIDPozice)
                        If iIDSkupina > 0 Then
                            ' Runs after DeletePozice, so the value read from
                            ' ZakladniPoziceDoZjednodusenePozice is taken once the link is already
                            ' gone and is then written back through UmisteniZjednodusene. A group
                            ' ID of 0 or less skips this step.
                            NETCore.Warehouse.SkladoveKarty.Skupina.UmisteniZjednodusene(iIDSkupina, iIDSkladSkupina) = NETCore.Warehouse.SkladoveKarty.Skupina.ZakladniPoziceDoZjednodusenePozice(iIDSkupina, iIDSkladSkupina)
                        End If
                    End If
                Case Setting.SettingForSkladProdukty.WHLocationLevel.Card
                    iIDPozice = Val(Me.grd.Selected.Rows(radek).Cells("IDPozice").Value & "")
                    iIDUmisteni = Val(Me.grd.Selected.Rows(radek).Cells("ID_SkladKarta").Value & "")
                    If (iIDPozice > 0) Then
                        NETCore.Warehouse.SkladoveKarty.Karta.DeletePozice(iIDPozice)
                        ' Card counterpart of the group branch: the link is deleted first, and
                        ' then the card's UmisteniZjednodusene is set from
                        ' ZakladniPoziceDoZjednodusenePozice for the same card.
                        If (iIDUmisteni > 0) Then NETCore.Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(iIDUmisteni) = NETCore.Warehouse.SkladoveKarty.Karta.ZakladniPoziceDoZjednodusenePozice(iIDUmisteni)
                    End If
            End Select
        Next
        Me.Nacist()
    End Sub

    ''' <summary>
    ''' Errors that a case does not handle itself end in the Catch below, which reports them to the
    ''' user.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Dispatches on the tool key; a key not listed here does nothing.
            Select Case e.Tool.Key
                Case "Add" : Add()
                Case "Edit" : Edit()
                Case "Delete" : Delete()
                Case "Aktualizovat" : Nacist()
                Case "Export" : NETCore.Exporting.DataExporter.ExportGrid(grd)
                Case "PrintUmisteni" : PrintUmisteni()
                Case "PrintPolice" : PrintStitekPolice()
                Case "DeleteConnection" : DeleteConnection()
                ' The link is made for the warehouse of the selected position: at group level to the
                ' picked group (as DeleteConnection reads it), otherwise to the card of the product
                ' picked from it.
                Case "CreateConnection"
                    Dim iIDProdukt As Integer
                    ' A result of 0 or less from the product picker ends the action without any
                    ' change.
                    iIDProdukt = NETCore.Produkty.UI.GetNew.GetProdukt("", NETCore.Produkty.Enums.TypKarty.Zbozi, Enums.MetodaHledani.Obsahuje, False, False, True, NETCore.Produkty.Enums.FindOptions.Default)
                    If iIDProdukt > 0 Then
                        Dim iIDPozice As Integer = Val(Me.grd.Selected.Rows(0).Cells("ID").Value & "")
                        ' The warehouse is read from the database by position ID, not from the
                        ' grid's ID_Sklad column, which is null for an unlinked position at group
                        ' level.
                        Dim iIDSklad As Integer = NETCore.Database.ScalarID("SELECT ID_Sklad FROM SKLAD_CIS_Pozice WHERE ID=@ID", "@ID", iIDPozice)
                        If Setting.SettingForSkladProdukty.LocationLevel(iIDSklad) = Setting.SettingForSkladProdukty.WHLocationLevel.Group Then
                            NETCore.Warehouse.SkladoveKarty.Skupina.AddPozice(iIDPozice, iIDProdukt, iIDSklad)
                            NETCore.Warehouse.SkladoveKarty.Skupina.UmisteniZjednodusene(iIDProdukt, iIDSklad) = NETCore.Warehouse.SkladoveKarty.Skupina.ZakladniPoziceDoZjednodusenePozice(iIDProdukt, iIDSklad)
                            Me.grd.RefreshRowsSelected(IxlezaGridAsyncUpdater.RowRefreshMode.Full)
                            ' Leaves the Select here, so the card path below runs only for
                            ' warehouses that are not at group level.
                            Exit Select
                        End If
                        ' A second lookup takes the product and warehouse and returns an ID. Only
                        ' a positive result leads to a card being resolved and linked.
                        Dim iID = NETCore.Produkty.UI.List_Produkty(iIDProdukt, iIDSklad, False, -1, -1)
                        If iID > 0 Then
                            Dim iIDSkladove_karty As Integer = NETCore.Warehouse.SkladoveKarty.Karta.GetID(iID, iIDSklad, True)
                            NETCore.Warehouse.SkladoveKarty.Karta.AddPozice(iIDPozice, iIDSkladove_karty)
                            ' As in DeleteConnection, the card's simplified location is set again
                            ' right after the link changes, and the selected row is then
                            ' refreshed.
                            NETCore.Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(iIDSkladove_karty) = NETCore.Warehouse.SkladoveKarty.Karta.ZakladniPoziceDoZjednodusenePozice(iIDSkladove_karty)
                            Me.grd.RefreshRowsSelected(IxlezaGridAsyncUpdater.RowRefreshMode.Full)
                        End If
                    End If
                Case "SetSector"
                    Dim inp As String = ""
                    ' InputBox returns "" both on cancel and on empty input, so the length check
                    ' skips the update in both cases.
                    inp = InputBox("Sector")
                    If inp.Length > 0 Then
                        ' Writes the same sector text to every selected position and then
                        ' refreshes those rows.
                        For Each iID As Integer In Me.grd.SelectedIDs
                            NETCore.Warehouse.Locations.Location.Sector(iID) = inp
                        Next
                        Me.grd.RefreshRowsSelected(IxlezaGridAsyncUpdater.RowRefreshMode.Full)
                    End If
                Case "BaseLocation"
                    ' Sets Expedition to 0 for each selected ID, which Nacist then shows as
                    ' 'Běžná' in TypPozice. Errors are handled inside this case, so the outer
                    ' Catch never sees them.
                    Dim sqlcmd As New SqlClient.SqlCommand
                    sqlcmd.Connection = NETCore.Database.Connection
                    Try
                        For Each iID In Me.grd.SelectedIDs
                            sqlcmd.CommandText = "UPDATE	SKLAD_CIS_Pozice	SET Expedition=0  WHERE  ID=@ID"
                            sqlcmd.Parameters.Clear()
                            sqlcmd.Parameters.AddWithValue("@ID", iID)
                            sqlcmd.ExecuteNonQuery()
                        Next
                        Me.grd.RefreshRowsSelected(IxlezaGridAsyncUpdater.RowRefreshMode.Full)
                    Catch ex As Exception
                        NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
                    Finally
                        NETCore.Database.Close(sqlcmd)
                    End Try
                Case "ExpedLocation"
                    ' Mirror of BaseLocation with Expedition set to 1, which shows as
                    ' 'Vychystávací'.
                    Dim sqlcmd As New SqlClient.SqlCommand
                    sqlcmd.Connection = NETCore.Database.Connection
                    Try
                        For Each iID In Me.grd.SelectedIDs
                            sqlcmd.CommandText = "UPDATE	SKLAD_CIS_Pozice	SET Expedition=1  WHERE  ID=@ID"
                            sqlcmd.Parameters.Clear()
                            sqlcmd.Parameters.AddWithValue("@ID", iID)
                            sqlcmd.ExecuteNonQuery()
                        Next
                        Me.grd.RefreshRowsSelected(IxlezaGridAsyncUpdater.RowRefreshMode.Full)
                    Catch ex As Exception
                        NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
                    Finally
                        NETCore.Database.Close(sqlcmd)
                    End Try
            End Select
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Prints one label per selected row, passing that row's position ID as text. The job goes
    ''' ahead only if rows are selected, the user confirms the count, the printer dialog (opened
    ''' with 503) ends with OK, and that dialog has both a print form above -1 and a printer name
    ''' other than its marker text. If either is missing, a message is shown and the method returns.
    ''' </summary>
    Private Sub PrintUmisteni()


        If Me.grd.Selected.Rows.Count = 0 Then
            UI.MsgboxTranslated("Nemáte výbran žádný řádek pro tisk.", MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If

        If UI.MsgboxTranslated("Dle vašeho výběru bude vytištěno : " & Me.grd.Selected.Rows.Count & " kus/kusů pozičních čísel" & vbCrLf & "Přejete si zahájit tiskovou úlohu ?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.No Then Exit Sub

        Dim Printer As New frmSelectPrinter.SelectedPrinter
        Dim prn As New frmSelectPrinter(503)
        prn.ShowDialog()

        Dim i As Integer

        If prn.DialogResult = Windows.Forms.DialogResult.OK Then
            Printer.Kopie = prn.SelectedPrinterForActualPrint.Kopie

            If prn.SelectedPrinterForActualPrint.IDTiskopis > -1 Then
                Printer.IDTiskopis = prn.SelectedPrinterForActualPrint.IDTiskopis
            Else
                UI.MsgboxTranslated("Nevybrali jste tiskopis pro tisk. Úloha nemůže pokračovat.", MsgBoxStyle.OkOnly, Nothing, "") : Exit Sub
            End If

            ' A name equal to this marker means no printer was picked, and the job stops.
            If prn.SelectedPrinterForActualPrint.NazevTiskarny <> "<---<není>--->" Then
                Printer.NazevTiskarny = prn.SelectedPrinterForActualPrint.NazevTiskarny
            Else
                UI.MsgboxTranslated("Nevybrali jste tiskárnu pro tisk. Úloha nemůže pokračovat.", MsgBoxStyle.OkOnly, Nothing, "") : Exit Sub
            End If

            i = 0
            For i = 0 To Me.grd.Selected.Rows.Count - 1
                ' Each call sends one label; the number of copies per label comes from the dialog.
                Printing.Print.Print(Printer.IDTiskopis, "Poziční štítek", Me.grd.Selected.Rows(i).Cells("ID").Value.ToString, "", "", "", "", "", Printer.NazevTiskarny, Printer.Kopie, "", "", Enums.PrinterUseTCPServer.Default)
            Next

        End If

    End Sub
    ''' <summary>
    ''' Same checks and flow as PrintUmisteni, but the printer dialog is opened with 703 and each
    ''' selected position's ID is printed under the "Štítek police" label name.
    ''' </summary>
    Private Sub PrintStitekPolice()

        If Me.grd.Selected.Rows.Count = 0 Then
            UI.MsgboxTranslated("Nemáte výbran žádný řádek pro tisk.", MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If

        If UI.MsgboxTranslated("Dle vašeho výběru bude vytištěno : " & Me.grd.Selected.Rows.Count & " kus/kusů pozičních čísel" & vbCrLf & "Přejete si zahájit tiskovou úlohu ?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.No Then Exit Sub

        Dim Printer As New frmSelectPrinter.SelectedPrinter
        Dim prn As New frmSelectPrinter(703)
        prn.ShowDialog()

        Dim i As Integer

        If prn.DialogResult = Windows.Forms.DialogResult.OK Then
            Printer.Kopie = prn.SelectedPrinterForActualPrint.Kopie

            If prn.SelectedPrinterForActualPrint.IDTiskopis > -1 Then
                Printer.IDTiskopis = prn.SelectedPrinterForActualPrint.IDTiskopis
            Else
                UI.MsgboxTranslated("Nevybrali jste tiskopis pro tisk. Úloha nemůže pokračovat.", MsgBoxStyle.OkOnly, Nothing, "") : Exit Sub
            End If

            If prn.SelectedPrinterForActualPrint.NazevTiskarny <> "<---<není>--->" Then
                Printer.NazevTiskarny = prn.SelectedPrinterForActualPrint.NazevTiskarny
            Else
                UI.MsgboxTranslated("Nevybrali jste tiskárnu pro tisk. Úloha nemůže pokračovat.", MsgBoxStyle.OkOnly, Nothing, "") : Exit Sub
            End If

            i = 0
            For i = 0 To Me.grd.Selected.Rows.Count - 1
                Printing.Print.Print(Printer.IDTiskopis, "Štítek police", Me.grd.Selected.Rows(i).Cells("ID").Value.ToString, "", "", "", "", "", Printer.NazevTiskarny, Printer.Kopie, "", "", Enums.PrinterUseTCPServer.Default)
            Next

        End If
    End Sub

    Private Sub IxlezaCaption1_OnSearch()
        Me.Nacist()
    End Sub
    ''' <summary>
    ''' Raised with the grid's row count each time an async load finishes.
    ''' </summary>
    Public Event OnLoadItems(ByVal Items As Integer)


    ''' <summary>
    ''' Opening a row for edit from the grid goes through the same Edit as the toolbar button.
    ''' </summary>
    Private Sub grd_OnEdit() Handles grd.OnEdit
        Edit()
    End Sub


    ''' <summary>
    ''' Keeps the enabled state of the toolbar tools in step with the number of selected rows.
    ''' </summary>
    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    Private Sub IFormMainBar1_Click(sender As System.Object, e As System.EventArgs) Handles IFormMainBar1.Click
    End Sub

    ''' <summary>
    ''' Each search reloads the whole grid, so the filter text goes through SQL_GetTextQry again
    ''' inside Nacist.
    ''' </summary>
    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        Nacist()
    End Sub

#Region "Grid Notifier"
    ''' <summary>
    ''' Unlocks the controls that OnAsyncLoadStart disabled and recomputes the tools, because the
    ''' new rows can change the selection.
    ''' </summary>
    Private Sub grd_OnAsyncLoadEnd() Handles grd.OnAsyncLoadEnd
        Me.UltraToolbarsManager1.Enabled = True
        Me.IFormMainBar1.Enabled = True
        Set_Tlacitka()
        RaiseEvent OnLoadItems(Me.grd.Rows.Count)
    End Sub

    ''' <summary>
    ''' While the load runs, no toolbar action and no new search can start.
    ''' </summary>
    Private Sub grd_OnAsyncLoadStart() Handles grd.OnAsyncLoadStart
        Me.UltraToolbarsManager1.Enabled = False
        Me.IFormMainBar1.Enabled = False
    End Sub
#End Region

End Class
