''' <summary>
''' A user control that lists the rows of UCTO_Kontrolni_Hlaseni in the GrdHlavni grid, joined three
''' times to UZIVATELE to show who created, last edited and exported each row, and lets the user
''' refresh, export, add, edit or delete them from the TMHlavni toolbar. Nacist is the one loading
''' path: it passes GetViewQuery through the search filter of IxlezaCaptionNV and loads the grid
''' asynchronously, and it runs again after a search, a refresh, an XML export and a delete. Add and
''' Edit open nothing here; they raise IDUpdated so the host can open the row, with Rok and Mesic
''' given as -1 for an existing row and as the chosen values for a new one. XML export only raises
''' Export with the chosen path, and the host does the writing.
''' </summary>
Public Class ctlHlavni

    Public Event IDUpdated(ByVal ID As Integer, ByVal Rok As Integer, ByVal Mesic As Integer)
    Public Event Export(ByVal File As String)

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Call InitializeComponent()

        ' The grid is filled once at construction, before the search column is registered; each
        ' later search reloads it through IxlezaCaptionNV_OnSearch.
        Nacist()

        IxlezaCaptionNV.AddSearchColumn("Číslo jednací výzvy", "Cislo_Jed_Vyzvy", True)
    End Sub
    ''' <summary>
    ''' Builds the base select with no where clause. Its column aliases are the keys that
    ''' Grd_InitializeLayout looks up, so renaming an alias needs the same change there or the
    ''' Columns lookup fails. datum_exportu and exportoval come from Datum_Smazani and ID_Smazal.
    ''' </summary>
    Function GetViewQuery() As String

        GetViewQuery = " select kh.ID, kh.Cislo_Jed_Vyzvy, kh.Rok, kh.Mesic, kh.Druh_Kont_Hlaseni, kh.Datum_Vytvoreni as datum_sestaveni, kh.Datum_Upravy as datum_upravy, uu.Jmeno +' '+ uu.Prijmeni as upravil, u.Jmeno +' '+ u.Prijmeni as sestavil, Datum_Smazani as datum_exportu, ue.Jmeno +' '+ ue.Prijmeni as exportoval " & _
                            "from UCTO_Kontrolni_Hlaseni kh " & _
                            "left join UZIVATELE u on u.ID = kh.ID_Zavedl " & _
                            "left join UZIVATELE ue on ue.ID = kh.ID_Smazal " & _
                            "left join UZIVATELE uu on uu.ID = kh.ID_Upravil "

    End Function

    Sub Nacist()
        Try

            ' SQL_GetTextQry combines the base query with the current search input before the grid
            ' runs it. An exception raised while starting the load goes to HandleErr and is not
            ' rethrown.
            GrdHlavni.LoadDataAsync(IxlezaCaptionNV.SQL_GetTextQry(GetViewQuery), True, Me.ParentForm)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Returns the new ID, or 0 if updating the row fails, after the error is reported; NewID gives
    ''' -1 when no ID could be got.
    ''' </summary>
    Private Function NoveHlaseni(ByVal Mesic As Integer, ByVal Rok As Integer) As Integer

        Dim ID As Integer
        Try
            ' The row is filled by an update, not an insert, so it only takes effect if a row with
            ' this ID already exists after NewID. If no such row exists, ExecuteNonQuery affects
            ' no rows and raises no exception.
            ID = Core.NETCore.Database.NewID("UCTO_Kontrolni_Hlaseni")

            Dim cm As New SqlClient.SqlCommand("update UCTO_Kontrolni_Hlaseni set " & _
                                                              "Rok = @Rok " & _
                                                              ", Mesic = @Mesic " & _
                                                              ", ID_Zavedl = @ID_Zavedl" & _
                                                              ",Datum_Vytvoreni = @Datum_Vytvoreni" & _
                                                              " where id = @ID")
            cm.Connection = Core.NETCore.Database.Connection

            With cm.Parameters
                .Add("@Rok", SqlDbType.Int).Value = Rok
                .Add("@Mesic", SqlDbType.Int).Value = Mesic
                ' ID_Zavedl stores the current user, and GetViewQuery shows it as sestavil.
                ' Datum_Vytvoreni takes the local clock through Now.
                .Add("@ID_Zavedl", SqlDbType.Int).Value = Core.CurrentConnection.mdCurrent.User.ID
                .Add("@Datum_Vytvoreni", SqlDbType.DateTime).Value = Now
                .Add("@ID", SqlDbType.Int).Value = ID
            End With

            cm.ExecuteNonQuery()
            Core.NETCore.Database.Close(cm)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            ' Returning 0 here makes the caller's greater-than-zero test treat a failed update the
            ' same as a missing ID, so no IDUpdated is raised.
            ID = 0
        End Try

        Return ID
    End Function
    ''' <summary>
    ''' Runs when the grid binds its data. Clicking selects whole rows, and extended selection
    ''' allows several, but Edit and Delete act only on the first selected row.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdHlavni.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

        ' Two header lines make room for the captions below that contain vbNewLine.
        e.Layout.Bands(0).ColHeaderLines = 2

        ' Positions 1 to 10 order the visible columns; ID gets no position here.
        e.Layout.Bands(0).Columns("Rok").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Mesic").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Druh_Kont_Hlaseni").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Cislo_Jed_Vyzvy").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("datum_sestaveni").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("sestavil").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("datum_exportu").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("exportoval").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("datum_upravy").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("upravil").Header.VisiblePosition = 10

        e.Layout.Bands(0).Columns("Cislo_Jed_Vyzvy").Header.Caption = "Číslo jednací " & vbNewLine & " výzvy"
        e.Layout.Bands(0).Columns("Druh_Kont_Hlaseni").Header.Caption = "Druh " & vbNewLine & "  kontrolního hlášení"
        e.Layout.Bands(0).Columns("datum_sestaveni").Header.Caption = "Datum sestavení"
        e.Layout.Bands(0).Columns("datum_exportu").Header.Caption = "Datum exportu"
        e.Layout.Bands(0).Columns("sestavil").Header.Caption = "Sestavil"
        e.Layout.Bands(0).Columns("exportoval").Header.Caption = "Exportoval"
        e.Layout.Bands(0).Columns("upravil").Header.Caption = "Poslední úpravu " & vbNewLine & " provedl"
        e.Layout.Bands(0).Columns("datum_upravy").Header.Caption = "Datum úpravy"

        ' This format shows only day, month and year, so the time stored in these columns is
        ' hidden.
        e.Layout.Bands(0).Columns("datum_sestaveni").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("datum_exportu").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("datum_upravy").Format = "dd.MM.yyyy"

        e.Layout.Bands(0).Columns("Cislo_Jed_Vyzvy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Rok").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Druh_Kont_Hlaseni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Mesic").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("datum_sestaveni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("datum_exportu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("sestavil").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("exportoval").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("upravil").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("datum_upravy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.Layout.Bands(0).Columns("Rok").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Rok").CellAppearance.FontData.Name = "Arial"

        e.Layout.Bands(0).Columns("Mesic").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Mesic").CellAppearance.FontData.Name = "Arial"

    End Sub
    Private Sub IxlezaCaptionNV_OnSearch() Handles IxlezaCaptionNV.OnSearch
        Nacist()
    End Sub

    Private Sub TMHlavni_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TMHlavni.ToolClick

        ' Dispatches on the tool key; any key not listed here does nothing.
        Select Case e.Tool.Key
            Case "Aktualizovat"

                Nacist()

            Case "Export"

                Core.NETCore.Exporting.DataExporter.ExportGrid(GrdHlavni)

            Case "ExportToXml"

                Dim dlg As New SaveFileDialog

                dlg.Filter = "soubory XML (*.xml)|*.xml"
                ' The suggested name is a fixed template; no part of it is filled from the
                ' selected row.
                dlg.FileName = "DPHKH1_DIC_CISLO_ROK_MESIC_DRUH.xml"

                If dlg.ShowDialog = DialogResult.OK Then


                    ' RaiseEvent runs the host's handlers synchronously, so Nacist reloads only
                    ' after they return and shows any change they made.
                    RaiseEvent Export(dlg.FileName)

                    Nacist()
                End If

            Case "Edit"
                If GrdHlavni.Selected.Rows.Count = 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Není označeno žádné kontrolní hlášení", MsgBoxStyle.Information, Nothing, "")
                Else
                    ' The host receives -1 for both year and month here, while Add passes the
                    ' values chosen in frmNove. Only the first selected row is sent.
                    RaiseEvent IDUpdated(CInt(GrdHlavni.Selected.Rows(0).Cells("ID").Value), -1, -1)
                    Ixleza.Controls.UI.MsgboxTranslated("Kontrolní hlášení načteno.", MsgBoxStyle.Information, Nothing, "")
                End If

            Case "Add"
                Dim NewForm As New frmNove

                If NewForm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    ' A result of 0 or -1 means creation failed, so nothing is raised. The grid is
                    ' not reloaded on this path.
                    Dim NoveID As Integer = NoveHlaseni(NewForm.iMesic, NewForm.iRok)
                    If NoveID > 0 Then
                        RaiseEvent IDUpdated(NoveID, NewForm.iRok, NewForm.iMesic)
                    End If
                End If
            Case "Delete"
                If GrdHlavni.Selected.Rows.Count = 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Není označeno žádné kontrolní hlášení", MsgBoxStyle.Information, Nothing, "")
                Else
                    ' Deletes at once, with no confirmation, and only the first selected row. The
                    ' reload follows even if DeleteKh failed, because DeleteKh reports its own
                    ' errors.
                    DeleteKh(CInt(GrdHlavni.Selected.Rows(0).Cells("ID").Value))
                    Nacist()
                End If
        End Select
    End Sub
    Private Sub DeleteKh(ByVal ID As Integer)

        Try
            ' One command runs two statements that share the @ID parameter. The first removes the
            ' row itself, and the second removes its items linked by ID_Kontrolni_Hlaseni.
            Dim cm As New SqlClient.SqlCommand("delete UCTO_Kontrolni_Hlaseni where id = @ID delete UCTO_Kontrolni_Hlaseni_Polozka where ID_Kontrolni_Hlaseni = @ID")
            cm.Connection = Core.NETCore.Database.Connection
            cm.Parameters.Add("@ID", SqlDbType.Int).Value = ID
            cm.ExecuteNonQuery()
            Core.NETCore.Database.Close(cm)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub


End Class
