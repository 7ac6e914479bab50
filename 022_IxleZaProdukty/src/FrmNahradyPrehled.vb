Imports Core.NETCore.UI
Public Class FrmNahradyPrehled
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        IFormMainBar1.AddSearchColumn("Číslo skupiny", "Kod_Zbozi")
        ' Each search column pairs a caption with a SKLAD_Produkty column, and the search bar
        ' turns what the user enters into the filter text that Nacist reads.
        IFormMainBar1.AddSearchColumn("Výrobce", "TecDoc_BrandName")

        ' The grid is filled as soon as the form is built, so the first load uses whatever filter
        ' the search bar starts with.
        Nacist()
    End Sub
    Private Sub Nacist()
        Try

            Dim sSqlSelect As String
            Dim sSqlPrehled As String

            ' The returned fragment is pasted straight after "WHERE ID_Level = 1", so it must be
            ' empty or a valid continuation of that condition.
            Dim sSQLSearch As String = Me.IFormMainBar1.SQL_GetTextQrySimple("", False)

            ' The same filter goes into both halves of the union below, so a substitution row is
            ' listed when either its product or its substitute matches.
            sSqlSelect = sSQLSearch

            'Zobrazi screen na nahrady            
            sSqlPrehled = _
             "
 SELECT       SKLAD_Produkty_Nahrady.ID 
 FROM         SKLAD_Produkty_Nahrady WITH (NOLOCK) 
 WHERE        ID_Produkt IN (SELECT ID FROM SKLAD_Produkty WITH (NOLOCK) WHERE ID_Level = 1 " & sSqlSelect & ") 
 UNION 
 SELECT       SKLAD_Produkty_Nahrady.ID 
 FROM         SKLAD_Produkty_Nahrady WITH (NOLOCK) 
 WHERE        ID_Nahrada IN (SELECT ID FROM SKLAD_Produkty WITH (NOLOCK) WHERE ID_Level = 1 " & sSqlSelect & ") "

            ' The ID query chooses the rows and this query supplies their columns. UNION drops IDs
            ' matched by both halves. Both joins are LEFT, so a row whose product is missing still
            ' appears, with empty code and maker.
            Dim sSelect As String = _
                "
 SELECT        SKLAD_Produkty_Nahrady.ID, 
               Karty1.Kod_Zbozi as Kod1, 
               Karty1.TecDoc_BrandName as Vyrobce1,  
               Karty2.Kod_Zbozi as Kod2, 
               Karty2.TecDoc_BrandName as Vyrobce2, 
               SKLAD_Produkty_Nahrady.Poznamka 
 FROM          SKLAD_Produkty_Nahrady WITH (NOLOCK)  
 LEFT JOIN     SKLAD_Produkty Karty1 WITH (NOLOCK) ON karty1.id=SKLAD_Produkty_Nahrady.ID_Produkt  
 LEFT JOIN     SKLAD_Produkty Karty2 WITH (NOLOCK) on karty2.id=SKLAD_Produkty_Nahrady.ID_Nahrada "


            ' Loading is asynchronous, and the OnAsyncLoadStart and OnAsyncLoadEnd handlers lock
            ' and unlock the toolbar around it.
            IxleZaGrid1.LoadDataAsyncCustom(sSqlPrehled, sSelect, True, Me, "ID", "ID")

        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
        End Try
    End Sub
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        ' Extended selection lets several rows be picked at once, and Delete removes every
        ' selected row.
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn

        ' ID is only hidden, not removed, because Delete reads each selected row's ID cell.
        e.Layout.Bands(0).Columns("ID").Hidden = True

        e.Layout.Bands(0).Columns("Kod1").Header.Caption = "Číslo skupiny"
        e.Layout.Bands(0).Columns("Kod2").Header.Caption = "Číslo skupiny (náhrada)"
        e.Layout.Bands(0).Columns("Vyrobce1").Header.Caption = "Výrobce"
        e.Layout.Bands(0).Columns("Vyrobce2").Header.Caption = "Výrobce (náhrada)"
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = "Poznámka"

        ' The stored layout is applied after the default settings above.
        CtlVzhled1.GridLayout.LoadVzhled(Me.IxleZaGrid1, "PREHLED_NAHRAD_EA82D7FB-EDCD-4FE9-93B3-999E6FDD461A")
    End Sub
   
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key

            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
            Case "Delete"
                If Ixleza.Controls.UI.MsgboxTranslated("Odstranit vybrané náhrady?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    Delete()
                    ' The grid is reloaded after deleting so the removed rows disappear.
                    Nacist()
                End If
        End Select
    End Sub

    Private Sub SetTlacitka()
        ' Delete is enabled only while at least one row is selected.
        If IxleZaGrid1.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub IxleZaGrid1_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles IxleZaGrid1.AfterSelectChange
        SetTlacitka()
    End Sub

    Private Sub Delete()
        Dim i As Integer = 0
        ' Each row is deleted with its own command, and DeleteNahrada handles its own errors, so
        ' one failure does not stop the remaining rows.
        For i = 0 To IxleZaGrid1.Selected.Rows.Count - 1
            ' A null cell becomes an empty string, which Val turns into 0, so the statement then
            ' runs with ID=0.
            DeleteNahrada(CInt(Val(IxleZaGrid1.Selected.Rows(i).Cells("ID").Value & "")))
        Next
    End Sub

    Private Sub DeleteNahrada(ByVal ID As Integer)

        Dim Command As New SqlClient.SqlCommand

        Command.Connection = Core.NETCore.Database.Connection

        Try
            ' ID is an Integer, so only digits are added to the statement text.
            Command.CommandText = "DELETE FROM SKLAD_Produkty_Nahrady WHERE ID=" & ID
            Command.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Close sits in Finally, so it runs whether the delete succeeds or fails.
            Core.NETCore.Database.Close(Command)
        End Try
    End Sub


    Private Sub Grd_OnAsyncLoadEnd() Handles IxleZaGrid1.OnAsyncLoadEnd
        ' Sets the Delete state for the rows selected when loading ends.
        SetTlacitka()
        '//Odemknutí Toolbar
        UltraToolbarsManager1.Enabled = True
    End Sub
    Private Sub Grd_OnAsyncLoadStart() Handles IxleZaGrid1.OnAsyncLoadStart
        ' The toolbar stays locked while loading, so Export and Delete cannot act on a half-filled
        ' grid.
        UltraToolbarsManager1.Enabled = False
    End Sub


    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        ' A new search rebuilds both queries from the current filter.
        Nacist()
    End Sub

End Class
