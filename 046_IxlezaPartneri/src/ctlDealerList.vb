' Shows, in a grid, the contact rows whose parent ID matches a given value, and lets the user
' search, add, edit, delete, export and refresh them. The public Nacist stores the parent ID and
' calls the private Nacist. That method builds the query, lets the caption sublist add its search
' filter, sorts the result by company name and binds it to the grid. Toolbar clicks, the grid's
' edit event and the sublist's search event all reload through the private Nacist. Set_Tlacitka
' then enables Edit and Delete to match the grid's selection.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports Core.NETCore.Database
Imports Core.NETCore
Imports Core.NETCore.Exporting
Imports Core.NETCore.Partneri

Public Class ctlDealerList

    ''' <summary>
    ''' Parent ID used in the query's WHERE clause and passed to Add_Dealer. It stays -1 until
    ''' Nacist(IDSidlo) is called, so a refresh before that filters on ID_Materska=-1.
    ''' </summary>
    Private iIDSidlo As Integer = -1
    Private Loaded As Boolean = False

    Public Sub New()

        InitializeComponent()

        ' Captions are translated with the current method name as the key, which inside a
        ' constructor is ".ctor".
        IxlezaCaptionSublist1.AddSearchColumn(TSaver.TranslateObject(Reflection.MethodBase.GetCurrentMethod.Name, "Nazev_Provozovny", "Název provozovny"), "Nazev_Provozovny")
        IxlezaCaptionSublist1.AddSearchColumn(TSaver.TranslateObject(Reflection.MethodBase.GetCurrentMethod.Name, "Adresa_Ulice", "Adresa - ulice"), "Adresa_Ulice")
        IxlezaCaptionSublist1.AddSearchColumn(TSaver.TranslateObject(Reflection.MethodBase.GetCurrentMethod.Name, "Adresa_Mesto", "Adresa - město"), "Adresa_Mesto")
        ' Poznamka_1 is hidden as a column because InitializeLayout shows it as a row preview
        ' instead.
        IxlezaCaptionSublist1.GridLayout.HiddenColumns = "Poznamka_1"

    End Sub

    Public Sub Nacist(ByVal IDSidlo As Integer)

        ' The ID is stored before reloading because the reload, the Add tool and later refreshes
        ' all read it from this field.
        iIDSidlo = IDSidlo

        Nacist()
    End Sub

    Private Sub Nacist()

        ' DoEvents around the cursor change lets the wait cursor paint before the query blocks the
        ' UI thread.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        Try

            ' The LEFT JOIN keeps contacts with no matching transport group, and their
            ' NazevDopravy comes back null. The select order matters, because InitializeLayout
            ' hides ID and Poznamka_1 by position, as columns 0 and 1.
            Dim Qry As String = "SELECT		SYSTEM_Kontakty.ID, " & _
                        "			SYSTEM_Kontakty.Poznamka_1, " & _
                        "			SYSTEM_Kontakty.NazevFirmy as Nazev_Provozovny, " & _
                        "			SYSTEM_Kontakty.Ulice as Adresa_Ulice, " & _
                        "			SYSTEM_Kontakty.Mesto as Adresa_Mesto, " & _
                        "			SYSTEM_Kontakty.Stat as Adresa_Stat, " & _
                        "			isnull(SYSTEM_Kontakty.Objednavky_Skupina,'') as Objednavky_Skupina, " & _
                        "			DOPRAVA_CIS_SkupinyDoprav.NazevDopravy  " & _
                        "FROM		SYSTEM_Kontakty with (nolock) " & _
                        " " & _
                        "			LEFT JOIN " & _
                        "			DOPRAVA_CIS_SkupinyDoprav with (nolock) ON SYSTEM_Kontakty.Doprava_Ostatni_Val = DOPRAVA_CIS_SkupinyDoprav.ID  " & _
                        "WHERE		SYSTEM_Kontakty.ID_Materska=" & iIDSidlo

            ' The sublist adds its search condition to the query, so ORDER BY is appended only
            ' afterwards to stay at the end of the statement.
            Qry = IxlezaCaptionSublist1.SQL_GetTextQry(Qry)

            Qry += "  ORDER BY SYSTEM_Kontakty.NazevFirmy "

            Dim cmd As New SqlCommand(Qry, Core.NETCore.Database.Connection)
            Try
                Dim table As New DataTable
                ' The DataTable reads the whole result before the Finally closes the command.
                table.Load(cmd.ExecuteReader)


                Grd.DataSource = table

            Finally
                Core.NETCore.Database.Close(cmd)
            End Try

        Catch ex As Exception

            ' Errors are reported rather than rethrown, and the grid keeps its previous data
            ' source.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' This runs in Finally so that the button states match the selection even when loading
            ' failed.
            Set_Tlacitka()
        End Try
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.Default)
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Several rows can be selected, but Edit and Delete act only on the first selected row.
        e.Layout.Override.SelectTypeRow = SelectType.Extended
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).ColHeaderLines = 2

        ' Hiding by index depends on ID and Poznamka_1 being the first two columns of the query.
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True

        e.Layout.Bands(0).Columns("Nazev_Provozovny").Header.Caption = "Název firmy"
        e.Layout.Bands(0).Columns("Adresa_Ulice").Header.Caption = "Ulice"
        e.Layout.Bands(0).Columns("Adresa_Mesto").Header.Caption = "Město"
        e.Layout.Bands(0).Columns("Adresa_Stat").Header.Caption = "Stát"
        e.Layout.Bands(0).Columns("Objednavky_Skupina").Header.Caption = "Obj. skup"
        e.Layout.Bands(0).Columns("NazevDopravy").Header.Caption = "Doprava/trasa"

        e.Layout.Bands(0).Columns("Nazev_Provozovny").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        ' Poznámka
        e.Layout.Bands(0).AutoPreviewField = "Poznamka_1"
        e.Layout.Bands(0).AutoPreviewEnabled = True
        e.Layout.Bands(0).AutoPreviewMaxLines = 4
        e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = System.Drawing.Color.SteelBlue
        e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = System.Drawing.Color.White

        ' The stored layout is loaded last, so anything it sets overrides the settings made above.
        IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "ASDAJKSDS34654-PROVOZOVNY-105dd51-A")

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"

                    ' The list reloads only when Add_Dealer returns a positive value.
                    If Partner.GetNew.Add_Dealer(iIDSidlo) > 0 Then
                        Nacist()
                    End If
                Case "Edit"
                    ' This assumes a selected row, which Set_Tlacitka ensures by disabling Edit
                    ' otherwise. The list reloads only when Open returns True.
                    If Partner.GetNew.Open(Grd.Selected.Rows(0).Cells("ID").Value) Then Nacist()
                Case "Delete"
                    If MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        ' On Deleted, the row is removed from the grid locally without a reload.
                        ' Every other response only shows a message and leaves the grid unchanged.
                        Select Case Partner.Delete(Val(Grd.SelectedID), False)
                            Case Partner.DeleteResponse.Deleted
                                Grd.Selected.Rows(0).Delete(False)
                            Case Partner.DeleteResponse.ErrorOccurred
                                MsgboxTranslated(TSaver.TranslateObject(Reflection.MethodBase.GetCurrentMethod.Name, "_Error", "Při odstranění záznamu došlo k chybě."), MsgBoxStyle.Information, Nothing, "")
                            Case Partner.DeleteResponse.NoApproved
                                MsgboxTranslated(TSaver.TranslateObject(Reflection.MethodBase.GetCurrentMethod.Name, "NoApproved", "Pro odstranění záznamu nemáte dostatečné prověření."), MsgBoxStyle.Information, Nothing, "")
                            Case Partner.DeleteResponse.NoRights
                                MsgboxTranslated(TSaver.TranslateObject(Reflection.MethodBase.GetCurrentMethod.Name, "NoRights", "Pro odstranění záznamu nemáte potřebné oprávnění."), MsgBoxStyle.Information, Nothing, "")
                            Case Partner.DeleteResponse.Undeletable
                                MsgboxTranslated(TSaver.TranslateObject(Reflection.MethodBase.GetCurrentMethod.Name, "Undeletable", "Záznam nelze odstranit protože se k němu vztahují vazby na dokumenty nebo karty zboží."), MsgBoxStyle.Information, Nothing, "")
                        End Select
                    End If
                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                ' A refresh reloads with the stored parent ID and the current search text.
                Case "Aktualizovat"
                    Nacist()
            End Select
        Catch ex As Exception
            ' An exception from any tool is reported here and is not rethrown.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        ' Same behaviour as the toolbar's Edit tool: open the first selected row and reload if
        ' Open returns True.
        If Partner.GetNew.Open(Grd.Selected.Rows(0).Cells("ID").Value) Then Nacist()
    End Sub

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        ' Reloading applies the new search text through SQL_GetTextQry.
        Nacist()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Edit and Delete are enabled exactly when at least one row is selected. For example, zero
    ''' selected rows disables both tools.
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

End Class
