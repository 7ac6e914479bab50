' Searches OEM number records in the database for text the caller supplies and lists the matches
' in an Infragistics grid, one row per OEM-to-product connection. Nacist(text, method) stores the
' text, resets both parts controls and calls the parameterless Nacist, which builds the LIKE
' patterns, fills and binds the grid, then styles its columns. Binding fires InitializeLayout and
' InitializeRow. Selecting a single row then feeds the OEM and product IDs into the two parts
' controls. Basket requests from the grid button and from both parts controls surface through
' ToBasket and ToBasketGroup, and toolbar Delete and Refresh rerun the last search with the stored
' text and method.
Imports Core.NETCore
Imports System.Data.SqlClient

Imports Infragistics.Win


Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid

Public Class ctlCrossSearchInterface

    Public Loaded As Boolean = False
    Dim iRozsah As Partneri.Enums.RozsahHledani = -1
    ''' <summary>
    ''' Default used when the parameterless Nacist runs before the overload has stored a method;
    ''' with the empty stored text the pattern becomes "%%".
    ''' </summary>
    Dim iMetodaHledani As Core.Enums.MetodaHledani = Core.Enums.MetodaHledani.Contains
    ''' <summary>
    ''' Holds the normalized search text, while the next field keeps the text as typed, so a query
    ''' matches OEM numbers stored in either form.
    ''' </summary>
    Dim iHledanyText As String = ""
    Dim iHledanyTextPuvodni As String = ""

    Public Sub Nacist(ByVal HledanyText As String, ByVal Metoda As Core.Enums.MetodaHledani)

        ' Removes commas, spaces, periods, hyphens and underscores, then trims; for example "AB-12
        ' 34.5" becomes "AB12345".
        iHledanyText = Trim(Replace(Replace(Replace(Replace(Replace(HledanyText, ",", ""), " ", ""), ".", ""), "-", ""), "_", "") & "")
        ' Appending "" turns a Nothing argument into an empty string before trimming.
        iHledanyTextPuvodni = Trim(HledanyText & "")

        iMetodaHledani = Metoda

        ' Both parts controls get -1 before the query runs; they only receive real IDs once a grid
        ' row is selected.
        CtlCrossSearchInterfaceParts2.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vlastni, -1)
        CtlCrossSearchInterfaceParts1.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vlastni, -1)
        Nacist()


    End Sub

    Public Sub Nacist()

        ' DoEvents on either side of the cursor change lets the wait cursor paint before the query
        ' blocks the UI thread.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try


        
            Dim SqlString2 As String = ""

            ' Every join is LEFT, starting from CROSS_Oem, so OEM numbers with no connection still
            ' appear with null product columns, and an OEM with several connections appears once
            ' per connection. Arrow and BasketButton are empty placeholder columns for the row
            ' image and basket button. The order of the first five columns matters because
            ' InitializeLayout hides columns by position.
            SqlString2 = "SELECT      CROSS_Connection.ID as IDConnection,                " & _
                                    "CROSS_Oem.ID,            " & _
                                    "SKLAD_Produkty.ID as ID_Skupina ,            " & _
                                    "CROSS_Oem.OEM_Cislo_EX1 ,            " & _
                                    "CROSS_Oem.OEM_Cislo_EX2 ,            " & _
                                    "CROSS_Oem.Oem_Cislo,            " & _
                                    "CROSS_Oem.Nazev_2 as NazevOem,            " & _
                                    "CROSS_Vyrobci.Nazev as Vyrobce ,            " & _
                                    "'' as Arrow ,            " & _
                                    "SKLAD_Produkty.Kod_Zbozi,            " & _
                                    "SKLAD_Produkty.TecDoc_BrandName as ZnackaSkupina ,            " & _
                                    "NazvySkupina.Nazev as NazevSkupina,            " & _
                                    "SKLAD_CIS_Sortimenty.Nazev as Sortiment ,            " & _
                                    "'' as BasketButton " & _
                            "FROM       CROSS_Oem with (nolock)             LEFT JOIN            " & _
                                        "CROSS_Vyrobci with (nolock) ON CROSS_Oem.ID_Vyrobce=CROSS_Vyrobci.ID            LEFT JOIN            " & _
                                        "CROSS_Connection  ON CROSS_Connection.ID_Oem=CROSS_Oem.ID            LEFT JOIN            " & _
                                        "SKLAD_Produkty with (nolock) ON CROSS_Connection.ID_Produkt=SKLAD_Produkty.ID            LEFT JOIN            " & _
                                        "SKLAD_CIS_Nazvy NazvySkupina with (nolock) ON SKLAD_Produkty.ID_Nazev=NazvySkupina.ID            LEFT JOIN            " & _
                                        "SKLAD_CIS_Sortimenty with (nolock) ON NazvySkupina.ID_Sortiment=SKLAD_CIS_Sortimenty.ID              "

            Dim HTxt As String = ""
            Dim HTxtPuv As String = ""

            ' Builds two patterns, one from each stored text; for "AB12", Contains gives "%AB12%",
            ' Contains_Beginning gives "%AB12", and Contains_Ending gives "AB12%". Any other
            ' method value leaves both patterns empty, so only empty OEM columns would match.
            Select Case iMetodaHledani
                Case Core.Enums.MetodaHledani.Contains
                    HTxt = "%" & iHledanyText & "%"
                    HTxtPuv = "%" & iHledanyTextPuvodni & "%"

                Case Core.Enums.MetodaHledani.Contains_Beginning
                    HTxt = "%" & iHledanyText
                    HTxtPuv = "%" & iHledanyTextPuvodni

                Case Core.Enums.MetodaHledani.Exactly
                    HTxt = iHledanyText
                    HTxtPuv = iHledanyTextPuvodni

                Case Core.Enums.MetodaHledani.Contains_Ending
                    HTxt = iHledanyText & "%"
                    HTxtPuv = iHledanyTextPuvodni & "%"


            End Select

            ' The join is wrapped in a derived table so the filter can use its columns directly.
            ' Only OEM_Cislo and OEM_Cislo_EX1 are compared, each against both patterns. The text
            ' goes in as parameters, not concatenated. An underscore kept in the as-typed text
            ' acts as LIKE's single-character wildcard.
            SqlString2 = "SELECT * FROM (" & SqlString2 & ") DTBL WHERE OEM_Cislo like @HTxt OR OEM_Cislo_EX1 Like @HTxt OR OEM_Cislo Like @HTxtPuv OR OEM_Cislo_EX1 Like @HTxtPuv "

            SqlString2 = SqlString2 & "  ORDER BY Oem_Cislo "

            
            Dim SDA2 As SqlDataAdapter = New SqlDataAdapter(SqlString2, Database.Connection)
            SDA2.SelectCommand.Parameters.AddWithValue("@HTxt", HTxt)
            SDA2.SelectCommand.Parameters.AddWithValue("@HTxtPuv", HTxtPuv)
            Dim ds As DataSet = New DataSet
            SDA2.Fill(ds, "Tbl")
            ' Binding raises the grid's InitializeLayout and InitializeRow handlers, which hide
            ' the key columns, set captions and decide per row whether the arrow and basket button
            ' show.
            Grd.SetDataBinding(ds, "Tbl")

            Database.Close(SDA2)


            ' Auto-resizing sizes columns to their content, which would also resize the two
            ' 30-pixel placeholder columns, so their width is set again and locked right after.
            Grd.DisplayLayout.PerformAutoResizeColumns(False, PerformAutoSizeType.None)

            Grd.DisplayLayout.Bands(0).Columns("Arrow").Width = 30
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").Width = 30

            Grd.DisplayLayout.Bands(0).Columns("Arrow").LockedWidth = True
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").LockedWidth = True


            Grd.DisplayLayout.Bands(0).Columns("BasketButton").Style = ColumnStyle.Button

            ' Always shows the button without first activating the cell; InitializeRow still hides
            ' it on rows without a product.
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").CellAppearance.Cursor = Cursors.Hand
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").CellButtonAppearance.Image = My.Resources.ToBasket
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").CellButtonAppearance.ImageHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").CellButtonAppearance.ImageVAlign = VAlign.Middle


            Set_Tlacitka()

        Catch ex As Exception

            ' The code after the Try runs in both the success and the error case, so the cursor is
            ' always restored.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub


