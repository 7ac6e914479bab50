''' <summary>
''' Loads one partner's search history into a grid and lets the user export it. Nacist(IDPartner)
''' stores the partner key and then calls the parameterless Nacist. That method queries
''' SHOP_SearchHistory for the key, lists the highest IDs first and binds the result to Grd. Binding
''' raises InitializeLayout, which hides the ID column and sets captions, date format and width.
''' </summary>
Public Class historylist


    ''' <summary>
    ''' Stays -1 until the overload with an argument runs; after that, parameterless reloads reuse
    ''' the last key given.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    Public Sub Nacist(IDPartner As Integer)
        iIDPartner = IDPartner
        Nacist()
    End Sub


    Public Sub Nacist()

        ' Pumping messages around the cursor change lets the wait cursor appear before the query
        ' blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        Try


            Dim strS As String = "Select     ID, " _
                               & "           Date, " _
                               & "           Search_Description " _
                               & "FROM       SHOP_SearchHistory " _
                               & "WHERE      ID_Partner=@IDPartner"


            ' Wrapping the query as a derived table lets the descending ID sort apply to the whole
            ' result.
            strS = "SELECT * from (" & strS & ") DTBLORDER ORDER BY ID Desc "

            Dim adapter = New System.Data.SqlClient.SqlDataAdapter(strS, Core.NETCore.Database.Connection)
            adapter.SelectCommand.Parameters.AddWithValue("@IDPartner", iIDPartner)
            Dim ds = New DataSet

            Dim dvmenu2 As DataView = New DataView()
            adapter.Fill(ds, "Tbl")
            ' Marking Date read-only stops grid edits to that column.
            ds.Tables(0).Columns("Date").ReadOnly = True

            dvmenu2.Table = ds.Tables(0)
            Me.Grd.DataSource = dvmenu2.Table
            Me.Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)

            Core.NETCore.Database.Close(adapter)

        Catch ex As Exception
            ' Errors go to the shared handler, and the cursor reset below still runs because it
            ' sits outside the Try.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Try

            With e.Layout
                .Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
                .ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
                .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
                .Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .Bands(0).ColHeadersVisible = True
            End With

            ' Column 0 is ID, the first column in the select list.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True

            Grd.DisplayLayout.Bands(0).Columns("Date").Header.Caption = "Datum"
            Grd.DisplayLayout.Bands(0).Columns("Search_Description").Header.Caption = "Hledání"


            ' The pattern shows day.month.year with no time part.
            Grd.DisplayLayout.Bands(0).Columns("Date").Format = "dd.MM.yyyy"

            Grd.DisplayLayout.Bands(0).Columns("Date").Width = 75


        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                ' Tools with any other key do nothing.
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
        End Select
    End Sub
End Class
