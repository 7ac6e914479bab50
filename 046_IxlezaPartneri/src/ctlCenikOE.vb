' A user control that lists one supplier's OE price-list rows in a grid and lets the user add,
' edit, delete, clear, import, export and reload them. A caller hands in the supplier id through
' Nacist(id), and the private Nacist builds a query filtered by that id, passes it through
' IxlezaCaption1.SQL_GetTextQry and starts an asynchronous grid load. The Initialized flag is
' cleared when the supplier id changes and set again at the end of each load attempt, so repeated
' calls with the same id do not reload. Add and Edit reload only when their dialog returns OK,
' while delete, delete-all and import reload after they finish. The async start and end handlers
' disable the toolbar and caption while the grid fills, then re-enable them and refresh the Edit
' and Delete buttons.
Imports Core.NETCore
Imports Core

Imports Ixleza.Controls.MessageBoxes
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls

Public Class ctlCenikOE


#Region "-- Properties --"
    ''' <summary>
    ''' Supplier id used by the query, delete-all, import and product-refresh calls. It is -1 until
    ''' a value is assigned, and that value goes unchanged into the WHERE clause.
    ''' </summary>
    Dim iIDDodavatel As Integer = -1
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' Set in the Finally block of the private Nacist, so a load that threw still counts as
    ''' initialized until the supplier id changes.
    ''' </summary>
    Private iInitialized As Boolean = False
    Property Initialized As Boolean
        Get
            Return iInitialized
        End Get
        Set(value As Boolean)
            iInitialized = value
        End Set
    End Property

    Property IDDodavatel As Integer
        Get
            Return iIDDodavatel
        End Get
        Set(value As Integer)
            ' Only a different id clears the flag. Assigning the same id keeps it, which is what
            ' lets Nacist(id) return early.
            If value <> iIDDodavatel Then
                Initialized = False
            End If
            iIDDodavatel = value
        End Set
    End Property

#End Region

#Region "-- Public subs --"
    ''' <summary>
    ''' Assigns through the property, so a changed id clears Initialized and loads again. Once
    ''' initialized with the same id, the call returns without loading.
    ''' </summary>
    Sub Nacist(IDDodavatel As Integer)
        Me.IDDodavatel = IDDodavatel
        If Initialized Then Exit Sub

        Nacist()
    End Sub
#End Region

