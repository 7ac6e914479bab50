''' <summary>
''' Shows, for one delivery note, the documents linked to it, with each document's date, number,
''' item count, amount and currency. When the form loads, Nacist builds a query from the stored
''' delivery-note ID, loads it into Grd and raises OnLoadItems with the row count. Grd's layout
''' handler then hides the key columns and shows the note as preview text under each row. Editing a
''' row opens the linked document through its ID_Doklad value.
''' </summary>
Public Class frmDeliveryNotesInvoices
    Public iReadOnly As Boolean = False
    ''' <summary>
    ''' Holds -1 until the constructor replaces it with the caller's delivery-note ID. Nacist
    ''' appends this number to its WHERE clause.
    ''' </summary>
    Private iIDDodaciList As Integer = -1
    ''' <summary>
    ''' Carries the grid's row count after each load, so a host can show how many linked documents
    ''' there are.
    ''' </summary>
    Public Event OnLoadItems(ByVal Items As Integer)
    Public Event OdEdit()
    ''' <summary>
    ''' Loading runs when the form loads, so a caller can attach an OnLoadItems handler after
    ''' construction.
    ''' </summary>
    Public Sub New(ByVal IDDodaciList As Integer)
        InitializeComponent()
        iIDDodaciList = IDDodaciList
    End Sub

    Private Sub frmDeliveryNotesInvoices_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            Dim iSQLZ As String
            ' Returns one row per link record for this delivery note. The LEFT JOINs keep a link
            ' row even when its document, items or currency are absent; those columns are then
            ' null. The subquery groups DOKLADY_Polozky by document and delivery note. Pocet and
            ' Castka therefore cover only the items that belong to both. For example, a document
            ' with 5 items, 3 of them on this note, shows Pocet 3. The first three selected
            ' columns must stay ID, ID_Doklad and ID_DodaciList, because the layout handler hides
            ' them by position.
            iSQLZ = "SELECT      DOKLADY_VAZBY_DodaciListy.ID,            DOKLADY_VAZBY_DodaciListy.ID_Doklad,             DOKLADY_VAZBY_DodaciListy.ID_DodaciList,             DOKLADY.Datum,              DOKLADY.Cislo_Dokladu ,             DOKLADY_VAZBY_DodaciListy.Poznamka,  " & _
                vbTab & vbTab & vbTab & "Polozky.Pocet , " & _
                vbTab & vbTab & vbTab & "Polozky.Castka, " & _
                vbTab & vbTab & vbTab & "Meny.Val_2 as Mena FROM       DOKLADY_VAZBY_DodaciListy with (nolock)            LEFT OUTER JOIN            DOKLADY with (nolock) ON DOKLADY_VAZBY_DodaciListy.ID_Doklad=DOKLADY.ID " & _
                vbTab & vbTab & vbTab & "LEFT JOIN " & _
                vbTab & vbTab & vbTab & "(SELECT count(ID) as Pocet, Sum(Cena_Celkem_PoSleve_Cizi) as Castka, ID_Doklad, ID_DodaciList FROM DOKLADY_Polozky with (nolock) GROUP BY ID_Doklad, ID_DodaciList) Polozky " & _
                vbTab & vbTab & vbTab & "ON Polozky.ID_Doklad=DOKLADY_VAZBY_DodaciListy.ID_Doklad AND Polozky.ID_DodaciList=DOKLADY_VAZBY_DodaciListy.ID_DodaciList " & _
                vbTab & vbTab & vbTab & "LEFT JOIN " & _
                vbTab & vbTab & vbTab & "a_Ciselnik Meny with (nolock) " & _
                vbTab & vbTab & vbTab & "ON DOKLADY.ID_Mena_Cizi=Meny.ID WHERE      DOKLADY_VAZBY_DodaciListy.ID_DodaciList=" & iIDDodaciList

            Grd.LoadData(iSQLZ, True)
            ' Raised only after a successful load. If the query throws, the Catch skips this line
            ' and handlers get no count.
            RaiseEvent OnLoadItems(Grd.Rows.Count)
        Catch ex As Exception
            ' Errors are passed to the shared handler and not rethrown, so the form stays open.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            With e.Layout.Override
                .CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            End With


            e.Layout.Bands(0).ColHeadersVisible = True

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Hides columns by index, which matches the SELECT order of ID, ID_Doklad and
            ' ID_DodaciList.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns("Poznamka").Hidden = True


            e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum" & vbCrLf & "vystavení"
            e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Číslo" & vbCrLf & "dokladu"
            e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Datum").Format = ""
            e.Layout.Bands(0).Columns("Cislo_Dokladu").Format = ""

            With e.Layout.Bands(0).Columns("Pocet")
                .Width = 85
                .Header.Caption = "Položky"

                .Format = "#0"
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With
            With e.Layout.Bands(0).Columns("Castka")
                .Width = 85
                .Header.Caption = "Částka"

                ' Shows the amount in space-separated groups of three digits with two decimals.
                ' For example, 1234567.5 is displayed as 1 234 567 followed by the culture's
                ' decimal separator and 50.
                .Format = "# ### ##0.00"
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With
            With e.Layout.Bands(0).Columns("Mena")
                .Width = 50
                .Header.Caption = "Měna"
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            End With
            ' Poznamka is hidden as a column but shown as up to four lines of preview text beneath
            ' its row.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 4
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        ' Reads ID_Doklad from the selected row, a column the user cannot see, and opens that
        ' document.
        Core.NETCore.Doklady.UniversalController.Open(Grd.SelectedID("ID_Doklad"))
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange

    End Sub
End Class
