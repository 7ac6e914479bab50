''' <summary>
''' Shows the dynamic storage locations of one warehouse and product group in Grd1, and the movement
''' history of the location selected there in Grd2. Nacist stores the warehouse ID and a group ID
''' resolved through Produkt.IDSkupina, then loads Grd1 only when the warehouse uses the Dynamicky
''' location type. Selecting exactly one row in Grd1 passes that row's ID to NacistPohyby, which
''' fills Grd2. Both loaders build SQL from stored fields or arguments and hand it to the grid's
''' LoadData, after which the InitializeLayout handlers configure the returned columns by name.
''' Errors in loading and layout go to the shared ErrorHandler instead of propagating to the caller.
''' </summary>
Public Class ctlLocationMoves

    ''' <summary>
    ''' Both IDs stay -1 until Nacist runs, so calling NacistLokace first queries with -1 for
    ''' warehouse and group.
    ''' </summary>
    Private iIDSklad As Integer = -1
    Private iIDSkupina As Integer = -1
    ''' <summary>
    ''' Read in Nacist; only the Dynamicky value lets Nacist go on to load Grd1.
    ''' </summary>
    Private LocationSystem As Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu

    Public Sub Nacist(ByVal IDSklad As Integer, ByVal IDSkupina As Integer)
        iIDSklad = IDSklad
        ' The stored group ID is the result of Produkt.IDSkupina, not the argument itself, so the
        ' WHERE clause uses the resolved value.
        iIDSkupina = Core.NETCore.Produkty.Produkt.IDSkupina(IDSkupina)
        LocationSystem = Core.Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(IDSklad)

        ' For any other location type the method returns before touching Grd1, which keeps
        ' whatever rows it already showed.
        If LocationSystem <> Core.Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Dynamicky Then Exit Sub

        ' Only values below -1 stop here; -1 itself still reaches NacistLokace and goes into the
        ' query.
        If iIDSkupina < -1 Then Exit Sub

        Me.NacistLokace()
    End Sub

    Public Sub NacistLokace()
        Dim sQry As String = ""
        Try
            ' One row per dynamic location record of the warehouse and group, with its position
            ' text taken from the TablePositionsWithPattern subquery via SKLAD_CIS_Pozice. The
            ' LEFT JOINs keep records whose position has no match; their Position is NULL and, in
            ' SQL Server ordering, such rows come first.
            sQry = " " & vbNewLine & _
                   " SELECT       SKLAD_Karty_Umisteni_Dynamicke.ID, " & vbNewLine & _
                   "              SKLAD_Karty_Umisteni_Dynamicke.ID_Pozice, " & vbNewLine & _
                   "              Locations.Position, " & vbNewLine & _
                   "              SKLAD_Karty_Umisteni_Dynamicke.Qty " & vbNewLine & _
                   " FROM         SKLAD_Karty_Umisteni_Dynamicke " & vbNewLine & _
                   " LEFT JOIN    SKLAD_CIS_Pozice ON SKLAD_CIS_Pozice.ID = SKLAD_Karty_Umisteni_Dynamicke.ID_Pozice   " & vbNewLine & _
                   " LEFT JOIN    (" & Core.NETCore.Warehouse.Locations.Location.TablePositionsWithPattern() & ") Locations ON Locations.ID = SKLAD_CIS_Pozice.ID " & vbNewLine & _
                   " WHERE        SKLAD_Karty_Umisteni_Dynamicke.ID_Sklad = " & iIDSklad & vbNewLine & _
                   "          AND SKLAD_Karty_Umisteni_Dynamicke.ID_Skupina = " & iIDSkupina & " " & vbNewLine & _
                   " ORDER BY     Locations.Position "

            ' The aliases ID, ID_Pozice, Position and Qty must match the Columns lookups in
            ' Grd1_InitializeLayout; renaming one makes that layout code throw, and the error is
            ' only reported through HandleErr.
            Me.Grd1.LoadData(sQry, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Public Sub NacistPohyby(ByVal IDLocation As Integer)
        Dim sQry As String = ""
        Try
            ' The WHERE filters on a column of the LEFT-joined movement table, so a location
            ' without movements returns no rows rather than one NULL row. A missing document
            ' becomes -1, the movement type text comes from the Translator as column MovementType,
            ' and the newest movement (highest ID) comes first.
            sQry = " " & vbNewLine & _
                   " SELECT       SKLAD_Karty_Umisteni_Dynamicke_Pohyby.ID, " & vbNewLine & _
                   "              SKLAD_Karty_Umisteni_Dynamicke_Pohyby.ID_Location, " & vbNewLine & _
                   "              SKLAD_Karty_Umisteni_Dynamicke_Pohyby.DateUpdated, " & vbNewLine & _
                   "              SKLAD_Karty_Umisteni_Dynamicke_Pohyby.ID_Type AS ID_MovementType, " & vbNewLine & _
                   "              " & Core.Translator.TSQLDynamicLocationMovementTypes("SKLAD_Karty_Umisteni_Dynamicke_Pohyby.ID_Type ", "MovementType") & ", " & vbNewLine & _
                   "              ISNULL(SKLAD_Karty_Umisteni_Dynamicke_Pohyby.ID_Document, -1) AS ID_Document, " & vbNewLine & _
                   "              DOKLADY.Cislo_Dokladu AS DocumentNumber, " & vbNewLine & _
                   "              DOKLADY.Cislo_Interni AS DocumentNumberInternal, " & vbNewLine & _
                   "              SKLAD_Karty_Umisteni_Dynamicke_Pohyby.IDUserUpdated, " & vbNewLine & _
                   "              std_UZIVATELE.Uzivatel, " & vbNewLine & _
                   "              SKLAD_Karty_Umisteni_Dynamicke_Pohyby.QtyAdd " & vbNewLine & _
                   " FROM         SKLAD_Karty_Umisteni_Dynamicke " & vbNewLine & _
                   " LEFT JOIN    SKLAD_Karty_Umisteni_Dynamicke_Pohyby ON SKLAD_Karty_Umisteni_Dynamicke_Pohyby.ID_Location = SKLAD_Karty_Umisteni_Dynamicke.ID   " & vbNewLine & _
                   " LEFT JOIN    std_UZIVATELE ON std_UZIVATELE.ID = SKLAD_Karty_Umisteni_Dynamicke_Pohyby.IDUserUpdated " & vbNewLine & _
                   " LEFT JOIN    DOKLADY ON DOKLADY.ID = SKLAD_Karty_Umisteni_Dynamicke_Pohyby.ID_Document " & vbNewLine & _
                   " WHERE        SKLAD_Karty_Umisteni_Dynamicke_Pohyby.ID_Location = " & IDLocation & vbNewLine & _
                   " ORDER BY     SKLAD_Karty_Umisteni_Dynamicke_Pohyby.ID DESC"

            ' Column aliases here are the ones Grd2_InitializeLayout looks up by name.
            Me.Grd2.LoadData(sQry, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Grd1_OnSelectionChange() Handles Grd1.OnSelectionChange
        ' With none or several rows selected Grd2 is not reloaded and keeps the last location's
        ' movements. The Grd1 ID is the dynamic location record ID, which the movement query
        ' matches against ID_Location.
        If Me.Grd1.Selected.Rows.Count = 1 Then
            Call Me.NacistPohyby(CInt(Me.Grd1.Selected.Rows(0).Cells("ID").Value))
        End If
    End Sub

    Private Sub Grd1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd1.InitializeLayout
        Try
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            With e.Layout.Bands(0)
                ' Headers are hidden in this grid, so the captions set below only show if headers
                ' are turned on.
                .ColHeadersVisible = False

                .Columns("ID").Hidden = True
                .Columns("ID_Pozice").Hidden = True
                .Columns("Position").Hidden = False
                .Columns("Qty").Hidden = False


                .Columns("Position").Header.Caption = "Pozice"
                .Columns("Qty").Header.Caption = "Množství"

                .Columns("Position").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Qty").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Grd2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd2.InitializeLayout
        Try
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            With e.Layout.Bands(0)
                .ColHeadersVisible = True

                .Columns("ID").Hidden = True
                .Columns("ID_Location").Hidden = True
                .Columns("DateUpdated").Hidden = False
                .Columns("ID_MovementType").Hidden = True
                .Columns("MovementType").Hidden = False
                .Columns("ID_Document").Hidden = True
                .Columns("DocumentNumber").Hidden = False
                .Columns("DocumentNumberInternal").Hidden = False
                .Columns("IDUserUpdated").Hidden = True
                .Columns("Uzivatel").Hidden = False
                .Columns("QtyAdd").Hidden = False

                ' With ResizeAllColumns these widths are scaled to fill the grid, so they act as
                ' proportions: 30, 40, 30, 30, 40 and 20 sum to 190, giving QtyAdd about 20/190 of
                ' the width.
                .Columns("DateUpdated").Width = 30
                .Columns("MovementType").Width = 40
                .Columns("DocumentNumber").Width = 30
                .Columns("DocumentNumberInternal").Width = 30
                .Columns("Uzivatel").Width = 40
                .Columns("QtyAdd").Width = 20

                ' vbNewLine splits the caption into two header lines.
                .Columns("DateUpdated").Header.Caption = "Datum" & vbNewLine & "pohybu"
                .Columns("MovementType").Header.Caption = "Typ" & vbNewLine & "Pohybu"
                .Columns("DocumentNumber").Header.Caption = "Číslo" & vbNewLine & "dokladu"
                .Columns("DocumentNumberInternal").Header.Caption = "Interní číslo" & vbNewLine & "dokladu"
                .Columns("Uzivatel").Header.Caption = "Uživatel"
                .Columns("QtyAdd").Header.Caption = "Množství"

                ' Shows day.month.year with 24-hour time including seconds.
                .Columns("DateUpdated").Format = "dd.MM.yyyy HH:mm:ss"

                .Columns("MovementType").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("DocumentNumber").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("DocumentNumberInternal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("QtyAdd").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
End Class
