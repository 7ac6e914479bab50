' Lists, edits, imports and deletes the manufacturer rules of one supplier contact in a grid.
' Nacist(ID) records the supplier and reloads, while Nacist() builds a query over
' IOS_PravidlaVyrobcu joined to TECDOC_Brands, lets the caption control add its filter and sort,
' and hands the query to the grid's asynchronous loader. Toolbar clicks open dialogs for adding,
' editing and importing, and reload after OK, or delete rows directly with SQL commands. The
' grid's load start and end events lock and unlock the caption and toolbar, and selection changes
' switch Edit and Delete on or off. The iIDSupplier field is the shared state: every query, dialog
' and layout colour decision reads it.
#Region " Imports "

Imports Infragistics.Win.UltraWinGrid
Imports Core.Enums
Imports Core.DBConnection
Imports Core.NETCore
Imports Core.IxlezaApp
Imports System.Data.SqlClient
Imports Core.NETCore.Management
Imports Ixleza.Controls.Enums
Imports Core.NETCore.Dodavatel
Imports Core.NETCore.Exporting

Imports Ixleza.Controls

Imports Core.NETCore.Partneri
Imports Core.NETCore.Partneri.Dodavatel.Dodavatel

#End Region

Partial Public Class ctlPravidlaVyrobcu

#Region " Declarations "

    ''' <summary>
    ''' Supplier contact whose rules are shown. It starts at -1, so the first Nacist(ID) call with
    ''' any other value always loads.
    ''' </summary>
    Private iIDSupplier As Integer = -1
    ''' <summary>
    ''' Cleared before a supplier change and set again in Nacist's Finally, so it ends up True
    ''' whether or not the load raised an error.
    ''' </summary>
    Private Loaded As Boolean = False

#End Region