#Region "Interface"

    ''' <summary>
    ''' Raised with a product ID, from the grid's basket button or relayed from either parts
    ''' control.
    ''' </summary>
    Public Event ToBasket(ByVal IDSkupina As Integer)
    ''' <summary>
    ''' Only relayed from the parts controls; the grid itself never raises it.
    ''' </summary>
    Public Event ToBasketGroup(ByVal IDSkupin As List(Of Integer))

    ''' <summary>
    ''' Only a single-row selection updates the parts controls; an extended multi-row selection
    ''' leaves them showing the previous row.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange

        If Grd.Selected.Rows.Count = 1 Then
            CtlCrossSearchInterfaceParts1.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vyrobce, Grd.Selected.Rows(0).Cells("ID").Value)

            ' Appending "" turns a DBNull ID into an empty string, which Val reads as 0, so rows
            ' without a connected product send -1 to the second parts control.
            If Val(Grd.Selected.Rows(0).Cells("ID_Skupina").Value & "") > 0 Then
                CtlCrossSearchInterfaceParts2.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vlastni, Grd.Selected.Rows(0).Cells("ID_Skupina").Value)
            Else
                CtlCrossSearchInterfaceParts2.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vlastni, -1)
            End If


        End If

    End Sub

    ''' <summary>
    ''' Only BasketButton is styled as a button, so this raises ToBasket with the clicked row's
    ''' product ID.
    ''' </summary>
    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton

        RaiseEvent ToBasket(e.Cell.Row.Cells("ID_Skupina").Value)

    End Sub

    ''' <summary>
    ''' Sets multi-column header sorting, cell selection on click and extended (Ctrl/Shift) row
    ''' selection for every new binding.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Override.CellClickAction = CellClickAction.CellSelect
            e.Layout.Override.SelectTypeRow = SelectType.Extended
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            
            ' By the SELECT order, positions 0 to 4 are IDConnection, ID, ID_Skupina,
            ' OEM_Cislo_EX1 and OEM_Cislo_EX2. Reordering the query changes what is hidden, while
            ' the code still reads these values by name.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True

            Grd.DisplayLayout.Bands(0).Columns("Oem_Cislo").Header.Caption = Translator.LocalizedString(1)
            Grd.DisplayLayout.Bands(0).Columns("NazevOem").Header.Caption = Translator.LocalizedString(2)
            Grd.DisplayLayout.Bands(0).Columns("Vyrobce").Header.Caption = Translator.LocalizedString(3)
            Grd.DisplayLayout.Bands(0).Columns("Arrow").Header.Caption = ""
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(4)
            Grd.DisplayLayout.Bands(0).Columns("ZnackaSkupina").Header.Caption = Translator.LocalizedString(5)
            Grd.DisplayLayout.Bands(0).Columns("NazevSkupina").Header.Caption = Translator.LocalizedString(6)
            Grd.DisplayLayout.Bands(0).Columns("Sortiment").Header.Caption = Translator.LocalizedString(7)
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").Header.Caption = ""

            Grd.DisplayLayout.Bands(0).Columns("Oem_Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
            Grd.DisplayLayout.Bands(0).Columns("Oem_Cislo").CellAppearance.FontData.Name = "Tahoma"
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Tahoma"

            ' Nacist repeats these widths because its auto-resize runs after this handler.
            Grd.DisplayLayout.Bands(0).Columns("Arrow").Width = 30
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").Width = 30

            Grd.DisplayLayout.Bands(0).Columns("Arrow").LockedWidth = True
            Grd.DisplayLayout.Bands(0).Columns("BasketButton").LockedWidth = True

        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try


    End Sub

    ''' <summary>
    ''' Runs for each bound row; a product ID above 0 (DBNull counts as 0) shows the arrow image and
    ''' the basket button, and any other value hides the button.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        If Val(e.Row.Cells("ID_Skupina").Value & "") > 0 Then
            e.Row.Cells("Arrow").Appearance.Image = My.Resources.arrowRight
            e.Row.Cells("Arrow").Appearance.ImageHAlign = HAlign.Center
            e.Row.Cells("Arrow").Appearance.ImageVAlign = VAlign.Middle
            e.Row.Cells("BasketButton").Hidden = False
        Else
            e.Row.Cells("BasketButton").Hidden = True
        End If

    End Sub

    Private Sub Set_Tlacitka()

    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick


        Try

            Select Case e.Tool.Key


                Case "Add"
                    ' Add opens the editor without an ID; the grid is not reloaded afterwards
                    ' here.
                    Prevodniky.Cross.GetNew.Add()

                Case "Edit"

                    ' Edit opens the OEM record by ID, not the connection. With no row selected,
                    ' the index throws and the Catch reports the error to the user.
                    Prevodniky.Cross.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID").Value))


                Case "Delete"

                    ' Deletes the connection row, not the OEM record, and reloads the grid only
                    ' when the call returns True.
                    Dim ret As Boolean = Prevodniky.Cross.DeleteConnection(Val(Grd.Selected.Rows(0).Cells("IDConnection").Value))
                    If ret Then Nacist()


                Case "Export"
                    ' The export runs only after this access check passes.
                    If Users.AccessRightManager.OveritOpravneni(225) = False Then Exit Sub

                    Exporting.DataExporter.ExportGrid(Grd)

                Case "Refresh"
                    ' Reruns the last search with the stored text and method.
                    Nacist()

            End Select

        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try


    End Sub
