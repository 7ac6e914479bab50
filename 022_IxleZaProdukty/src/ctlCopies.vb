' A user control that lists the products linked as copies of one main group, meaning rows of
' SKLAD_Produkty whose IDOrigin equals the stored group ID. Nacist(ID) stores that ID and loads
' the grid, and later reloads use the stored value. The toolbar adds a link through the
' ConnectCopy dialog, removes a link by resetting IDOrigin, exports the grid, or refreshes it.
' Editing a row opens that product's group record. Every load and every selection change ends by
' enabling Delete only when a row is selected.
Imports Infragistics.Win.UltraWinGrid

Public Class ctlCopies
    Public isInitialized As Boolean = False
    ''' <summary>
    ''' Group ID used by every query and by the Add dialog. It stays -1 until Nacist(ID) runs, so a
    ''' parameterless load before that filters on IDOrigin=-1.
    ''' </summary>
    Dim iID As Integer = -1

    ''' <summary>
    ''' Initializes control, loads data
    ''' </summary>
    ''' <param name="ID">ID of main group</param>
    Public Sub Nacist(ByVal ID As Integer)
        iID = ID
        Nacist()
        ' Set even when the load failed, because Nacist() handles its own exceptions and does not
        ' rethrow them.
        isInitialized = True
    End Sub

    ''' <summary>
    ''' Loads all copies of the main group
    ''' </summary>
    Public Sub Nacist()
        Try

            ' Nazev joins the catalog name and Nazev_2, with each null turned into empty text, so
            ' a product with no matching catalog row from the LEFT JOIN still gets a name.
            Dim qry As String = "SELECT		" & _
                                    "SKLAD_Produkty.ID, 			" & _
                                    "SKLAD_Produkty.Kod_Zbozi, 			" & _
                                    "SKLAD_Produkty.TecDoc_BrandName as Vyrobce, 			" & _
                                    "isnull(SKLAD_CIS_Nazvy.Nazev,'') + isnull(SKLAD_Produkty.Nazev_2,'') as Nazev " & _
                                "FROM		" & _
                                    "SKLAD_Produkty with (nolock) 			" & _
                                "LEFT JOIN 			" & _
                                    "SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID=SKLAD_Produkty.ID_Nazev " & _
                                "WHERE		" & _
                                    "SKLAD_Produkty.IDOrigin=" & iID

            IxleZaGrid1.LoadData(qry, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs in Finally so the Delete button matches the grid's selection even after a
            ' failed load.
            Call SetTlacitka()
        End Try
    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            .Columns("ID").Hidden = True
            With .Columns("Kod_Zbozi")
                .Header.Caption = "Číslo skupiny" & vbCrLf & "(kat. číslo)"
                .Width = 100
            End With

            With .Columns("Vyrobce")
                .Header.Caption = "Výrobce"
                .Width = 120
            End With

            With .Columns("Nazev")
                .Header.Caption = "Název položky"
                .Width = 300
            End With
        End With
    End Sub

    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Core.NETCore.Produkty.Skupina.GetNew.Open(IxleZaGrid1.SelectedID)
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Dim F As New ConnectCopy(iID)
                ' The grid reloads only when the dialog returns OK, so a cancelled link leaves the
                ' list unchanged.
                If F.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Call Nacist()
                End If
                F.Dispose()
            Case "Edit"
            Case "Delete"

                ' Only Yes continues; No and Cancel both leave the data untouched.
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odebrat skupinu z kopíí původní skupiny? (obě karty ůstanou v systému zachovány beze změny).", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, Nothing, "") = MsgBoxResult.Yes Then
                    Dim _c As New SqlClient.SqlCommand
                    _c.Connection = Core.NETCore.Database.Connection
                    Try
                        ' Removing a copy only resets its IDOrigin to -1, so both product records
                        ' remain and the row simply drops out of this list on reload.
                        _c.CommandText = "UPDATE SKLAD_Produkty SET IDOrigin=-1 WHERE ID=" & IxleZaGrid1.SelectedID
                        _c.ExecuteNonQuery()
                        Call Nacist()

                    Catch bug As Exception
                        Core.NETCore.UI.ErrorHandler.HandleErr(bug, Reflection.MethodBase.GetCurrentMethod())
                    Finally
                        Core.NETCore.Database.Close(_c)
                    End Try

                End If

            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
            Case "Aktualizovat"
                Call Nacist()
        End Select

    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetTlacitka()
    End Sub

    Private Sub SetTlacitka()
        ' Any SelectedID below 1 disables Delete, and 1 or above enables it.
        If IxleZaGrid1.SelectedID < 1 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

End Class
