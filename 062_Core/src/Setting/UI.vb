' Opens a window with an editable grid of payroll groups, loaded by a SqlDataAdapter whose insert,
' update and delete commands write the edits back to MZDY_CIS_Skupiny when the window closes.
' Modal windows are disposed once the dialog returns, and modeless ones are just shown.
Namespace Setting.UI
''' <summary>
''' Okno nastaveni programu otevrene na danem oddilu. Oddil SallaryGroups je seznam mzdovych
''' skupin (MZDY_CIS_Skupiny: nazvy), ktery se uklada pri zavreni okna.
''' </summary>
Public Module Nastaveni

    Public Sub ShowSetting(ByVal Section As Enums.SectionList, ByVal Modal As Boolean)
        ' All three write commands reuse the select command's connection, so edits go back over
        ' the same connection that filled the grid.
        Dim da As New SqlDataAdapter("SELECT ID, Nazev FROM MZDY_CIS_Skupiny ORDER BY Nazev", NETCore.Database.Connection)
        da.InsertCommand = New SqlCommand("INSERT INTO MZDY_CIS_Skupiny (Nazev) VALUES (@Nazev)", da.SelectCommand.Connection)
        ' The "Nazev" source column binds each changed row's name to the parameter during Update.
        da.InsertCommand.Parameters.Add("@Nazev", SqlDbType.NVarChar, 100, "Nazev")
        da.UpdateCommand = New SqlCommand("UPDATE MZDY_CIS_Skupiny SET Nazev=@Nazev WHERE ID=@ID", da.SelectCommand.Connection)
        da.UpdateCommand.Parameters.Add("@Nazev", SqlDbType.NVarChar, 100, "Nazev")
        da.UpdateCommand.Parameters.Add("@ID", SqlDbType.Int, 0, "ID")
        da.DeleteCommand = New SqlCommand("DELETE FROM MZDY_CIS_Skupiny WHERE ID=@ID", da.SelectCommand.Connection)
        da.DeleteCommand.Parameters.Add("@ID", SqlDbType.Int, 0, "ID")
        Dim dt As New DataTable
        da.Fill(dt)
        Dim f As New Form With {.Text = "Nastavení - mzdové skupiny", .StartPosition = FormStartPosition.CenterScreen, .ClientSize = New Size(360, 300)}
        Dim g As New DataGridView With {.Dock = DockStyle.Fill, .DataSource = dt}
        f.Controls.Add(g)
        ' ID is hidden only in the grid. It stays in the table so that the update and delete
        ' commands can still match rows by it.
        AddHandler g.DataBindingComplete, Sub() g.Columns("ID").Visible = False
        AddHandler f.FormClosed, Sub()
                                     ' EndEdit commits a cell that is still being edited, so that
                                     ' value is in dt before Update writes the added, modified and
                                     ' deleted rows.
                                     g.EndEdit()
                                     da.Update(dt)
                                     NETCore.Database.Close(da)
                                 End Sub
        ' FormClosed has already saved the data by the time ShowDialog returns, so disposing right
        ' after it is safe.
        If Modal Then f.ShowDialog() : f.Dispose() Else f.Show()
    End Sub

End Module
End Namespace
