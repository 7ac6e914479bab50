' Lists and maintains the point-valued items of one price action: rows of
' SKLAD_Produkty_Akce_PolozkyZaBody with ID_Typ 1, joined to their level-1 product group and its
' name. A caller first passes the action ID to the public Nacist, which stores it in iIDAkce. The
' private Nacist then builds the query, lets the search sublist adjust it and loads the grid.
' Every later reload reuses that stored ID. Toolbar clicks and double-clicks open the add, edit or
' import dialogs or delete the selected rows, then reload, while Set_Tlacitka keeps Edit and
' Delete in step with the selection.
Imports Core.NETCore.Localization.Translator
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Core.Enums
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.NETCore
Imports Core.NETCore.Exporting
Imports Ixleza.Controls.UI

Public Class CenoveAkcePolozkyZaBodyKarty

    Private EventsDisabled As Boolean = False

    Sub New()
        InitializeComponent()
        ' These field names are the aliases the query in Nacist returns (Kod_Zbozi, Nazev,
        ' Znacka), so searches can refer to the loaded columns.
        IxlezaCaptionSublist1.AddSearchColumn("Číslo skupiny/kat.číslo", "Kod_Zbozi")
        IxlezaCaptionSublist1.AddSearchColumn("Název položky", "Nazev")
        IxlezaCaptionSublist1.AddSearchColumn("Výrobce/značka", "Znacka")


        ' No row is selected yet, so this starts with Edit and Delete disabled.
        Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Stays -1 until the public Nacist is called, so a load before that filters on ID_Akce = -1.
    ''' </summary>
    Private iIDAkce As Integer = -1
    ''' <summary>
    ''' Entry point for the host. The stored ID is also what the Add, Edit and Import dialogs
    ''' receive.
    ''' </summary>
    Public Sub Nacist(ByVal IDAkce As Integer)
        iIDAkce = IDAkce
        Nacist()
    End Sub

    ''' <summary>
    ''' The inner join drops items whose ID_Skupina is not a level-1 product. The left join keeps
    ''' items without a name row, so Nazev becomes '' + ' ' + Nazev_2. For example, a null name with
    ''' Nazev_2 "X" gives " X".
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim Qry As String = _
            "" & vbLf & _
            " SELECT      SKLAD_Produkty_Akce_PolozkyZaBody.ID, " & vbLf & _
            "             SKLAD_Produkty_Akce_PolozkyZaBody.ID_Akce, " & vbLf & _
            "             SKLAD_Produkty_Akce_PolozkyZaBody.ID_Typ, " & vbLf & _
            "             SKLAD_Produkty_Akce_PolozkyZaBody.ID_Skupina, " & vbLf & _
            "             Skupiny.Kod_Zbozi, " & vbLf & _
            "             Skupiny.TecDoc_BrandName as Znacka , " & vbLf & _
            "             isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'') as Nazev, " & vbLf & _
            "             SKLAD_Produkty_Akce_PolozkyZaBody.Body " & vbLf & _
            " FROM        SKLAD_Produkty_Akce_PolozkyZaBody with (nolock) " & vbLf & _
            "             INNER JOIN " & vbLf & _
            "             (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON SKLAD_Produkty_Akce_PolozkyZaBody.ID_Skupina = Skupiny.ID " & vbLf & _
            "             LEFT JOIN " & vbLf & _
            "             SKLAD_CIS_Nazvy with (nolock) ON Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID " & vbLf & _
            " WHERE       SKLAD_Produkty_Akce_PolozkyZaBody.ID_Akce = " & iIDAkce & vbLf & _
            "         AND SKLAD_Produkty_Akce_PolozkyZaBody.ID_Typ = 1 "

            ' The search sublist rewrites the query with its current search input before loading,
            ' so OnSearch only needs to call Nacist again.
            Qry = IxlezaCaptionSublist1.SQL_GetTextQry(Qry)

            Grd.LoadData(Qry, True)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' The ID columns are hidden but not removed, because Edit, Delete and double-click read the ID
    ''' cell of the selected rows.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

            Grd.DisplayLayout.Bands(0).Columns("ID").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("ID_Akce").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("ID_Typ").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("ID_Skupina").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Číslo skupiny"
            Grd.DisplayLayout.Bands(0).Columns("Znacka").Header.Caption = "Výrobce"
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = "Název"
            Grd.DisplayLayout.Bands(0).Columns("Body").Header.Caption = "Body"

            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Znacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Body").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Znacka").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Format = ""
            ' Points show with two decimals: 5 displays as 5.00 and 0.5 as 0.50.
            Grd.DisplayLayout.Bands(0).Columns("Body").Format = "#0.00"

            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Width = 150
            Grd.DisplayLayout.Bands(0).Columns("Znacka").Width = 110
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Width = 250
            Grd.DisplayLayout.Bands(0).Columns("Body").Width = 80

            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Bands(0).Columns("Body").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True


            ' Runs after the column defaults above, under a fixed layout key for this list.
            IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "POLOZKY_CEN_AKCE_ZA_BODY_NA_KARTU_54326584")


        Catch
            ' Layout errors only show a translated message box instead of going through
            ' ErrorHandler as the other handlers do.
            MsgboxTranslated(Err.Description, vbOKOnly, Nothing, "")
        End Try

    End Sub

    ''' <summary>
    ''' Exactly one selected row enables Edit and Delete. More than one enables only Delete, because
    ''' the edit dialog takes a single ID. No selection disables both. Other tools are never touched
    ''' here.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count = 1 Then
            tbDefault.Tools.Item("Edit").SharedProps.Enabled = True
            tbDefault.Tools.Item("Delete").SharedProps.Enabled = True
        ElseIf Grd.Selected.Rows.Count > 1 Then
            tbDefault.Tools.Item("Edit").SharedProps.Enabled = False
            tbDefault.Tools.Item("Delete").SharedProps.Enabled = True
        Else
            tbDefault.Tools.Item("Edit").SharedProps.Enabled = False
            tbDefault.Tools.Item("Delete").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keyboard and mouse selection changes both refresh the button state.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Both toolbar managers route here. Every branch that changes data reloads the grid afterwards
    ''' so it matches the table.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick, tbDefault.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Edit"
                    ' Edit opens the first selected row's ID with False. It reloads only when the
                    ' dialog returns OK.
                    Using Chg_Add_ProduktAkcePolozkaZaBody As New Add_ProduktAkcePolozkaZaBodyKarty(Me.Grd.Selected.Rows(0).Cells("ID").Value, Me.iIDAkce, False)
                    If Chg_Add_ProduktAkcePolozkaZaBody.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    End If
                    End Using
                Case "Add"
                    ' A new ID for the table is obtained before the dialog opens and passed with
                    ' True. Cancelling means no reload.
                    Using Add_Add_ProduktAkcePolozkaZaBody As New Add_ProduktAkcePolozkaZaBodyKarty(NewID("SKLAD_Produkty_Akce_PolozkyZaBody"), Me.iIDAkce, True)
                    If Add_Add_ProduktAkcePolozkaZaBody.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    End If
                    End Using
                Case "Delete"
                    If MsgboxTranslated(LocalizedString(822), MsgBoxStyle.OkCancel Or MsgBoxStyle.Exclamation, Nothing, "") = MsgBoxResult.Ok Then
                        Dim Qry As New Core.IxlezaSQLCommand
                        Try
                            ' Joins the selected IDs with commas. For example, rows 4, 7 and 9
                            ' give "4, 7, 9" and the statement DELETE ... WHERE ID IN (4, 7, 9).
                            Dim ListID As String = ""
                            For i = 0 To Me.Grd.Selected.Rows.Count - 1
                                ListID = ListID & IIf(ListID = "", Me.Grd.Selected.Rows(i).Cells("ID").Value, ", " & Me.Grd.Selected.Rows(i).Cells("ID").Value)
                            Next
                            Qry.CommandText = " DELETE FROM SKLAD_Produkty_Akce_PolozkyZaBody WHERE ID IN (" & ListID & ") "
                            Qry.ExecuteNonQuery()
                        Catch ex As Exception
                            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                        Finally
                            ' Sits in Finally so it is reached whether or not the delete threw.
                            Close(Qry)
                        End Try
                        ' Reloads even after a failed delete, so the grid shows whatever rows
                        ' remain.
                        Nacist()
                    End If
                Case "Refresh"
                    Nacist()
                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Import"

                    ' Import receives the current action ID. The grid reloads after the dialog
                    ' closes, whatever its result.
                    Using Add_Add_ProduktAkcePolozkaZaBody As New CenoveAkceImport(Me.iIDAkce)
                    Add_Add_ProduktAkcePolozkaZaBody.ShowDialog()
                    End Using
                    Nacist()

                Case Else
            End Select
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Double-click opens the same edit dialog as the Edit tool, but any exception, such as no
    ''' selected row for Rows(0), is swallowed without a message.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Try
            Using Chg_Add_ProduktAkcePolozkaZaBody As New Add_ProduktAkcePolozkaZaBodyKarty(Me.Grd.Selected.Rows(0).Cells("ID").Value, Me.iIDAkce, False)
            If Chg_Add_ProduktAkcePolozkaZaBody.ShowDialog = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
            End Using
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A new search reruns Nacist, which picks up the search input through SQL_GetTextQry.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub
End Class
