''' <summary>
''' A user control that shows one partner's competitor price entries in a grid and lets the user
''' add, edit, delete, import, export and recount them. The public Nacist stores the partner ID in
''' iIDPartner, which every later query and dialog uses. The private Nacist then builds the SELECT,
''' passes it through the caption control's search and starts an asynchronous grid load. The toolbar
''' and caption are disabled from load start to load end, and SetTlacitka then enables Edit and
''' Delete only when rows are selected. Each modal dialog that returns OK triggers a reload.
''' </summary>
Public Class ctlConcurencyPriceList
    ''' <summary>
    ''' Holds -1 until Nacist(IDPartner) runs, so a reload before then filters on ID_Partner=-1, and
    ''' Add, Import and Recount receive -1.
    ''' </summary>
    Private iIDPartner As Integer = -1

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        ' The second argument matches a column alias returned by the query in Nacist, so renaming
        ' an alias there requires the same change here.
        Me.IxlezaCaption1.AddSearchColumn("Číslo skupiny (kat. číslo)", "KodSkupiny")
        Me.IxlezaCaption1.AddSearchColumn("Číslo konkurence", "Kod_Polozky")
    End Sub


    ''' <summary>
    ''' Entry point for the host: it sets the partner first, because the private Nacist reads
    ''' iIDPartner to build its WHERE clause.
    ''' </summary>
    Public Sub Nacist(ByVal IDPartner As Integer)
        Me.iIDPartner = IDPartner
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            Dim sSQL As String

            ' Groups are SKLAD_Produkty rows with ID_Level=1, matched on ID_Skupina. The LEFT
            ' JOINs keep entries that have no group. isnull turns a missing name part into an
            ' empty string, so Nazev "Šroub" with a null Nazev_2 gives "Šroub" rather than NULL.
            ' Column order matters because Grd_InitializeLayout hides columns 0 and 1 by index.
            sSQL = "SELECT " &
                   "     SYSTEM_Kontakty_ConcurencyPriceList.ID, " &
                   "     SYSTEM_Kontakty_ConcurencyPriceList.ID_Skupina, " &
                   "     Skupiny.Kod_Zbozi as KodSkupiny, " &
                   "     isnull(SKLAD_CIS_Nazvy.Nazev,'') + isnull(Skupiny.Nazev_2,'') as NazevSkupiny, " &
                   "     SYSTEM_Kontakty_ConcurencyPriceList.Kod_Polozky, " &
                   "     SYSTEM_Kontakty_ConcurencyPriceList.Dodavatel , " &
                   "     SYSTEM_Kontakty_ConcurencyPriceList.Cena_Cizi , " &
                   "     SYSTEM_Kontakty_ConcurencyPriceList.Kurz , " &
                   "     SYSTEM_Kontakty_ConcurencyPriceList.Cena , " &
                   "     SYSTEM_Kontakty_ConcurencyPriceList.Datum " &
                   "   " &
                   " " &
                   "FROM  " &
                   " SYSTEM_Kontakty_ConcurencyPriceList with (nolock) " &
                   "				LEFT JOIN " &
                           "				(SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON Skupiny.ID = SYSTEM_Kontakty_ConcurencyPriceList.ID_Skupina " &
                   "				LEFT JOIN " &
                   "				SKLAD_CIS_Nazvy with (nolock) ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID" &
                   " WHERE " &
                   "     SYSTEM_Kontakty_ConcurencyPriceList.ID_Partner=" & Me.iIDPartner & " " &
                   "    "

            ' The caption control rewrites the base query with its current search input before the
            ' grid receives it.
            sSQL = Me.IxlezaCaption1.SQL_GetTextQry(sSQL)
            ' Returns before the data arrives; Grd_OnAsyncLoadStart and Grd_OnAsyncLoadEnd handle
            ' the UI state around the load.
            Grd.LoadDataAsync(sSQL, True, Me.ParentForm)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Edit uses only the first selected row, while Delete acts on every selected row; both require
    ''' at least one selected row.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.Grd.Selected.Rows.Count = 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key

            Case "Add"
                ' A new ID is reserved before the dialog opens. The third argument is True here
                ' and False in Edit, which passes an existing row's ID.
                Dim Form As New frmConcurencyPriceList_AddItem(Core.NETCore.Database.NewID("SYSTEM_Kontakty_ConcurencyPriceList"), iIDPartner, True)
                If Form.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If

            Case "Edit"
                Dim Form As New frmConcurencyPriceList_AddItem(Me.Grd.Selected.Rows(0).Cells("ID").Value, iIDPartner, False)
                If Form.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If

            Case "Delete"
                ' Nacist runs after Delete even if Delete hit an error, so the grid shows whatever
                ' rows remain.
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    Delete()
                    Nacist()
                End If

            Case "Import"
                ' Shown non-modally, so the grid is not reloaded when the import finishes;
                ' Aktualizovat refreshes it.
                Dim Form As New frmConcurencyPriceListImport(iIDPartner)
                Core.NETCore.UserInterface.FormManager.Show(Form, Me)

            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)

            Case "Recount"
                Dim Form As New frmConcurencyPriceList_Recount(iIDPartner)
                If Form.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If

            Case "Aktualizovat"
                Nacist()

        End Select


    End Sub

    ''' <summary>
    ''' Builds one parameterized DELETE for each selected row. There is no transaction, so an
    ''' exception ends the loop in the catch: rows deleted earlier stay deleted, and the remaining
    ''' selected rows are kept.
    ''' </summary>
    Private Sub Delete()
        Try
            Dim SqlComm As System.Data.SqlClient.SqlCommand
            For n As Integer = 0 To Me.Grd.Selected.Rows.Count - 1
                SqlComm = New System.Data.SqlClient.SqlCommand("DELETE SYSTEM_Kontakty_ConcurencyPriceList WHERE ID=@ID", Core.NETCore.Database.Connection)
                SqlComm.Parameters.AddWithValue("@ID", Me.Grd.Selected.Rows(n).Cells("ID").Value)
                SqlComm.ExecuteNonQuery()
                Core.NETCore.Database.Close(SqlComm)
            Next
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_DoubleClick(sender As Object, e As System.EventArgs) Handles Grd.DoubleClick
        ' A double-click can happen with nothing selected, so the check prevents Rows(0) from
        ' failing.
        If Me.Grd.Selected.Rows.Count > 0 Then
            Dim Form As New frmConcurencyPriceList_AddItem(Me.Grd.Selected.Rows(0).Cells("ID").Value, iIDPartner, False)
            If Form.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
        End If
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None

        e.Layout.Bands(0).ColHeaderLines = 3
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        ' Index 0 is ID and index 1 is ID_Skupina, following the SELECT order in Nacist.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True

        e.Layout.Bands(0).Columns("KodSkupiny").Header.Caption = "Číslo" + vbNewLine + "skupiny"
        e.Layout.Bands(0).Columns("NazevSkupiny").Header.Caption = "Název"
        e.Layout.Bands(0).Columns("Kod_Polozky").Header.Caption = "Skladové" + vbNewLine + "číslo"
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"
        e.Layout.Bands(0).Columns("Cena_Cizi").Header.Caption = "Cena" + vbNewLine + "(cizí)"
        e.Layout.Bands(0).Columns("Kurz").Header.Caption = "Kurz"
        e.Layout.Bands(0).Columns("Cena").Header.Caption = "Cena"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Zadáno"

        ' Puts the competitor item code first and the supplier second, ahead of the group columns,
        ' regardless of query order.
        e.Layout.Bands(0).Columns("Kod_Polozky").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Dodavatel").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("KodSkupiny").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("NazevSkupiny").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Cena_Cizi").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Kurz").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Cena").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 8

        ' Custom format with space group separators, so 1234567.5 displays as "1 234 567.50".
        e.Layout.Bands(0).Columns("Cena_Cizi").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Kurz").Header.Caption = "Kurz"
        e.Layout.Bands(0).Columns("Cena").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm"
        e.Layout.Bands(0).Columns("Cena_Cizi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Kurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Kod_Polozky").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
    End Sub

    ''' <summary>
    ''' Button state is recalculated here because the reload replaces the rows and the previous
    ''' selection.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Me.UltraToolbarsManager1.Enabled = True
        Me.IxlezaCaption1.Enabled = True
        SetTlacitka()
    End Sub

    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        ' Blocks searches and toolbar actions while the grid is filling, so they cannot start
        ' another load or act on rows that are being replaced.
        Me.UltraToolbarsManager1.Enabled = False
        Me.IxlezaCaption1.Enabled = False
    End Sub

    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Keeps Edit and Delete in step with the selection between loads.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetTlacitka()
    End Sub
End Class
