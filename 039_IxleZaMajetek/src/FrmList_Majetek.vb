' Shows property records in an Infragistics grid and lets the user add, edit, delete and export
' them. Nacist builds the SQL query: it joins each record to a count of its non-deleted
' attachments, lets the search bar rework the text, optionally filters on Is_Vyrazeno, orders by
' Inv_Cislo and starts an asynchronous load. Form load, search, Refresh and a successful add or
' edit dialog all call Nacist again. The grid's async start and end events disable and re-enable
' the toolbar and search bar around each load, and Set_Tlacitka matches the Edit and Delete
' buttons to the selected-row count. The layout and row handlers set the columns and the
' attachment cell each time the grid binds.
Imports Ixleza.Controls

Public Class FrmList_Majetek
    Inherits Ixleza.Controls.IForm

#Region "Events And Implements"
#Region "Form"

    ''' <summary>
    ''' Kept between calls so that the parameterless Nacist (refresh, search, reload after add, edit
    ''' or delete) reuses the last chosen filter. It starts at Vsechno, which means no filter.
    ''' </summary>
    Dim iStav As ZobrazeniStavu = ZobrazeniStavu.Vsechno

    ''' <summary>
    ''' Read by the Select in Nacist: Vsechno adds no WHERE, Aktivni keeps rows whose Is_Vyrazeno is
    ''' null or 0, and Vyrazeny keeps rows where it equals 1.
    ''' </summary>
    Public Enum ZobrazeniStavu
        Vsechno = 1
        Aktivni = 2
        Vyrazeny = 3
    End Enum

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Each second argument matches a column alias produced by the SELECT in Nacist, for
        ' example Nazev, the trimmed Nazvoslovi and Popis expression. Keep them in step if that
        ' query changes.
        IFormMainBar1.AddSearchColumn("Inventární číslo", "Inv_Cislo")
        IFormMainBar1.AddSearchColumn("Popis", "Nazev")
        IFormMainBar1.AddSearchColumn("Poznámka", "Poznamka")
        IFormMainBar1.AddSearchColumn("Číslo dokladu", "Doklad_Cislo")
        IFormMainBar1.AddSearchColumn("Jiné číslo", "JineCislo")
    End Sub

    ''' <summary>
    ''' Stores the filter first, so later parameterless reloads keep it.
    ''' </summary>
    Public Sub Nacist(ByVal Zobrazeni As ZobrazeniStavu)
        iStav = Zobrazeni
        Nacist()
    End Sub
    Public Sub Nacist()

        Try

            Dim sql As String
            Dim sqlwhere As String

            ' The FILES subquery counts attachment rows per AttachDocID among rows with
            ' AttachDocType 12 whose deleted flag is null or 0. The LEFT join keeps records that
            ' have no attachments, and isnull turns their missing count into 0. Prilohy is an
            ' empty placeholder column for the attachment cell. Nazev trims away the joining space
            ' when one part is null, so null + 'Stůl' gives 'Stůl'.
            sql = "SELECT " _
                & "      ID, " _
                & "      ID_Polozka, " _
                & "      ID_Kategorie, " _
                & "      ID_Umisteni, " _
                & "      ID_Stredisko, " _
                & "      ID_Druh, " _
                & "      isnull(FILES.PocetPriloh,0) as PocetPriloh , " _
                & "           Is_Vyrazeno, " _
                & "           '' as Prilohy, " _
                & "           Inv_Cislo, " _
                & "           JineCislo, " _
                & "           Kategorie, " _
                & "           Umisteni, " _
                & "           Druh_Nazev, " _
                & "           Typ_Nazev, " _
                & "           RTRIM(LTRIM(isnull(Nazvoslovi,'') + ' ' + isnull(Popis,'') )) as Nazev, " _
                & "          Povaha, " _
                & "           Stredisko, " _
                & "           Prislusenstvi, " _
                & "           Datum_Porizeni, " _
                & "           Poznamka , " _
                & "           Cena, " _
                & "           Cena_Vstupni, " _
                & "           Cena_Zustatku, " _
                & "           Doklad_Cislo, " _
                & "           Doklad_Druh, " _
                & "            CASE when isnull(Is_Vyrazeno,0)=0 THEN 'Používá se' ELSE  'Vyřazeno' END as Stav " _
                & "    FROM " _
                & "      std_Majetek  with (nolock) " _
                & "         LEFT OUTER JOIN  " _
                & "        (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM " _
                & "            (SELECT * FROM FILES with (nolock) WHERE AttachDocType=" & 12 & " and isnull(deleted,0)=0 ) FILES " _
                & "       GROUP BY AttachDocID, AttachDocType ) FILES ON std_Majetek.ID=FILES.AttachDocID "

            ' The search bar receives the bare query before any filter or ordering wrapper, and
            ' its result replaces sql.
            sql = IFormMainBar1.SQL_GetTextQry(sql)

            ' Each filter wraps the current text as the derived table DTBLSTAV instead of editing
            ' it, so the WHERE also works on whatever SQL_GetTextQry returned. Is_Vyrazeno values
            ' other than null, 0 or 1 appear only under Vsechno.
            Select Case iStav
                Case ZobrazeniStavu.Vsechno
                Case ZobrazeniStavu.Aktivni
                    sqlwhere = " WHERE isnull(Is_Vyrazeno,0)=0 "
                    sql = "SELECT * from (" & sql & ") DTBLSTAV " & sqlwhere
                Case ZobrazeniStavu.Vyrazeny
                    sqlwhere = " WHERE isnull(Is_Vyrazeno,0)=1 "
                    sql = "SELECT * from (" & sql & ") DTBLSTAV " & sqlwhere
            End Select

            ' The ORDER BY must stay in the outermost wrapper, because SQL Server rejects ORDER BY
            ' inside a derived table without TOP.
            sql = "SELECT * from (" & sql & ") DTBLORDER ORDER BY Inv_Cislo "
            ' The load runs asynchronously. The OnAsyncLoadStart and OnAsyncLoadEnd handlers lock
            ' and unlock the toolbar and search bar around it.
            Grd.LoadDataAsync(sql, True, Me.ParentForm)

        Catch ex As Exception
            ' Failures while building or starting the query are passed to the shared handler and
            ' not rethrown.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub


    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Dim Layout As Infragistics.Win.UltraWinGrid.UltraGridLayout
        Dim band As Infragistics.Win.UltraWinGrid.UltraGridBand
        Try
            Layout = e.Layout
            Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
            Layout.Override.RowAlternateAppearance.BackColor = Drawing.Color.WhiteSmoke
            band = Layout.Bands(0)
            band.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            band.ColHeaderLines = 2
            ' The first seven columns are hidden by position, which relies on the SELECT order ID,
            ' ID_Polozka, ID_Kategorie, ID_Umisteni, ID_Stredisko, ID_Druh, PocetPriloh.
            ' Reordering that list would hide other columns.
            band.Columns(0).Hidden = True ' ID
            band.Columns(1).Hidden = True ' ID_Polozka
            band.Columns(2).Hidden = True ' ID_Kategorie 
            band.Columns(3).Hidden = True ' ID_Umisteni 
            band.Columns(4).Hidden = True ' ID_Stredisko 
            band.Columns(5).Hidden = True ' ID_Druh 
            band.Columns(6).Hidden = True ' PocetPriloh
            ' Poznamka is hidden as a column but still shown, through AutoPreview, as a line under
            ' each row.
            band.Columns("Poznamka").Hidden = True
            band.Columns("Is_Vyrazeno").Hidden = True
            band.Columns("Prislusenstvi").Hidden = True
            band.Columns("Prilohy").Header.Caption = ""
            band.Columns("Inv_Cislo").Header.Caption = "Inventární" & vbCrLf & "číslo"
            band.Columns("JineCislo").Header.Caption = "Jiné" & vbCrLf & "číslo"
            band.Columns("Umisteni").Header.Caption = "Umístění"
            band.Columns("Kategorie").Header.Caption = "Kategorie"
            band.Columns("Druh_Nazev").Header.Caption = "Druh"
            band.Columns("Typ_Nazev").Header.Caption = "Typ"
            band.Columns("Stredisko").Header.Caption = "Středisko"
            band.Columns("Nazev").Header.Caption = "Název"
            band.Columns("Povaha").Header.Caption = "Povaha"
            band.Columns("Datum_Porizeni").Header.Caption = "Datum" & vbCrLf & "pořízení"
            band.Columns("Poznamka").Header.Caption = "Poznámka"
            band.Columns("Cena").Header.Caption = "Cena" & vbCrLf & "(pořizovací)"
            band.Columns("Cena_Zustatku").Header.Caption = "Cena" & vbCrLf & "(zůstatková)"
            band.Columns("Cena_Vstupni").Header.Caption = "Cena" & vbCrLf & "(vstupní)"
            band.Columns("Doklad_Cislo").Header.Caption = "Číslo" & vbCrLf & "dokladu"
            band.Columns("Doklad_Druh").Header.Caption = "Druh" & vbCrLf & "dokladu"


            ' Text columns get an empty format. For the amounts, the spaces are literal
            ' characters, so 1234567.5 shows as 1 234 567 followed by the culture's decimal
            ' separator and 50.
            band.Columns("Inv_Cislo").Format() = ""
            band.Columns("JineCislo").Format() = ""
            band.Columns("Umisteni").Format() = ""
            band.Columns("Druh_Nazev").Format() = ""
            band.Columns("Typ_Nazev").Format() = ""
            band.Columns("Stredisko").Format() = ""
            band.Columns("Nazev").Format() = ""
            band.Columns("Prislusenstvi").Format() = ""
            band.Columns("Datum_Porizeni").Format() = "dd.MM.yyyy"
            band.Columns("Poznamka").Format() = ""
            band.Columns("Cena").Format() = "# ### ##0.00"
            band.Columns("Cena_Vstupni").Format() = "# ### ##0.00"
            band.Columns("Cena_Zustatku").Format() = "# ### ##0.00"
            band.Columns("Doklad_Cislo").Format() = ""
            band.Columns("Doklad_Druh").Format() = ""


            band.Columns("Inv_Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            band.Columns("JineCislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            band.Columns("Umisteni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            band.Columns("Druh_Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            band.Columns("Typ_Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            band.Columns("Stredisko").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            band.Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            band.Columns("Prislusenstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            band.Columns("Datum_Porizeni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            band.Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            band.Columns("Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            band.Columns("Cena_Zustatku").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            band.Columns("Cena_Vstupni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            band.Columns("Doklad_Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            band.Columns("Doklad_Druh").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left


            ' Positions give the left-to-right order of the visible columns. Hidden columns keep
            ' their positions but are not drawn.
            band.Columns("Inv_Cislo").Header.VisiblePosition = 1
            band.Columns("JineCislo").Header.VisiblePosition = 2
            band.Columns("Kategorie").Header.VisiblePosition = 3
            band.Columns("Nazev").Header.VisiblePosition = 4
            band.Columns("Druh_Nazev").Header.VisiblePosition = 5
            band.Columns("Typ_Nazev").Header.VisiblePosition = 6
            band.Columns("Datum_Porizeni").Header.VisiblePosition = 7
            band.Columns("Cena").Header.VisiblePosition = 8
            band.Columns("Cena_Vstupni").Header.VisiblePosition = 9
            band.Columns("Cena_Zustatku").Header.VisiblePosition = 10
            band.Columns("Umisteni").Header.VisiblePosition = 11
            band.Columns("Stredisko").Header.VisiblePosition = 12
            band.Columns("Prislusenstvi").Header.VisiblePosition = 13
            band.Columns("Poznamka").Header.VisiblePosition = 14
            band.Columns("Doklad_Cislo").Header.VisiblePosition = 15
            band.Columns("Doklad_Druh").Header.VisiblePosition = 16

            band.Columns("Inv_Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            band.Columns("JineCislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' Prilohy is given position 1, which Inv_Cislo also received above. Keep both lines in
            ' mind when changing the column order.
            band.Columns("Prilohy").Header.VisiblePosition = 1
            band.Columns("Prilohy").Width = 30


            ' Zobrazeni poznamky
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            ' Shows the Poznamka text as a one-line preview under each row, in steel blue on
            ' white.
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Drawing.Color.SteelBlue
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Drawing.Color.White


            ' Only Cena gets a summary row, which totals the loaded rows.
            Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena", Core.IxleZaGrid.SummaryField.SummaryFormat.Sum)
            band = Nothing
            Layout = Nothing

            ' Called after all the defaults are set, so the appearance stored under this key can
            ' change them. Changing the key string stops earlier saved appearances from loading.
            CtlVzhled1.LoadVzhled(Grd, "MAJETEK_7_2016_045")

        Catch ex As Exception
            ' Errors here are only shown as a message text, unlike Nacist, which uses the shared
            ' error handler.
            UI.MsgboxTranslated(Err.Description)
        End Try
    End Sub


    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try

            ' PocetPriloh is never null, thanks to the isnull in the query. Only rows with at
            ' least one attachment get image centring; the other settings apply to every row.
            If e.Row.Cells("PocetPriloh").Value <> 0 Then e.Row.Cells("Prilohy").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
            e.Row.Cells("Prilohy").Appearance.BackColor = Drawing.Color.White
            e.Row.Cells("Prilohy").Appearance.BorderColor = Drawing.Color.White
            ' Locks the 30-pixel width set in the layout handler so the user cannot resize the
            ' attachment column.
            e.Row.Cells("Prilohy").Column.LockedWidth = True


        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Exactly one selected row enables Edit and Delete. Several rows enable only Delete, because
    ''' Edit opens a single record. No selection disables both. Called after each load and on every
    ''' selection change.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

        ElseIf Grd.Selected.Rows.Count > 1 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If

    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try
            Select Case e.Tool.Key
                Case "Edit"
                    Edit()

                Case "Export"
                    ' Export stops without exporting when the permission check returns False.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Login.UserAccessEnum.Export_Majetek) Then Exit Sub

                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

                Case "Add"
                    Add()

                Case "Delete"
                    Delete()

                Case "Refresh"
                    Nacist()

            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            ' After a failed delete the grid is reloaded, because rows handled before the failure
            ' are already removed.
            If e.Tool.Key = "Delete" Then Nacist()
        End Try

    End Sub

    Private Sub Add()
        ' The new record's ID is reserved before the dialog opens. The second argument is True
        ' here and False in Edit. The list reloads only when the dialog returns OK.
        Dim osoba As FrmMajetek = New FrmMajetek(Core.NETCore.Database.NewID("MAJETEK"), True)
        osoba.ShowDialog()
        If osoba.DialogResult = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Edit()
        ' Runs only with exactly one selected row, whether it is reached from the toolbar or from
        ' the grid's OnEdit event.
        If Grd.Selected.Rows.Count = 1 Then
            Dim osoba As FrmMajetek = New FrmMajetek(Grd.Selected.Rows(0).Cells("ID").Value, False)
            osoba.ShowDialog()
            If osoba.DialogResult = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
        End If

    End Sub

    Private Sub Delete()
        Dim i As Integer
        Dim cmd As SqlClient.SqlCommand

        ' Any answer other than Yes cancels the delete.
        If UI.MsgboxTranslated("Opravdu odstranit vybraný majetek?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub


        ' Each selected row runs two separate commands: it deletes the record, then its
        ' MAJETEK_Pohyby rows by ID_Majetek. Each command is closed before the next one is made.
        For i = 0 To Grd.Selected.Rows.Count - 1
            cmd = New SqlClient.SqlCommand("DELETE MAJETEK where ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
            cmd = New SqlClient.SqlCommand("DELETE MAJETEK_Pohyby where ID_Majetek=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        Next i


        ' Reloads once, after all the deletes.
        Nacist()
    End Sub

    ''' <summary>
    ''' Walks every MAJETEK row in Datum_Porizeni order. For each row it writes a new Inv_Cislo from
    ''' the document series for that date and an ID_Doklad found through GetIDDoklad. Because of the
    ''' ordering, series numbers are requested in acquisition-date order.
    ''' </summary>
    Private Sub Precislovat()
        Dim cmd, cmd1 As SqlClient.SqlCommand
        Dim rd As SqlClient.SqlDataReader
        Dim Datum As Date

        cmd = New SqlClient.SqlCommand("SELECT * from MAJETEK order by Datum_Porizeni ", Core.NETCore.Database.Connection)
        rd = cmd.ExecuteReader

        Do While rd.Read
            ' Appending "" turns a DBNull date into an empty string before parsing.
            Datum = Core.DateTime.mdDateTime.DateTimeFromString(rd("Datum_Porizeni") & "")

            cmd1 = New SqlClient.SqlCommand("UPDATE MAJETEK SET Inv_Cislo=@Inv_Cislo, " _
                                            & "ID_Doklad=@ID_Doklad" _
                                            & " WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd1.Parameters.AddWithValue("@Inv_Cislo", Core.NETCore.DocumentSeries.Series.GetFinalSeriesForDate(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.MajetekFirma, Datum) & "")
            ' A null ID_Polozka becomes "" and Val gives 0, which GetIDDoklad maps to -1.
            cmd1.Parameters.AddWithValue("@ID_Doklad", GetIDDoklad(Val(rd("ID_Polozka") & "")))
            cmd1.Parameters.AddWithValue("@ID", rd("ID"))
            cmd1.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd1)
        Loop

        ' The reader stays open during the whole loop and is closed only after the last update.
        Core.NETCore.Database.Close(rd, cmd)

        UI.MsgboxTranslated(Translator.LocalizedString(179), MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Returns -1 without a query when IDPolozka is 0 or negative, and -1 when no item row matches.
    ''' Otherwise it returns Val of ID_Doklad, so a null ID_Doklad gives 0.
    ''' </summary>
    Private Function GetIDDoklad(IDPolozka As Integer) As Integer
        If IDPolozka < 1 Then Return -1

        Dim cmd As New SqlClient.SqlCommand("SELECT ID_Doklad from DOKLADY_Polozky where ID=@ID", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", IDPolozka)
        Dim rd = cmd.ExecuteReader()
        If rd.Read Then
            GetIDDoklad = Val(rd("ID_Doklad") & "")
        Else
            GetIDDoklad = -1
        End If

        Core.NETCore.Database.Close(rd, cmd)
    End Function


#End Region


    ''' <summary>
    ''' Re-enables the toolbar and search bar locked at load start, then updates the buttons for the
    ''' new selection.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        UltraToolbarsManager1.Enabled = True
        IFormMainBar1.Enabled = True
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Locks the toolbar and search bar so no second load or action starts while rows are still
    ''' arriving.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        UltraToolbarsManager1.Enabled = False
        IFormMainBar1.Enabled = False
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    Private Sub FrmList_Majetek_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The first load uses iStav, which is Vsechno unless Nacist(ZobrazeniStavu) was called
        ' earlier.
        Nacist()
    End Sub

    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        ' A search reloads with the current filter, so the search and the filter combine.
        Nacist()
    End Sub
#End Region
End Class