#Region " Constructor "

    Public Sub New()

        InitializeComponent()

        ' Search columns are registered only in Simple state. Each one pairs a visible caption
        ' with the SQL column the caption control filters on.
        If Core.CoreProperties.CoreInfo.State = SystemState.Simple Then
            Me.IxlezaCaptionPV.AddSearchColumn("Typ pravidla", "Typ", True)
            Me.IxlezaCaptionPV.AddSearchColumn("Objednací číslo", "Cizi_Kod", True)
            Me.IxlezaCaptionPV.AddSearchColumn("Prefix", "Prefix", True)
            Me.IxlezaCaptionPV.AddSearchColumn("Výrobce/značka" & vbNewLine & "(u dodavatele)", "Znacka", True)
            Me.IxlezaCaptionPV.AddSearchColumn("Text k odřezání", "Odrezat", True)
            Me.IxlezaCaptionPV.AddSearchColumn("Text k odřezání za", "OdrezatZa", True)
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Passing the current supplier again does nothing. To refresh the same supplier, call the
    ''' parameterless Nacist instead.
    ''' </summary>
    Public Sub Nacist(ByVal IDSupplier As Integer)
        If IDSupplier = iIDSupplier Then Exit Sub
        Loaded = False
        iIDSupplier = IDSupplier
        Nacist()

    End Sub

    ''' <summary>
    ''' Column order in the SELECT matters, because GrdPV_InitializeLayout hides columns 0 and 1 by
    ''' position. ID and ID_Kontakt must therefore stay first.
    ''' </summary>
    Public Sub Nacist()
        Try
                Dim qry As String

                ' Naplnění Dtg
                ' **********************
                qry = "SELECT	" & _
    "		p.ID, 	" & _
    "		p.ID_Kontakt,  	" & _
    "		p.Typ , " & _
    " 		p.Prefix, " & _
    " 		p.Znacka ," & _
    "		p.Cizi_Kod, 	" & _
    "		p.ID_Vyrobce,  	" & _
    "		v.name, 	" & _
    "		p.Odrezat, " & _
    "		p.OdrezatZa, " & _
    "		p.ZalozitAutomatickyNovyProdukt, " & _
    "		p.Poznamka " & _
    "FROM	" & _
    "		IOS_PravidlaVyrobcu p with (nolock)" & _
    "LEFT JOIN" & _
    "               TECDOC_Brands v with (nolock)" & _
    "               ON p.id_vyrobce=v.TecDoc_ID " & _
    "WHERE	" & _
    "		p.ID_Kontakt = " & iIDSupplier
                ' Doplnění SQL Qry o filtraci a o řazení
                ' ****************************************
                qry = IxlezaCaptionPV.SQL_GetTextQry(qry)

                ' Naplnění Gridu
                ' ********************************************************
                Me.GrdPV.LoadDataAsync(qry, True, Me.ParentForm, "Cizi_Kod")

        Catch ex As Exception
            ' Errors are reported through the shared handler and not rethrown, so callers such as
            ' the toolbar handlers carry on.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Loaded = True
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout from the loaded columns. Clicking a cell selects the
    ''' whole row, and only one row can be selected at a time.
    ''' </summary>
    Private Sub GrdPV_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdPV.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        ' Columns 0 and 1 are p.ID and p.ID_Kontakt from the query in Nacist.
        GrdPV.DisplayLayout.Bands(0).Columns(0).Hidden = True 'ID
        GrdPV.DisplayLayout.Bands(0).Columns(1).Hidden = True 'ID dodavatel
        GrdPV.DisplayLayout.Bands(0).Columns("ID_vyrobce").Hidden = True

        e.Layout.Bands(0).Columns("ID_Vyrobce").Header.Caption = "Přiřazený" & vbNewLine & "výrobce" & vbNewLine & "(ID)"
        e.Layout.Bands(0).Columns("Typ").Header.Caption = "Typ pravidla"
        ' The tooltip explains the single-letter codes stored in Typ.
        e.Layout.Bands(0).Columns("Typ").Header.ToolTipText = "p - objednací kód začíná" & vbNewLine & "i - individuální pravidlo" & vbNewLine & "v - hledej ve sloupečku značka" & vbNewLine & "w - hledej ve sloupečku prefix" & vbNewLine & "z - koncový výrobce (není-li určen jiný)"
        e.Layout.Bands(0).Columns("Odrezat").Header.Caption = "Počet znaků" & vbNewLine & "(odřezat zepředu)"
        e.Layout.Bands(0).Columns("Odrezat").Header.ToolTipText = "Objednací čísla (daného pravidla) se pro potřeby párování" & vbNewLine & "oříznou o daný počet znaků zepředu."
        e.Layout.Bands(0).Columns("Prefix").Header.Caption = "Prefix" & vbNewLine & "(u dodavatele)"
        e.Layout.Bands(0).Columns("Cizi_Kod").Header.Caption = "Objednací číslo" & vbNewLine & "(u dodavatele)"
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = "Výrobce/značka" & vbNewLine & "(u dodavatele)"
        e.Layout.Bands(0).Columns("OdrezatZa").Header.Caption = "Počet znaků" & vbNewLine & "(odřezat zezadu)"
        e.Layout.Bands(0).Columns("OdrezatZa").Header.ToolTipText = "Objednací čísla (daného pravidla) se pro potřeby párování" & vbNewLine & "oříznou o daný počet znaků zezadu."
        e.Layout.Bands(0).Columns("Name").Header.Caption = "Přiřazený výrobce" & vbNewLine & "(Název)"
        e.Layout.Bands(0).Columns("ZalozitAutomatickyNovyProdukt").Header.Caption = "Automaticky založit" & vbNewLine & "nové produkty"
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = "Poznámka"


        ' An empty format shows order numbers exactly as stored, with no numeric formatting.
        e.Layout.Bands(0).Columns("Cizi_Kod").Format = ""
        e.Layout.Bands(0).Columns("Cizi_Kod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Typ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Odrezat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("OdrezatZa").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("ZalozitAutomatickyNovyProdukt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' Znacka is greyed out when brand resolution is off for this supplier. Prefix is handled
        ' the same way below. The colours are decided only when the layout initializes, using
        ' iIDSupplier at that moment.
        If UseBrandResolution(iIDSupplier) = False Then
            e.Layout.Bands(0).Columns("Znacka").CellAppearance.ForeColor = Color.DarkGray
        Else
            e.Layout.Bands(0).Columns("Znacka").CellAppearance.ForeColor = Color.Black
        End If

        If UsePrefixResolution(iIDSupplier) = False Then
            e.Layout.Bands(0).Columns("Prefix").CellAppearance.ForeColor = Color.DarkGray
        Else
            e.Layout.Bands(0).Columns("Prefix").CellAppearance.ForeColor = Color.Black
        End If

        e.Layout.Bands(0).Columns("Typ").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        e.Layout.Bands(0).Columns("Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' The saved layout is applied after the defaults above, so any setting it stores takes
        ' effect over them.
        IxlezaCaptionPV.GridLayout.LoadVzhled(Me.GrdPV, "IOS_PRAVIDLA_VYROBCU_1")
    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by their key. Every branch that changes data reloads the grid
    ''' afterwards.
    ''' </summary>
    Private Sub TmPravidlaVyrobcu_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TmPravidlaVyrobcu.ToolClick
        Select Case e.Tool.Key
            Case "Add"

                ' The new record's ID is obtained from the database before the dialog opens and
                ' passed to it together with New mode.
                Dim f As New FDPravidloVyrobce(Database.NewID("IOS_PravidlaVyrobcu"), iIDSupplier, OpenModeList.[New])
                ' The grid reloads only when the dialog returns OK. Dispose is called explicitly
                ' because a form shown with ShowDialog is not disposed when it closes.
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
                f.Dispose()
            Case "Edit"
                ' Uses the grid's single selected ID. SetTlacitka enables Edit only while at least
                ' one row is selected.
                Dim f As FDPravidloVyrobce = New FDPravidloVyrobce(GrdPV.SelectedID, iIDSupplier, OpenModeList.Edit)
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
                f.Dispose()
            Case "Aktualizovat"
                Nacist()
            Case "DeleteAll"
                ' Two confirmations are required, and any answer other than Yes to either one
                ' cancels.
                If MsgboxTranslated("Opravdu odstranit všechny položky?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                If MsgboxTranslated("POZOR: Budou odstraněny všechny položky. Přesto pokračovat?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.OkCancel Or MsgBoxStyle.Critical, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

                Dim cmd As New SqlCommand
                cmd.Connection = Database.Connection
                Try
                    ' Removes every rule of this supplier, not only the rows that the current
                    ' filter shows.
                    cmd.CommandText = "delete from  IOS_PravidlaVyrobcu where ID_Kontakt = " & iIDSupplier
                    cmd.ExecuteNonQuery()

                    Nacist()
                Catch ex As Exception
                    Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Finally
                    ' Runs after both success and failure, so the command is closed either way.
                    Database.Close(cmd)
                End Try

            Case "Delete"
                If MsgboxTranslated("Opravdu odstranit označené položky?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                Dim cmd As New SqlCommand
                cmd.Connection = Database.Connection
                Try
                    ' Issues one DELETE per selected ID on the same command. If one of them fails,
                    ' the earlier deletions remain, the later IDs are skipped, and the reload
                    ' inside the Try does not run.
                    For Each id As Integer In GrdPV.SelectedIDs
                        cmd.CommandText = "delete from  IOS_PravidlaVyrobcu where id = " & id
                        cmd.ExecuteNonQuery()
                    Next

                    Nacist()
                Catch ex As Exception
                    Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Finally
                    Database.Close(cmd)
                End Try

            Case "Export"
                ' Exports the rows as currently loaded in the grid, with the caption filter
                ' already applied.
                DataExporter.ExportGrid(GrdPV)

            Case ("Import")

                ' Rule import for this supplier. The grid reloads only after OK.
                Dim f As FIPravidloVyrobce = New FIPravidloVyrobce(iIDSupplier)
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
                f.Dispose()

            Case ("Import_Davka")

                ' Batch import variant, with the same supplier ID and the same reload after OK.
                Dim f As FIPravidloVyrobceDavka = New FIPravidloVyrobceDavka(iIDSupplier)
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
                f.Dispose()

        End Select
    End Sub

#Region " Tlačítka "
    ''' <summary>
    ''' A new search in the caption control reloads the grid so that SQL_GetTextQry picks up the
    ''' changed filter.
    ''' </summary>
    Private Sub IxlezaCaptionPV_OnSearch() Handles IxlezaCaptionPV.OnSearch
        Nacist()
    End Sub

    Private Sub GrdPV_OnSelectionChange() Handles GrdPV.OnSelectionChange
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Edit and Delete are usable exactly when the grid has one or more selected IDs.
    ''' </summary>
    Private Sub SetTlacitka()
        If GrdPV.SelectedIDs.Count > 0 Then
            Me.TmPravidlaVyrobcu.Tools("Edit").SharedProps.Enabled = True
            Me.TmPravidlaVyrobcu.Tools("Delete").SharedProps.Enabled = True
        Else
            Me.TmPravidlaVyrobcu.Tools("Edit").SharedProps.Enabled = False
            Me.TmPravidlaVyrobcu.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Editing a row directly in the grid follows the same path as the toolbar Edit button.
    ''' </summary>
    Private Sub GrdPV_OnEdit() Handles GrdPV.OnEdit
        Dim f As FDPravidloVyrobce = New FDPravidloVyrobce(GrdPV.SelectedID, iIDSupplier, OpenModeList.Edit)
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then Nacist()
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Re-enables the controls once loading finishes, then reapplies the button state to match the
    ''' fresh selection.
    ''' </summary>
    Private Sub GrdPV_OnAsyncLoadEnd() Handles GrdPV.OnAsyncLoadEnd
        IxlezaCaptionPV.Enabled = True
        TmPravidlaVyrobcu.Enabled = True
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' While rows are loading, the caption and toolbar are locked so that no search or toolbar
    ''' action can start another load or act on an incomplete grid.
    ''' </summary>
    Private Sub GrdPV_OnAsyncLoadStart() Handles GrdPV.OnAsyncLoadStart
        IxlezaCaptionPV.Enabled = False
        TmPravidlaVyrobcu.Enabled = False
    End Sub


#End Region

End Class