#End Region

    ''' <summary>
    ''' Uses the element last entered by the mouse to check that the double-click landed on a row or
    ''' inside one; clicks elsewhere, such as on a header, exit without doing anything.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim Grid As UltraGrid = sender
        Dim LastToolTip As UIElement = Grid.DisplayLayout.UIElement.LastElementEntered
        Dim ActiveRow As RowUIElement
        If TypeOf LastToolTip Is RowUIElement Then

            ActiveRow = LastToolTip
        Else
            ActiveRow = LastToolTip.GetAncestor(GetType(RowUIElement))
            If ActiveRow Is Nothing Then
                Exit Sub
            End If
        End If
        ' Exceptions here are caught and ignored, so a failed open shows no error, unlike the
        ' toolbar actions.
        Try


            If Grd.Selected.Rows.Count > 0 Then

                ' Opens the first selected row's OEM record by ID, the same record the toolbar
                ' Edit opens.
                Prevodniky.Cross.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID").Value))

            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Passes the parts controls' basket events on to this control's host unchanged.
    ''' </summary>
    Private Sub CtlCrossSearchInterfaceParts1_ToBasket(ByVal IDSkupina As Integer) Handles CtlCrossSearchInterfaceParts1.ToBasket
        RaiseEvent ToBasket(IDSkupina)
    End Sub

    Private Sub CtlCrossSearchInterfaceParts1_ToBasketGroup(ByVal GroupIDs As System.Collections.Generic.List(Of Integer)) Handles CtlCrossSearchInterfaceParts1.ToBasketGroup
        RaiseEvent ToBasketGroup(GroupIDs)
    End Sub

    Private Sub CtlCrossSearchInterfaceParts2_ToBasket(ByVal IDSkupina As Integer) Handles CtlCrossSearchInterfaceParts2.ToBasket
        RaiseEvent ToBasket(IDSkupina)
    End Sub

    Private Sub CtlCrossSearchInterfaceParts2_ToBasketGroup(ByVal GroupIDs As System.Collections.Generic.List(Of Integer)) Handles CtlCrossSearchInterfaceParts2.ToBasketGroup
        RaiseEvent ToBasketGroup(GroupIDs)
    End Sub


    Private Sub Grd_BeforeCellActivate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableCellEventArgs) Handles Grd.BeforeCellActivate

    End Sub
End Class
