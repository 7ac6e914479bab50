''' <summary>
''' A user control that lists the pairing rules (IOS_PravidlaParovaci) of one supplier contact in
''' the GrdPP grid, with each rule's brand name joined from TecDoc_Brands. Nacist builds the query
''' for the current supplier, passes it through the search caption and starts an asynchronous grid
''' load. The grid's load start and end events lock and unlock the toolbar and the search caption.
''' Toolbar actions open the add, edit and import dialogs or delete rows directly, and each path
''' that changes data reloads the grid afterwards.
''' </summary>
Public Class ctlPravidlaParovaci

    ''' <summary>
    ''' -1 marks that no supplier has been loaded yet. The first Nacist(IDSupplier) call with any
    ''' real ID therefore differs from it and triggers a load.
    ''' </summary>
    Private iIDSupplier As Integer = -1
    ''' <summary>
    ''' Cleared when the supplier changes, and set again in the Finally of each Nacist run, whether
    ''' the query succeeded or failed.
    ''' </summary>
    Private Loaded As Boolean = False

    Public Sub New()
        ' Cala tato metoda je potrebná pro Windows Form Designer.
        ' Nepřemísťujte ji.
        InitializeComponent()

        ' The search columns on the caption are registered only when the system runs in the
        ' IxleZaHelpDesk state. In other states the caption gets no search columns from here.
        If (Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.IxleZaHelpDesk) Then
            IxlezaCaptionPP.AddSearchColumn("Typ pravidla", "Typ", True)
            IxlezaCaptionPP.AddSearchColumn("Vzor parovaní", "Vzor", True)
            IxlezaCaptionPP.AddSearchColumn("Překlad", "Preklad", True)
            IxlezaCaptionPP.AddSearchColumn("Nazev", "Nazev", True)
        End If

    End Sub

    ''' <summary>
    ''' Reloads only when the supplier actually changes. For example, Nacist(5) after -1 loads, a
    ''' second Nacist(5) does nothing, and Nacist(7) stores 7 and reloads.
    ''' </summary>
    Public Sub Nacist(ByVal IDSupplier As Integer)
        If IDSupplier <> iIDSupplier Then
            Loaded = False
            iIDSupplier = IDSupplier
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Uses the stored iIDSupplier, so calling it before any supplier is set queries with
    ''' ID_Kontakt = -1. The left join keeps rules whose ID_Vyrobce matches no brand; their Nazev is
    ''' then empty.
    ''' </summary>
    Public Sub Nacist()
        Try
            Dim Qry As String = "SELECT " & vbCrLf & _
                "		IOS_PravidlaParovaci.ID, " & vbCrLf & _
                "			IOS_PravidlaParovaci.ID_Kontakt, " & vbCrLf & _
                "			IOS_PravidlaParovaci.ID_Vyrobce, " & vbCrLf & _
                "			Tecdoc_Brands.Name as Nazev, " & vbCrLf & _
                "			IOS_PravidlaParovaci.Typ, " & vbCrLf & _
                "			IOS_PravidlaParovaci.Vzor, " & vbCrLf & _
                "			IOS_PravidlaParovaci.Preklad,  " & vbCrLf & _
                "			IOS_PravidlaParovaci.Poznamka  " & vbCrLf & _
                "FROM " & vbCrLf & _
                "		IOS_PravidlaParovaci " & vbCrLf & _
                "			left join " & vbCrLf & _
                "			TecDoc_Brands on Tecdoc_Brands.Tecdoc_id = IOS_PravidlaParovaci.ID_Vyrobce " & vbCrLf & _
                "WHERE " & vbCrLf & _
                "		IOS_PravidlaParovaci.ID_Kontakt = " & iIDSupplier
            ' The query is replaced by whatever the search caption returns for it. The grid
            ' therefore loads the caption's version of the text, not the raw select.
            Qry = IxlezaCaptionPP.SQL_GetTextQry(Qry)

            GrdPP.LoadDataAsync(Qry, True, ParentForm, "Vzor", "ID")

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs as soon as the asynchronous load has been started or has thrown. It does not
            ' wait for the grid to finish filling.
            Loaded = True
        End Try
    End Sub

    Private Sub GrdPP_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdPP.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

        e.Layout.Bands(0).ColHeaderLines = 2


        ' Columns 0 and 1 are ID and ID_Kontakt, in the order of the select list. Reordering the
        ' query would hide different columns.
        GrdPP.DisplayLayout.Bands(0).Columns(0).Hidden = True
        GrdPP.DisplayLayout.Bands(0).Columns(1).Hidden = True


        e.Layout.Bands(0).Columns("ID_Vyrobce").Header.Caption = "ID (Výrobce)"

        e.Layout.Bands(0).Columns("Typ").Header.Caption = "Typ pravidla"
        ' The tooltip documents the two Typ values shown in the grid: s for a group rule and i for
        ' an individual rule.
        e.Layout.Bands(0).Columns("Typ").Header.ToolTipText = "s - skupinové pravidlo" & vbCrLf & "i - individuální pravidlo"

        e.Layout.Bands(0).Columns("Vzor").Header.Caption = "Vzor parovaní"
        e.Layout.Bands(0).Columns("Preklad").Header.Caption = "Překlad"
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Název (Výrobce)"
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = "Poznámka"

        e.Layout.Bands(0).Columns("Typ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Vzor").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Preklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("ID").Width = 40
        e.Layout.Bands(0).Columns("ID_Kontakt").Width = 40
        e.Layout.Bands(0).Columns("ID_Vyrobce").Width = 100
        e.Layout.Bands(0).Columns("Typ").Width = 40
        e.Layout.Bands(0).Columns("Vzor").Width = 200
        e.Layout.Bands(0).Columns("Preklad").Width = 150
        e.Layout.Bands(0).Columns("Nazev").Width = 200
        e.Layout.Bands(0).Columns("Poznamka").Width = 200

        e.Layout.Bands(0).Columns("Typ").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
    End Sub

    Private Sub IxlezaCaptionPP_OnSearch() Handles IxlezaCaptionPP.OnSearch
        Nacist()
    End Sub

    Private Sub TmParovaciPravidla_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TmParovaciPravidla.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ' The new row's ID is taken from the database before the dialog opens. The grid
                ' reloads only if the dialog returns OK.
                Dim NewPP As FDParovaciPravidlo = New FDParovaciPravidlo(Core.NETCore.Database.NewID("IOS_PravidlaParovaci"), Me.iIDSupplier, Ixleza.Controls.Enums.OpenModeList.InsertMode)
                If NewPP.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
                NewPP.Dispose()

            Case "Edit"
                ' Edits the single row reported by SelectedID. The same dialog call is used by the
                ' grid's OnEdit handler.
                Dim EditPP As FDParovaciPravidlo = New FDParovaciPravidlo(Me.GrdPP.SelectedID, Me.iIDSupplier, Ixleza.Controls.Enums.OpenModeList.EditMode)
                If EditPP.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
                EditPP.Dispose()

            Case "Aktualizovat"
                Nacist()

            Case "DeleteAll"
                ' Deleting everything needs two Yes answers in a row. No or Cancel at either
                ' prompt leaves the data untouched.
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit všechny položky?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, Nothing, "") = MsgBoxResult.Yes Then

                    If Ixleza.Controls.UI.MsgboxTranslated("POZOR: Budou odstraněny všechny položky. Přesto pokračovat?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Exclamation, Nothing, "") = MsgBoxResult.Yes Then
                        Dim cmd As New SqlClient.SqlCommand
                        cmd.Connection = Core.NETCore.Database.Connection
                        Try
                            ' Removes every rule of the current supplier, not only the rows shown
                            ' or selected in the grid.
                            cmd.CommandText = "delete from  IOS_PravidlaParovaci where ID_Kontakt = @ID_Kontakt"
                            cmd.Parameters.AddWithValue("@ID_Kontakt", Me.iIDSupplier)
                            cmd.ExecuteNonQuery()
                            ' Reached only if the delete succeeded. On an exception the grid keeps
                            ' showing the old rows.
                            Nacist()
                        Catch ex As Exception
                            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                        Finally
                            Core.NETCore.Database.Close(cmd)
                        End Try
                    End If
                End If

            Case "Delete"
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit označené položky?", _
                                    MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question, Nothing, "") = MsgBoxResult.Yes Then
                    Dim cmd As New SqlClient.SqlCommand
                    cmd.Connection = Core.NETCore.Database.Connection
                    Try
                        ' One command is reused for every selected ID, so its parameters are
                        ' cleared on each pass. Each delete runs on its own. If one throws, the
                        ' rows deleted before it stay deleted, and the reload on the next line is
                        ' skipped.
                        For Each IDPP As Integer In Me.GrdPP.SelectedIDs
                            cmd.CommandText = "delete from IOS_PravidlaParovaci where id = @ID"
                            cmd.Parameters.Clear()
                            cmd.Parameters.AddWithValue("@ID", IDPP)
                            cmd.ExecuteNonQuery()
                        Next
                        Nacist()
                    Catch ex As Exception
                        Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                    Finally
                        Core.NETCore.Database.Close(cmd)
                    End Try
                End If

            Case "Export"
                ' Exports the grid control itself, so the export reflects the grid's current
                ' contents.
                Core.NETCore.Exporting.DataExporter.ExportGrid(GrdPP)

            Case "Import"
                ' Both import dialogs receive only the supplier ID. The list reloads when either
                ' returns OK.
                Dim Imp As FIParovaciPravidlo = New FIParovaciPravidlo(Me.iIDSupplier)
                If Imp.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
                Imp.Dispose()

            Case "Import_Davka"
                Dim Imp As FIParovaciPravidloDavka = New FIParovaciPravidloDavka(Me.iIDSupplier)
                If Imp.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
                Imp.Dispose()

        End Select
    End Sub

    Private Sub IxlezaCaption_OnSearch() Handles IxlezaCaptionPP.OnSearch
        Nacist()
    End Sub

    Private Sub GrdPV_OnSelectionChange() Handles GrdPP.OnSelectionChange
        SetTlacitka()
    End Sub

    Private Sub SetTlacitka()
        ' Edit and Delete are available only while at least one row is selected. When the
        ' selection is empty, both are disabled.
        If GrdPP.SelectedIDs.Count > 0 Then
            TmParovaciPravidla.Tools("Edit").SharedProps.Enabled = True
            TmParovaciPravidla.Tools("Delete").SharedProps.Enabled = True
        Else
            TmParovaciPravidla.Tools("Edit").SharedProps.Enabled = False
            TmParovaciPravidla.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Same behaviour as the toolbar's Edit action, triggered from the grid itself.
    ''' </summary>
    Private Sub GrdPP_OnEdit() Handles GrdPP.OnEdit
        Dim EditPP As FDParovaciPravidlo = New FDParovaciPravidlo(Me.GrdPP.SelectedID, Me.iIDSupplier, Ixleza.Controls.Enums.OpenModeList.EditMode)
        If EditPP.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
        EditPP.Dispose()
    End Sub

    ''' <summary>
    ''' Re-enables the controls locked at load start and recalculates the Edit and Delete buttons,
    ''' because the reloaded rows can change the selection.
    ''' </summary>
    Private Sub GrdPP_OnAsyncLoadEnd() Handles GrdPP.OnAsyncLoadEnd
        IxlezaCaptionPP.Enabled = True
        TmParovaciPravidla.Enabled = True
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Locks the toolbar and search caption while the asynchronous load runs. This keeps any
    ''' toolbar action or new search from starting while the grid is loading.
    ''' </summary>
    Private Sub GrdPP_OnAsyncLoadStart() Handles GrdPP.OnAsyncLoadStart
        IxlezaCaptionPP.Enabled = False
        TmParovaciPravidla.Enabled = False
    End Sub
End Class
