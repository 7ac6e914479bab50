' Searches the products of one chosen assortment by up to five property conditions and lists the
' matches in a grid, with every property of that assortment added as an extra column. Nacist fills
' the assortment combo, and its ValueChanged handler loads that assortment's properties into five
' cascading slots (property combo, value text, tolerance), where each slot is enabled only after
' the slot before it holds a real property. BtnHledat runs ValidateFind and then Hledej. Hledej
' builds one nested SQL query, binds the result to Grd, records the bound column count in
' BoudCols, then adds the property columns and fills them cell by cell. Double-clicking a row or
' using the Edit tool opens the selected product.
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Database
Imports Core.NETCore.UserInterface
Imports Ixleza.Controls.Uživatelé
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.SystemInfo
Imports Core.NETCore.Ciselniky
Imports Core.CurrentConnection

Public Class Synaptic_Cross_Vlastnosti_Hledani

    ''' <summary>
    ''' Number of grid columns that come from the bound query. Hledej sets it after SetDataBinding
    ''' and before CreatePropertyColumns, and GetPropertyValues uses it as the index of the first
    ''' property column. With the current query it is 4 (ID_Produkt, ID_Nazev, Kod_Zbozi, Nazev).
    ''' </summary>
    Dim BoudCols As Integer = 0


    ''' <summary>
    ''' Entry point for filling the form. It calls NacistProdSkupiny with the default -1, so unless
    ''' some assortment has ID -1, the first assortment in name order ends up selected.
    ''' </summary>
    Sub Nacist()

        NacistProdSkupiny()

    End Sub

    ''' <summary>
    ''' Adds every assortment, sorted by Nazev, to CboPodskupiny, with its ID as the data value. It
    ''' then selects the item whose ID equals SelectedItem and falls back to the first item.
    ''' Changing the selection is what drives CboPodskupiny_ValueChanged to load properties.
    ''' </summary>
    Private Sub NacistProdSkupiny(Optional ByVal SelectedItem As Integer = -1)
        Dim RST As New ADODB.Recordset
        RST.Open("SELECT * from SKLAD_CIS_Sortimenty order by Nazev", mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not RST.EOF

            CboPodskupiny.Items.Add(RST("ID").Value, Trim(RST("Nazev").Value & ""))

            RST.MoveNext()
        End While
        RST.Close()
        RST = Nothing

        ' Linear search for the requested ID. The first match wins and ends the method, so the
        ' fallback below runs only when no item matches.
        For I = 0 To CboPodskupiny.Items.Count - 1
            If CboPodskupiny.Items(I).DataValue = SelectedItem Then
                CboPodskupiny.SelectedIndex = I
                Exit Sub
            End If
        Next
        CboPodskupiny.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Reloads the five property slots for the newly selected assortment. Any exception, for
    ''' example a Nothing SelectedItem, is swallowed, which leaves the slots as they were.
    ''' </summary>
    Private Sub CboPodskupiny_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboPodskupiny.ValueChanged

        Try
            NacistVlastnosti(CboPodskupiny.SelectedItem.DataValue)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Resets all five slots to empty value, zero tolerance and empty combo lists, then refills the
    ''' combos with the assortment's properties. IDSortiment -1 means no assortment: every control
    ''' is disabled and the combos stay empty.
    ''' </summary>
    Private Sub NacistVlastnosti(ByVal IDSortiment As Integer)
        CboVlastnost_1.Items.Clear()
        CboVlastnost_2.Items.Clear()
        CboVlastnost_3.Items.Clear()
        CboVlastnost_4.Items.Clear()
        CboVlastnost_5.Items.Clear()

        TxtHodnota_1.Text = ""
        TxtHodnota_2.Text = ""
        TxtHodnota_3.Text = ""
        TxtHodnota_4.Text = ""
        TxtHodnota_5.Text = ""

        nmTolerance_1.Value = 0
        nmTolerance_2.Value = 0
        nmTolerance_3.Value = 0
        nmTolerance_4.Value = 0
        nmTolerance_5.Value = 0

        If IDSortiment = -1 Then
            CboVlastnost_1.Enabled = False
            CboVlastnost_2.Enabled = False
            CboVlastnost_3.Enabled = False
            CboVlastnost_4.Enabled = False
            CboVlastnost_5.Enabled = False

            TxtHodnota_1.Enabled = False
            TxtHodnota_2.Enabled = False
            TxtHodnota_3.Enabled = False
            TxtHodnota_4.Enabled = False
            TxtHodnota_5.Enabled = False

            nmTolerance_1.Enabled = False
            nmTolerance_2.Enabled = False
            nmTolerance_3.Enabled = False
            nmTolerance_4.Enabled = False
            nmTolerance_5.Enabled = False

            Exit Sub
        End If

        ' Index 0 of every combo is the placeholder with data value -1. The rest of the class
        ' treats -1 as "slot unused", and CreatePropertyColumns skips index 0 for this reason.
        CboVlastnost_1.Items.Add(-1, "<---<není>--->")
        CboVlastnost_2.Items.Add(-1, "<---<není>--->")
        CboVlastnost_3.Items.Add(-1, "<---<není>--->")
        CboVlastnost_4.Items.Add(-1, "<---<není>--->")
        CboVlastnost_5.Items.Add(-1, "<---<není>--->")

        Dim RST As New ADODB.Recordset
        ' All five combos receive the same list, in the order the query returns it (there is no
        ' ORDER BY). CreatePropertyColumns relies on CboVlastnost_1 holding the full list.
        RST.Open("SELECT * from SKLAD_CIS_Vlastnosti where ID_Sortiment=" & IDSortiment, mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        While Not RST.EOF
            CboVlastnost_1.Items.Add(RST("ID").Value, Trim(RST("Nazev").Value & ""))
            CboVlastnost_2.Items.Add(RST("ID").Value, Trim(RST("Nazev").Value & ""))
            CboVlastnost_3.Items.Add(RST("ID").Value, Trim(RST("Nazev").Value & ""))
            CboVlastnost_4.Items.Add(RST("ID").Value, Trim(RST("Nazev").Value & ""))
            CboVlastnost_5.Items.Add(RST("ID").Value, Trim(RST("Nazev").Value & ""))
            RST.MoveNext()
        End While
        RST.Close()
        RST = Nothing


        ' Only the first slot may become active, and only when at least one real property exists
        ' (Count > 1 because of the placeholder). Later slots are opened one by one by the
        ' CboVlastnost_n_ValueChanged cascade.
        CboVlastnost_1.Enabled = False
        CboVlastnost_2.Enabled = False
        CboVlastnost_3.Enabled = False
        CboVlastnost_4.Enabled = False
        CboVlastnost_5.Enabled = False
        If CboVlastnost_1.Items.Count > 1 Then CboVlastnost_1.Enabled = True

        ' Puts each slot on the -1 placeholder, the state that the ValueChanged handlers and
        ' Hledej read as "no condition".
        CboVlastnost_1.SelectedIndex = 0
        CboVlastnost_2.SelectedIndex = 0
        CboVlastnost_3.SelectedIndex = 0
        CboVlastnost_4.SelectedIndex = 0
        CboVlastnost_5.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Builds and runs the search. The base query joins each product to std_Vlastnosti_Produkty
    ''' five times, and each join contributes all of that product's property rows, so the result is
    ''' a cross product: a product with 3 property rows yields 3^5 = 243 rows. Each column group
    ''' IDV_n, HT_n, HC_n ranges independently over those rows, which lets every slot find its own
    ''' property on the same product. A product with no property rows drops out through the INNER
    ''' JOINs.
    ''' </summary>
    Private Sub Hledej()
        Try

            'Vytvoření dotazu

            Dim SQL As String = _
                "SELECT      dbo.SKLAD_Produkty.ID AS ID_Produkt, " & _
                "           dbo.SKLAD_Produkty.ID_Nazev, " & _
                "           dbo.SKLAD_Produkty.Kod_Zbozi,  " & _
                "           dbo.std_Vlastnosti_Produkty.ID_Vlastnost AS IDV_1,  " & _
                "           dbo.std_Vlastnosti_Produkty.Hodnota_Text AS HT_1,  " & _
                "           dbo.std_Vlastnosti_Produkty.Hodnota_Cislo AS HC_1,  " & _
                "           std_Vlastnosti_Produkty_1.ID_Vlastnost AS IDV_2,  " & _
                "           std_Vlastnosti_Produkty_1.Hodnota_Text AS HT_2,  " & _
                "           std_Vlastnosti_Produkty_1.Hodnota_Cislo AS HC_2,  " & _
                "           std_Vlastnosti_Produkty_2.ID_Vlastnost AS IDV_3, " & _
                "           std_Vlastnosti_Produkty_2.Hodnota_Text AS HT_3,  " & _
                "           std_Vlastnosti_Produkty_2.Hodnota_Cislo AS HC_3,  " & _
                "           std_Vlastnosti_Produkty_3.ID_Vlastnost AS IDV_4,  " & _
                "           std_Vlastnosti_Produkty_3.Hodnota_Text AS HT_4,  " & _
                "           std_Vlastnosti_Produkty_3.Hodnota_Cislo AS HC_4,  " & _
                "           std_Vlastnosti_Produkty_4.ID_Vlastnost AS IDV_5,  " & _
                "           std_Vlastnosti_Produkty_4.Hodnota_Text AS HT_5,  " & _
                "           std_Vlastnosti_Produkty_4.Hodnota_Cislo AS HC_5 " & _
                "FROM       dbo.SKLAD_Produkty INNER JOIN " & _
                "           dbo.std_Vlastnosti_Produkty ON  " & _
                "           dbo.SKLAD_Produkty.ID = dbo.std_Vlastnosti_Produkty.ID_Produkt  " & _
                "           INNER JOIN " & _
                "           dbo.std_Vlastnosti_Produkty std_Vlastnosti_Produkty_1 ON  " & _
                "           dbo.SKLAD_Produkty.ID = std_Vlastnosti_Produkty_1.ID_Produkt  " & _
                "           INNER JOIN " & _
                "           dbo.std_Vlastnosti_Produkty std_Vlastnosti_Produkty_2 ON  " & _
                "           dbo.SKLAD_Produkty.ID = std_Vlastnosti_Produkty_2.ID_Produkt  " & _
                "           INNER JOIN " & _
                "           dbo.std_Vlastnosti_Produkty std_Vlastnosti_Produkty_3 ON  " & _
                "           dbo.SKLAD_Produkty.ID = std_Vlastnosti_Produkty_3.ID_Produkt  " & _
                "           INNER JOIN " & _
                "           dbo.std_Vlastnosti_Produkty std_Vlastnosti_Produkty_4 ON  " & _
                "           dbo.SKLAD_Produkty.ID = std_Vlastnosti_Produkty_4.ID_Produkt "


            ' Each active slot wraps the query built so far in a derived table (DTBL1 to DTBL5)
            ' with its own WHERE clause, so the conditions combine with AND: a product survives
            ' only if, for every active slot, some property row matches. Slot 1 is innermost.
            ' Inactive slots (-1) add nothing.
            If CboVlastnost_1.SelectedItem.DataValue <> -1 Then
                If NUMERIC_IsNumber(TxtHodnota_1.Text) Then
                    ' Numeric values search a closed range: value 10 with tolerance 0.5 keeps HC
                    ' between 9.5 and 10.5 inclusive. The bounds are written into the SQL as
                    ' invariant-culture text, so the server gets a plain numeric literal.
                    Dim VK As Double = Database.cSysnum(TxtHodnota_1.Text) - nmTolerance_1.Value
                    Dim VH As Double = Database.cSysnum(TxtHodnota_1.Text) + nmTolerance_1.Value
                    SQL = "SELECT * from (" & SQL & ") DTBL1  " & "WHERE  IDV_1=" & CboVlastnost_1.SelectedItem.DataValue & " AND  " & _
                             "       HC_1>=" & VK.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND " & _
                             "       HC_1<=" & VH.ToString(System.Globalization.CultureInfo.InvariantCulture)

                Else
                    ' Non-numeric text is matched with LIKE after doubling single quotes, so % and
                    ' _ typed by the user act as wildcards. Text without them must match the whole
                    ' stored HT value.
                    SQL = "SELECT * from (" & SQL & ") DTBL1 " & "WHERE  IDV_1=" & CboVlastnost_1.SelectedItem.DataValue & " AND  " & _
                          "       HT_1 like '" & Replace(TxtHodnota_1.Text, "'", "''") & "' "

                End If

            End If

            ' Same pattern as slot 1, applied to IDV_2/HT_2/HC_2 over the result of slot 1.
            If CboVlastnost_2.SelectedItem.DataValue <> -1 Then
                If NUMERIC_IsNumber(TxtHodnota_2.Text) Then
                    Dim VK As Double = Database.cSysnum(TxtHodnota_2.Text) - nmTolerance_2.Value
                    Dim VH As Double = Database.cSysnum(TxtHodnota_2.Text) + nmTolerance_2.Value
                    SQL = "SELECT * from (" & SQL & ") DTBL2  " & "WHERE  IDV_2=" & CboVlastnost_2.SelectedItem.DataValue & " AND  " & _
                             "       HC_2>=" & VK.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND " & _
                             "       HC_2<=" & VH.ToString(System.Globalization.CultureInfo.InvariantCulture)
                Else
                    SQL = "SELECT * from (" & SQL & ") DTBL2 " & "WHERE  IDV_2=" & CboVlastnost_2.SelectedItem.DataValue & " AND  " & _
                          "       HT_2 like '" & Replace(TxtHodnota_2.Text, "'", "''") & "' "

                End If

            End If

            If CboVlastnost_3.SelectedItem.DataValue <> -1 Then
                If NUMERIC_IsNumber(TxtHodnota_3.Text) Then
                    Dim VK As Double = Database.cSysnum(TxtHodnota_3.Text) - nmTolerance_3.Value
                    Dim VH As Double = Database.cSysnum(TxtHodnota_3.Text) + nmTolerance_3.Value
                    SQL = "SELECT * from (" & SQL & ") DTBL3  " & "WHERE  IDV_3=" & CboVlastnost_3.SelectedItem.DataValue & " AND  " & _
                             "       HC_3>=" & VK.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND " & _
                             "       HC_3<=" & VH.ToString(System.Globalization.CultureInfo.InvariantCulture)

                Else
                    SQL = "SELECT * from (" & SQL & ") DTBL3 " & "WHERE  IDV_3=" & CboVlastnost_3.SelectedItem.DataValue & " AND  " & _
                          "       HT_3 like '" & Replace(TxtHodnota_3.Text, "'", "''") & "' "

                End If

            End If

            If CboVlastnost_4.SelectedItem.DataValue <> -1 Then
                If NUMERIC_IsNumber(TxtHodnota_4.Text) Then
                    Dim VK As Double = Database.cSysnum(TxtHodnota_4.Text) - nmTolerance_4.Value
                    Dim VH As Double = Database.cSysnum(TxtHodnota_4.Text) + nmTolerance_4.Value
                    SQL = "SELECT * from (" & SQL & ") DTBL4  " & "WHERE  IDV_4=" & CboVlastnost_4.SelectedItem.DataValue & " AND  " & _
                             "       HC_4>=" & VK.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND " & _
                             "       HC_4<=" & VH.ToString(System.Globalization.CultureInfo.InvariantCulture)
                Else
                    SQL = "SELECT * from (" & SQL & ") DTBL4 " & "WHERE  IDV_4=" & CboVlastnost_4.SelectedItem.DataValue & " AND  " & _
                          "       HT_4 like '" & Replace(TxtHodnota_4.Text, "'", "''") & "' "

                End If

            End If

            If CboVlastnost_5.SelectedItem.DataValue <> -1 Then
                If NUMERIC_IsNumber(TxtHodnota_5.Text) Then
                    Dim VK As Double = Database.cSysnum(TxtHodnota_5.Text) - nmTolerance_5.Value
                    Dim VH As Double = Database.cSysnum(TxtHodnota_5.Text) + nmTolerance_5.Value


                    SQL = "SELECT * from (" & SQL & ") DTBL5  " & "WHERE  IDV_5=" & CboVlastnost_5.SelectedItem.DataValue & " AND  " & _
                             "       HC_5>=" & VK.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND " & _
                             "       HC_5<=" & VH.ToString(System.Globalization.CultureInfo.InvariantCulture)
                Else
                    SQL = "SELECT * from (" & SQL & ") DTBL5 " & "WHERE  IDV_5=" & CboVlastnost_5.SelectedItem.DataValue & " AND  " & _
                          "       HT_5 like '" & Replace(TxtHodnota_5.Text, "'", "''") & "' "

                End If

            End If



            ' GROUP BY collapses the many cross-product rows of each product to one row. The LEFT
            ' OUTER JOIN adds the name from SKLAD_CIS_Nazvy and keeps products with no matching
            ' name, leaving Nazev null.
            SQL = "SELECT ID_Produkt,ID_Nazev,Kod_Zbozi, SKLAD_CIS_Nazvy.Nazev from (SELECT ID_Produkt,ID_Nazev, Kod_Zbozi from (" & SQL & ") DTBLRESULT GROUP BY ID_Produkt,ID_Nazev,Kod_Zbozi ) DTBLJ LEFT OUTER JOIN" & _
                 "       SKLAD_CIS_Nazvy ON ID_Nazev = SKLAD_CIS_Nazvy.ID "


            Dim DS As New DataSet
            Dim DA As New SqlClient.SqlDataAdapter(SQL, Database.Connection)

            DA.Fill(DS, "Tbl1")
            ' Removes the property columns added by the previous search before rebinding, so the
            ' column count read into BoudCols covers only the query's columns.
            Grd.DisplayLayout.Bands(0).Columns.ClearUnbound()
            Grd.SetDataBinding(DS, "Tbl1")

            Database.Close(DA)
            BoudCols = Grd.DisplayLayout.Bands(0).Columns.Count

            ' Order matters: BoudCols must be set first, CreatePropertyColumns appends columns
            ' after it, and GetPropertyValues fills only those appended columns.
            CreatePropertyColumns()
            GetPropertyValues()

        Catch ex As Exception
            ' Any failure while building, running or filling is passed to the shared error handler
            ' together with this method's identity.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try


    End Sub

    ''' <summary>
    ''' Adds one unbound string column per property of the selected assortment, not only per
    ''' searched property. The loop starts at 1 to skip the placeholder.
    ''' </summary>
    Private Sub CreatePropertyColumns()
        'Vytvoření sloupců vlastností

        For I = 1 To CboVlastnost_1.Items.Count - 1

            ' The key is "VLS_" plus the property ID, so each property gets its own key.
            ' Column.Tag keeps the ID for GetPropertyValues.
            Dim COL As UltraGridColumn = Grd.DisplayLayout.Bands(0).Columns.Add("VLS_" & CboVlastnost_1.Items(I).DataValue, CboVlastnost_1.Items(I).DisplayText)
            COL.Tag = CboVlastnost_1.Items(I).DataValue
            ' String type, because cells hold the value text joined with the unit, e.g. "12.5 mm".
            COL.DataType = GetType(String)
            COL.CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right




            ' The unit abbreviation is fetched once per column and stored in Header.Tag, so
            ' GetPropertyValues does not look it up again for every row.
            COL.Header.Tag = GetMernaJednotka(COL.Tag)

        Next


    End Sub
    ''' <summary>
    ''' Fills every property cell of every result row with its value and unit. It issues one
    ''' database query per cell, so 50 rows with 8 properties cost 400 queries. Progress is raised
    ''' once per row.
    ''' </summary>
    Private Sub GetPropertyValues()

        For R = 0 To Grd.Rows.Count - 1

            ' Starts at BoudCols so that only the unbound property columns are filled, never the
            ' query's own columns.
            For C = BoudCols To Grd.DisplayLayout.Bands(0).Columns.Count - 1
                Dim IDProduct As Integer = Grd.Rows(R).Cells("ID_Produkt").Value
                Dim IDProperty As Integer = Val(Grd.DisplayLayout.Bands(0).Columns(C).Tag)
                Dim MernaJad As String = Grd.DisplayLayout.Bands(0).Columns(C).Header.Tag

                Dim TXTVal As String = GetPropertyValue(IDProduct, IDProperty)

                ' Trim removes the joining space when one side is empty: a missing value with unit
                ' "mm" shows "mm", and a missing value with no unit shows an empty cell.
                Grd.Rows(R).Cells(C).Value = Trim(TXTVal & " " & MernaJad)
            Next
            MainForm.GetNew.RaiseProgress(Grd.Rows.Count, R, "Hledání podle vlastností (" & CboPodskupiny.SelectedItem.DisplayText & ")")
        Next
        MainForm.GetNew.RaiseProgress()

    End Sub

    ''' <summary>
    ''' Returns the trimmed Hodnota_Text of the first CROSS_Vlastnosti row with ID_Produkt_Typ=1 for
    ''' this product and property, or "" when there is none. The displayed values therefore come
    ''' from CROSS_Vlastnosti, while the search filters on std_Vlastnosti_Produkty.
    ''' </summary>
    Private Function GetPropertyValue(ByVal IDProdukt As Integer, ByVal IDVlastnost As Integer) As String
        Dim RST As New ADODB.Recordset

        RST.Open("SELECT * from CROSS_Vlastnosti WHERE " & _
                 "     ID_Produkt_Typ=1 AND " & _
                 "           ID_Produkt=" & IDProdukt & " AND " & _
                 "           ID_Vlastnost=" & IDVlastnost, mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not RST.EOF Then
            GetPropertyValue = Trim(RST("Hodnota_Text").Value & "")
        Else
            GetPropertyValue = ""
        End If
        RST.Close()
        RST = Nothing
    End Function

    ''' <summary>
    ''' Sets up horizontal bands, row-select clicking without row selectors, and light grey borders.
    ''' Errors are swallowed, for example when a band has fewer than two columns.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.ViewStyleBand = ViewStyleBand.Horizontal
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Override.RowAppearance.BorderColor = Color.LightGray

            ' Columns 0 and 1 are ID_Produkt and ID_Nazev by the query's column order, so
            ' Kod_Zbozi, Nazev and the property columns stay visible. Reordering the final SELECT
            ' would hide other columns.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Slot 1 drives the cascade. Choosing the placeholder clears and disables this slot's inputs
    ''' and resets slot 2 to its placeholder, and choosing a real property enables the inputs, shows
    ''' its unit and opens slot 2.
    ''' </summary>
    Private Sub CboVlastnost_1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboVlastnost_1.ValueChanged
        Try


            If CboVlastnost_1.SelectedItem.DataValue = -1 Then
                ' If resetting slot 2 changes its value, its own handler runs and resets slot 3 in
                ' turn, so clearing slot 1 can ripple down to slot 5.
                CboVlastnost_2.SelectedIndex = 0
                CboVlastnost_2.Enabled = False
                TxtHodnota_1.Text = ""
                LblMJ_1.Text = "---"
                nmTolerance_1.Value = 0
                TxtHodnota_1.Enabled = False
                nmTolerance_1.Enabled = False
            Else
                ' The tolerance is enabled here regardless of the text. TxtHodnota_1_ValueChanged
                ' disables it again as soon as the text is not numeric.
                TxtHodnota_1.Enabled = True
                nmTolerance_1.Enabled = True
                LblMJ_1.Text = GetMernaJednotka(CInt(CboVlastnost_1.SelectedItem.DataValue))
                CboVlastnost_2.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same cascade as slot 1, one level down: it controls slot 3.
    ''' </summary>
    Private Sub CboVlastnost_2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboVlastnost_2.ValueChanged
        Try
            If CboVlastnost_2.SelectedItem.DataValue = -1 Then
                CboVlastnost_3.SelectedIndex = 0
                CboVlastnost_3.Enabled = False
                TxtHodnota_2.Text = ""
                LblMJ_2.Text = "---"
                nmTolerance_2.Value = 0
                TxtHodnota_2.Enabled = False
                nmTolerance_2.Enabled = False

            Else
                TxtHodnota_2.Enabled = True
                nmTolerance_2.Enabled = True
                LblMJ_2.Text = GetMernaJednotka(CInt(CboVlastnost_2.SelectedItem.DataValue))
                CboVlastnost_3.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CboVlastnost_3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboVlastnost_3.ValueChanged
        Try
            If CboVlastnost_3.SelectedItem.DataValue = -1 Then
                CboVlastnost_4.SelectedIndex = 0
                CboVlastnost_4.Enabled = False
                TxtHodnota_3.Text = ""
                LblMJ_3.Text = "---"
                nmTolerance_3.Value = 0
                TxtHodnota_3.Enabled = False
                nmTolerance_3.Enabled = False
            Else
                TxtHodnota_3.Enabled = True
                nmTolerance_3.Enabled = True
                LblMJ_3.Text = GetMernaJednotka(CInt(CboVlastnost_3.SelectedItem.DataValue))
                CboVlastnost_4.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub CboVlastnost_4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboVlastnost_4.ValueChanged
        Try
            If CboVlastnost_4.SelectedItem.DataValue = -1 Then
                CboVlastnost_5.SelectedIndex = 0
                CboVlastnost_5.Enabled = False
                TxtHodnota_4.Text = ""
                LblMJ_4.Text = "---"
                nmTolerance_4.Value = 0
                TxtHodnota_4.Enabled = False
                nmTolerance_4.Enabled = False

            Else
                TxtHodnota_4.Enabled = True
                nmTolerance_4.Enabled = True
                LblMJ_4.Text = GetMernaJednotka(CInt(CboVlastnost_4.SelectedItem.DataValue))
                CboVlastnost_5.Enabled = True
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The last slot has no successor, so it only toggles its own value, tolerance and unit label.
    ''' </summary>
    Private Sub CboVlastnost_5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboVlastnost_5.ValueChanged
        Try
            If CboVlastnost_5.SelectedItem.DataValue = -1 Then
                TxtHodnota_5.Text = ""
                LblMJ_5.Text = "---"
                nmTolerance_5.Value = 0
                TxtHodnota_5.Enabled = False
                nmTolerance_5.Enabled = False

            Else
                TxtHodnota_5.Enabled = True
                nmTolerance_5.Enabled = True
                LblMJ_5.Text = GetMernaJednotka(CInt(CboVlastnost_5.SelectedItem.DataValue))

            End If
        Catch ex As Exception

        End Try
    End Sub



    ''' <summary>
    ''' Tolerance applies only to numeric values, so it is enabled only when the text parses as a
    ''' number. Otherwise it is disabled and set back to 0, matching Hledej, which uses the
    ''' tolerance only in the numeric branch.
    ''' </summary>
    Private Sub TxtHodnota_1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHodnota_1.ValueChanged
        If TxtHodnota_1.Text <> "" And NUMERIC_IsNumber(TxtHodnota_1.Text) Then
            nmTolerance_1.Enabled = True
        Else
            nmTolerance_1.Enabled = False
            nmTolerance_1.Value = 0
        End If
    End Sub
    Private Sub TxtHodnota_2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHodnota_2.ValueChanged
        If TxtHodnota_2.Text <> "" And NUMERIC_IsNumber(TxtHodnota_2.Text) Then
            nmTolerance_2.Enabled = True
        Else
            nmTolerance_2.Enabled = False
            nmTolerance_2.Value = 0
        End If
    End Sub
    Private Sub TxtHodnota_3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHodnota_3.ValueChanged
        If TxtHodnota_3.Text <> "" And NUMERIC_IsNumber(TxtHodnota_3.Text) Then
            nmTolerance_3.Enabled = True
        Else
            nmTolerance_3.Enabled = False
            nmTolerance_3.Value = 0
        End If
    End Sub
    Private Sub TxtHodnota_4_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHodnota_4.ValueChanged
        If TxtHodnota_4.Text <> "" And NUMERIC_IsNumber(TxtHodnota_4.Text) Then
            nmTolerance_4.Enabled = True
        Else
            nmTolerance_4.Enabled = False
            nmTolerance_4.Value = 0
        End If
    End Sub
    Private Sub TxtHodnota_5_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtHodnota_5.ValueChanged
        If TxtHodnota_5.Text <> "" And NUMERIC_IsNumber(TxtHodnota_5.Text) Then
            nmTolerance_5.Enabled = True
        Else
            nmTolerance_5.Enabled = False
            nmTolerance_5.Value = 0
        End If
    End Sub

    ''' <summary>
    ''' Selects the whole content on focus so that typing replaces the previous value. The same
    ''' holds for every TxtHodnota and nmTolerance GotFocus handler below.
    ''' </summary>
    Private Sub TxtHodnota_1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHodnota_1.GotFocus
        Try
            TxtHodnota_1.SelectAll()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub TxtHodnota_2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHodnota_2.GotFocus
        Try
            TxtHodnota_2.SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TxtHodnota_3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHodnota_3.GotFocus
        Try
            TxtHodnota_3.SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TxtHodnota_4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHodnota_4.GotFocus
        Try
            TxtHodnota_4.SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub TxtHodnota_5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtHodnota_5.GotFocus
        Try
            TxtHodnota_5.SelectAll()
        Catch ex As Exception

        End Try
    End Sub


    Private Sub nmTolerance_1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmTolerance_1.GotFocus
        Try
            nmTolerance_1.SelectAll()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub nmTolerance_2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmTolerance_2.GotFocus
        Try
            nmTolerance_2.SelectAll()
        Catch ex As Exception

        End Try

    End Sub
    Private Sub nmTolerance_3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmTolerance_3.GotFocus
        Try
            nmTolerance_3.SelectAll()
        Catch ex As Exception

        End Try
    End Sub
    Private Sub nmTolerance_4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmTolerance_4.GotFocus
        Try
            nmTolerance_4.SelectAll()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub nmTolerance_5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmTolerance_5.GotFocus
        Try
            nmTolerance_5.SelectAll()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Returns False at the first failing check after showing a message and focusing the offending
    ''' control. Slot 1 must hold a property, and every active slot must have a non-blank value
    ''' (whitespace-only counts as blank).
    ''' </summary>
    Private Function ValidateFind() As Boolean
        If CboVlastnost_1.SelectedItem.DataValue = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrána žádná vlastnost.", MsgBoxStyle.Information, Nothing, "")
            CboVlastnost_1.Focus()
            Return False
        End If


        ' The first check above already guarantees slot 1 is active, so only its value is in
        ' question here.
        If CboVlastnost_1.SelectedItem.DataValue <> -1 And Trim(TxtHodnota_1.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro vlastnost : " & CboVlastnost_1.SelectedItem.DisplayText & " není zadána hodnota.", MsgBoxStyle.Information, Nothing, "")
            TxtHodnota_1.Focus()
            Return False
        End If

        If CboVlastnost_2.SelectedItem.DataValue <> -1 And Trim(TxtHodnota_2.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro vlastnost : " & CboVlastnost_2.SelectedItem.DisplayText & " není zadána hodnota.", MsgBoxStyle.Information, Nothing, "")
            TxtHodnota_2.Focus()
            Return False
        End If

        If CboVlastnost_3.SelectedItem.DataValue <> -1 And Trim(TxtHodnota_3.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro vlastnost : " & CboVlastnost_3.SelectedItem.DisplayText & " není zadána hodnota.", MsgBoxStyle.Information, Nothing, "")
            TxtHodnota_3.Focus()
            Return False
        End If

        If CboVlastnost_4.SelectedItem.DataValue <> -1 And Trim(TxtHodnota_4.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro vlastnost : " & CboVlastnost_4.SelectedItem.DisplayText & " není zadána hodnota.", MsgBoxStyle.Information, Nothing, "")
            TxtHodnota_4.Focus()
            Return False
        End If

        If CboVlastnost_5.SelectedItem.DataValue <> -1 And Trim(TxtHodnota_5.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro vlastnost : " & CboVlastnost_5.SelectedItem.DisplayText & " není zadána hodnota.", MsgBoxStyle.Information, Nothing, "")
            TxtHodnota_5.Focus()
            Return False
        End If

        Return True


    End Function

    ''' <summary>
    ''' Looks up the property's ID_MernaJadnotka and returns that unit's Zkratka from
    ''' Ciselnik.GetItem. It returns "" when the property is not found or has no unit.
    ''' </summary>
    Private Function GetMernaJednotka(ByVal IDVlastnost As Integer) As String
        Dim RST As New ADODB.Recordset
        Dim IDMJ As Integer = -1
        RST.Open("SELECT * from SKLAD_CIS_Vlastnosti where ID=" & IDVlastnost, mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not RST.EOF Then
            ' Val turns a null or empty field into 0, which the IDMJ > 0 test below treats as "no
            ' unit".
            IDMJ = Val(RST("ID_MernaJadnotka").Value & "")
        End If
        RST.Close()
        RST = Nothing

        If IDMJ > 0 Then
            Return Ciselnik.GetItem(IDMJ, Ciselnik.Upper.Zkratka)
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Tests whether CDbl can convert the text under the current culture. Empty text and anything
    ''' that fails conversion give False, and this result decides whether Hledej uses a numeric
    ''' range or a LIKE match.
    ''' </summary>
    Function NUMERIC_IsNumber(ByVal Num As String) As Boolean
        Try
            Dim X As Double = CDbl(Num)
            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Only the "Edit" tool key is handled, and all other tools are ignored.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick


        Select Case e.Tool.Key
            Case "Edit"
                Me.Edit()
        End Select

    End Sub

    ''' <summary>
    ''' Opens the product of the first selected grid row. With no selection the exception is
    ''' swallowed and nothing opens.
    ''' </summary>
    Public Sub Edit()
        Try
            Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
        Catch ex As Exception

        End Try

    End Sub
    Private Sub BtnHledat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHledat.Click
        If Me.ValidateFind = True Then Me.Hledej()
    End Sub

    ''' <summary>
    ''' Opens the product only when the double-click landed on a data row, not on a header,
    ''' scrollbar or empty area.
    ''' </summary>
    Private Sub Grd_DoubleClick(sender As Object, e As EventArgs) Handles Grd.DoubleClick
        Dim G As UltraGrid = CType(sender, UltraGrid)
        ' LastElementEntered is the innermost UI element under the mouse, usually a cell or text
        ' element inside the row.
        Dim E2 = CType(G.DisplayLayout.UIElement, Infragistics.Win.ControlUIElementBase).LastElementEntered

        ' If not on top of row, exit
        Dim r As RowUIElement
        ' Walks up the element tree to the enclosing RowUIElement. No such ancestor means the
        ' click was outside any row.
        If Not (TypeOf E2 Is RowUIElement) Then
            r = CType(E2.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If r Is Nothing Then
                ' Not on a row, exit this function
                Exit Sub
            End If
        Else
            r = E2
        End If
        ' Edit works on the grid's selected rows rather than on r, relying on the RowSelect click
        ' action set in Grd_InitializeLayout.
        Edit()
    End Sub
End Class