#Region "-- Private subs --"
    ''' <summary>
    ''' Builds the SELECT for the current supplier by concatenating the integer id into the WHERE
    ''' clause. It then passes the text through the caption control and starts the asynchronous grid
    ''' load. Errors go to the shared error handler, and Initialized is still set afterwards.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim cmdText As String
            cmdText = "SELECT  SYSTEM_Kontakty_CenikOE.ID, " & _
                      "	            SYSTEM_Kontakty_CenikOE.ID_Partner, " & _
                      "	            SYSTEM_Kontakty_CenikOE.OENumber, " & _
                      "	            SYSTEM_Kontakty_CenikOE.OEBrand, " & _
                      "	            SYSTEM_Kontakty_CenikOE.OEName, " & _
                      "				SYSTEM_Kontakty_CenikOE.SortGroup, " & _
                      "				SYSTEM_Kontakty_CenikOE.SortSubgroup, " & _
                      "				SYSTEM_Kontakty_CenikOE.SortSortiment, " & _
                      "               SYSTEM_Kontakty_CenikOE.BuyPrice1, " & _
                      "	            SYSTEM_Kontakty_CenikOE.BuyPrice2, " & _
                      "	            SYSTEM_Kontakty_CenikOE.SellPrice, " & _
                      "	            SYSTEM_Kontakty_CenikOE.DateCreated, " & _
                      "	            SYSTEM_Kontakty_CenikOE.DateUpdated " & _
                      " FROM     SYSTEM_Kontakty_CenikOE with (nolock)" & _
                      " WHERE   SYSTEM_Kontakty_CenikOE.ID_Partner=" & iIDDodavatel
            cmdText = IxlezaCaption1.SQL_GetTextQry(cmdText)
            Grd.LoadDataAsync(cmdText, True, ParentForm, "OENumber", "ID")
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            iInitialized = True
        End Try
    End Sub

    ''' <summary>
    ''' Applies the default grid layout: row selection on click, extended multi-row selection,
    ''' two-line headers, and columns resized to fit. Then it sets Czech captions, number and date
    ''' formats, alignment and widths, and finally loads the stored layout.
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Extended
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        ' Columns are hidden by position, and the SELECT lists ID and ID_Partner first. Reordering
        ' the SELECT would hide different columns.
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True

        e.Layout.Bands(0).Columns("OENumber").Header.Caption = "OE" & vbNewLine & "číslo"
        e.Layout.Bands(0).Columns("OEBrand").Header.Caption = "OE" & vbNewLine & "výrobce"
        e.Layout.Bands(0).Columns("OEName").Header.Caption = "OE" & vbNewLine & "název"

        e.Layout.Bands(0).Columns("BuyPrice1").Header.Caption = "NC 1"
        e.Layout.Bands(0).Columns("BuyPrice2").Header.Caption = "NC 2"
        e.Layout.Bands(0).Columns("SellPrice").Header.Caption = "Prodejní" & vbNewLine & "cena"
        e.Layout.Bands(0).Columns("DateCreated").Header.Caption = "Datum" & vbNewLine & "(vytvoření)"
        e.Layout.Bands(0).Columns("DateUpdated").Header.Caption = "Datum" & vbNewLine & "(aktualizace)"

        e.Layout.Bands(0).Columns("SortGroup").Header.Caption = "Skupina"
        e.Layout.Bands(0).Columns("SortSubgroup").Header.Caption = "Podskupina"
        e.Layout.Bands(0).Columns("SortSortiment").Header.Caption = "Sortiment"

        ' Always shows three decimals and at least one integer digit, so a price of 0 displays as
        ' 0.000.
        e.Layout.Bands(0).Columns("BuyPrice1").Format = "# ### ##0.000"
        e.Layout.Bands(0).Columns("BuyPrice2").Format = "# ### ##0.000"
        e.Layout.Bands(0).Columns("SellPrice").Format = "# ### ##0.000"
        e.Layout.Bands(0).Columns("DateCreated").Format = "dd.MM.yyyy HH:mm"
        e.Layout.Bands(0).Columns("DateUpdated").Format = "dd.MM.yyyy HH:mm"

        e.Layout.Bands(0).Columns("BuyPrice1").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("BuyPrice2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("SellPrice").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("DateCreated").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("DateUpdated").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.Layout.Bands(0).Columns("OENumber").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        e.Layout.Bands(0).Columns("OENumber").Width = 80
        e.Layout.Bands(0).Columns("OEBrand").Width = 90
        e.Layout.Bands(0).Columns("OEName").Width = 120
        e.Layout.Bands(0).Columns("BuyPrice1").Width = 80
        e.Layout.Bands(0).Columns("BuyPrice2").Width = 80
        e.Layout.Bands(0).Columns("SellPrice").Width = 80
        e.Layout.Bands(0).Columns("DateCreated").Width = 80
        e.Layout.Bands(0).Columns("DateUpdated").Width = 80

        ' Runs after all the defaults above, so whatever this stored layout applies takes effect
        ' on top of them.
        IxlezaCaption1.GridLayout.LoadVzhled(Grd, "OE_CENIK_DODAVATELE_POLOZKY_7_1_292")
    End Sub

    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Edit and Delete are enabled only while at least one row is selected. This runs on each
    ''' selection change and after each async load, because a reload can change the selection.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub
#End Region

#Region "-- ToolBar --"
    ''' <summary>
    ''' Dispatches toolbar clicks by tool key. Any exception raised by a branch is shown to the user
    ''' as a message box with Err.Description instead of going to the error handler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try
            Select Case e.Tool.Key
                Case "Add" : Add()
                Case "Edit" : Edit()
                Case "Delete" : Delete()
                Case "DeleteAll"

                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit všechny položky ceníku dodavatele?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, Nothing, "") = MsgBoxResult.Yes Then
                        ' Removes every price-list row of this supplier in one call after a Yes
                        ' confirmation. The grid is then reloaded to show the empty list.
                        Core.NETCore.Partneri.Dodavatel.CenikOE.Clear(iIDDodavatel)
                        Nacist()
                    End If
                Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Import" : Import()
                Case "RefreshProducts"
                    Dim RefreshFrm As New AktualizaceCenProduktu(iIDDodavatel)
                    ' The grid is not reloaded after this dialog, so the list stays as it was
                    ' until the user refreshes or searches.
                    RefreshFrm.ShowDialog()
                    RefreshFrm.Dispose()
                Case "Aktualizovat" : Nacist()
            End Select
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub mn_Novy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add()
    End Sub
    Private Sub mn_Otevrit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit()
    End Sub
    Private Sub mn_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub


    Private Sub Add()
        Try
            ' A new id for the table is obtained before the dialog opens and is passed in with Add
            ' mode together with the current supplier id.
            Dim polozka As New frmCenikOEPolozka(Database.NewID("SYSTEM_Kontakty_CenikOE"), IDDodavatel, Ixleza.Controls.Enums.OpenModeList.Add)
            If polozka.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
            polozka.Dispose()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub 'Add

    Private Sub Edit()
        Try


            ' Takes the grid's single SelectedID. Besides the toolbar, which enables Edit only
            ' with a selection, this also runs from the grid's OnEdit event.
            Dim Polozka As New frmCenikOEPolozka(Grd.SelectedID, iIDDodavatel, Ixleza.Controls.Enums.OpenModeList.Edit)
            If Polozka.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
            Polozka.Dispose()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Delete()

        ' The confirmation text comes from TSaver.LoadObject with a Czech default. Anything other
        ' than Yes aborts before a command is created.
        If Ixleza.Controls.UI.MsgboxTranslated(TSaver.LoadObject(Me, "DeleteDialog", "Opravdu odstranit označené položky?"), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Database.Connection

        Dim Item As Integer

        Try
            ' Deletes each selected id with its own parameterised statement on one reused command,
            ' clearing the parameters every pass. If one delete fails, rows deleted before it stay
            ' deleted and the reload is skipped. The command is closed in Finally either way.
            For Each Item In Grd.SelectedIDs
                cmd.CommandText = "DELETE SYSTEM_Kontakty_CenikOE where ID=@ID"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@ID", Item)
                cmd.ExecuteNonQuery()
            Next

            Nacist()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub

#End Region

    Private Sub Import()
        Dim Frm As New ImportCenikOE(iIDDodavatel)
        Frm.ShowDialog()
        Frm.Dispose()
        ' Reloads after the import dialog whatever its result, because the dialog's return value
        ' is not checked.
        Nacist()
    End Sub

#Region "-- Handlers --"
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub
    ''' <summary>
    ''' Re-enables the controls that were disabled when the load started and recomputes the Edit and
    ''' Delete state for the new rows.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        UltraToolbarsManager1.Enabled = True
        IxlezaCaption1.Enabled = True
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Disables the toolbar and the caption while rows are loading, so no toolbar action or new
    ''' search can begin mid-load.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        UltraToolbarsManager1.Enabled = False
        IxlezaCaption1.Enabled = False
    End Sub
    Private Sub IxleZaGrid1_OnPageCountChanged(ByVal Pages As Integer) Handles Grd.OnPageCountChanged
        ' Reads the page count from Grd.Pager rather than the Pages argument. With more than one
        ' page, the panel warns that filtering and sorting act only on the current page; otherwise
        ' it closes the panel.
        If Grd.Pager.PageCount > 1 Then
            IxlezaInfoPanel1.InitInfoPanel("Zobrazení obsahuje více stran.", "Filtrování a řazení pracuje pouze s aktuální stranou", Core.IxlezaInfoPanel.LabelTypes.Warning, False)
        Else
            IxlezaInfoPanel1.CloseInfoPanel()
        End If
    End Sub
#End Region


    ''' <summary>
    ''' Registers the three OE columns with the caption control after the designer has created it.
    ''' OENumber uses the call's default for the third argument, and the other two pass False.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        IxlezaCaption1.AddSearchColumn("OE číslo", "OENumber")
        IxlezaCaption1.AddSearchColumn("OE výrobce", "OEBrand", False)
        IxlezaCaption1.AddSearchColumn("OE název", "OEName", False)

    End Sub

    Private Sub IxlezaCaption1_Load(sender As Object, e As EventArgs) Handles IxlezaCaption1.Load

    End Sub
End Class
