' Shows the catalog-number mappings stored in SKLAD_Produkty_TecDocCCNumbers in a grid, each
' joined to its product group and that group's name. The constructor registers the search columns
' and then calls Nacist, which builds the query, passes it through the main bar and loads the grid
' asynchronously. Toolbar actions, grid edits and searches all end in Nacist, so the grid is
' reloaded after each change. SetButtonLayout enables Add, Edit and Delete only while at least one
' row is selected.
Imports System.Data.SqlClient
Imports Core
Imports Ixleza.Controls
Imports Core.Security

Public Class frmTecDocNumbers

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        IFormMainBar1.AddSearchColumn("Číslo skupiny", "KodSkupiny")
        ' Each second argument is a column alias produced by the query in Nacist, so renaming an
        ' alias there means updating it here too.
        IFormMainBar1.AddSearchColumn("Výrobce", "NazevVyrobce")
        IFormMainBar1.AddSearchColumn("TecDoc číslo skupiny", "TecDocNo")
        IFormMainBar1.AddSearchColumn("TecDoc výrobce", "TecDocBrandName")

        ' The search columns are registered before the first load, so they already exist when
        ' Nacist hands the query to the main bar.
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            Dim qry As String
            ' A null IDType counts as 0 and shows 'TecDoc', 1 shows 'Laximo' and any other value
            ' shows '---'. The LEFT JOINs keep mappings whose group or name row is missing. LTRIM
            ' removes the leading space when Nazev is null: Nazev null and Nazev_2 'X' give ' X'
            ' and then 'X'.
            qry = "SELECT		SKLAD_Produkty_TecDocCCNumbers.ID, " & _
            "					SKLAD_Produkty_TecDocCCNumbers.ID_Skupina , " & _
            "					Skupiny.Kod_Zbozi as KodSkupiny , " & _
            "					Skupiny.TecDoc_BrandName as NazevVyrobce, " & _
            "					ltrim(isnull(Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'')) as NazevSkupiny,  " & _
            "					SKLAD_Produkty_TecDocCCNumbers.TecDocNo, " & _
            "					SKLAD_Produkty_TecDocCCNumbers.TecDocBrandName, " & _
            "					SKLAD_Produkty_TecDocCCNumbers.TecDocBrandID, " & _
            "                   ISNULL(SKLAD_Produkty_TecDocCCNumbers.IDType, 0) AS IDType, " & _
            "                   CASE " & _
            "                       WHEN ISNULL(SKLAD_Produkty_TecDocCCNumbers.IDType, 0) = 0 THEN 'TecDoc' " & _
            "                       WHEN ISNULL(SKLAD_Produkty_TecDocCCNumbers.IDType, 0) = 1 THEN 'Laximo' " & _
            "                       ELSE '---' " & _
            "                   END AS Catalog " & _
            "FROM			SKLAD_Produkty_TecDocCCNumbers with (nolock)  " & _
            "										LEFT JOIN " & _
            "					SKLAD_Produkty Skupiny with (nolock)  " & _
            "					ON SKLAD_Produkty_TecDocCCNumbers.ID_Skupina=Skupiny.ID " & _
            "					LEFT JOIN " & _
            "					SKLAD_CIS_Nazvy Nazvy with (nolock) " & _
            " ON Skupiny.ID_Nazev=Nazvy.ID " & _
            "					"
            ' The text returned by the main bar replaces qry, so the grid runs whatever the main
            ' bar adds to it.
            qry = IFormMainBar1.SQL_GetTextQry(qry)
            IxleZaGrid1.LoadDataAsync(qry, True, Me)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' This runs after the Try block, so the button states are refreshed even when building or
        ' starting the load fails.
        SetButtonLayout()
    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ' A fresh ID comes from NewID, and the group is taken from the selected row. Add
                ' therefore needs a selection, which is why SetButtonLayout disables it without
                ' one.
                Dim objectAdd As New frmTecDocCC_NumberAdd(Core.NETCore.Database.NewID("SKLAD_Produkty_TecDocCCNumbers"), IxleZaGrid1.SelectedID("ID_Skupina"), True)
                If objectAdd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
            Case "Edit"
                Dim objectAdd As New frmTecDocCC_NumberAdd(IxleZaGrid1.SelectedID, IxleZaGrid1.SelectedID("ID_Skupina"), False)
                If objectAdd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
            Case "Delete"
                If MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    Dim cmd As New SqlCommand
                    cmd.Connection = NETCore.Database.Connection
                    Try
                        Dim Item As Integer
                        ' Each selected ID is deleted by its own command. If one delete fails, the
                        ' loop stops, the earlier deletes remain and the reload is skipped. The
                        ' Finally block still closes the command.
                        For Each Item In IxleZaGrid1.SelectedIDs
                            cmd.CommandText = "DELETE SKLAD_Produkty_TecDocCCNumbers WHERE ID=" & Item
                            cmd.ExecuteNonQuery()
                        Next
                        Nacist()
                    Catch ex As Exception
                        NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                    Finally
                        NETCore.Database.Close(cmd)
                    End Try
                End If

            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
            Case "Import"
                Dim objectAdd As New Import_TecDocCCNumbers
                ' The import form is shown through FormManager and no reload follows here, so new
                ' rows appear only after Refresh or a search.
                NETCore.UserInterface.FormManager.Show(objectAdd, Me)
            Case "Refresh"
                Nacist()
        End Select
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            ' Columns 0 and 1 are ID and ID_Skupina by their position in the SELECT list, so
            ' reordering the query changes which columns get hidden.
            .Columns(0).Hidden = True
            .Columns(1).Hidden = True
            .Columns.Item("IDType").Hidden = True
            .Columns.Item("KodSkupiny").Header.Caption = "Číslo skupiny" & vbCrLf & "(kat. číslo)"
            .Columns.Item("NazevVyrobce").Header.Caption = "Výrobce"
            .Columns.Item("NazevSkupiny").Header.Caption = "Název"
            .Columns.Item("TecDocNo").Header.Caption = "TecDoc" & vbCrLf & "číslo"
            .Columns.Item("TecDocBrandName").Header.Caption = "Tecdoc" & vbCrLf & "výrobce"
            .Columns.Item("TecDocBrandID").Header.Caption = "TecDoc" & vbCrLf & "ID"
            .Columns.Item("IDType").Header.Caption = "ID" & vbCrLf & "katalogu"
            .Columns.Item("Catalog").Header.Caption = "Katalog"
        End With
        ' The saved layout is applied after the captions are set, and the key string identifies
        ' this grid's stored layout.
        CtlVzhled1.GridLayout.LoadVzhled(IxleZaGrid1, "DALSI_CISLA_TECDOC_6772D71F-CE7F-4F02-BA7C-72B492313E2F")
    End Sub

    ''' <summary>
    ''' Opening a row from the grid behaves the same as the Edit tool: it opens the existing ID and
    ''' reloads only on OK.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Dim objectAdd As New frmTecDocCC_NumberAdd(IxleZaGrid1.SelectedID, IxleZaGrid1.SelectedID("ID_Skupina"), False)
        If objectAdd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub


    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
    End Sub

    Public Sub SetButtonLayout()
        ' When no row is selected, Add, Edit and Delete are all disabled, because each of them
        ' reads values from the selected rows.
        If IxleZaGrid1.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Add").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' A search rebuilds the whole query through Nacist, instead of filtering the rows already
    ''' loaded.
    ''' </summary>
    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        Nacist()
    End Sub
End Class
