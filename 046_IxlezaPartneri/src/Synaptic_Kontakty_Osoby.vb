' Lists the contact persons of one partner in the grid Grd and lets the user add, edit and delete
' them. The public Nacist stores the partner ID in iIDPartner, and the private Nacist builds its
' query from that field. Every later reload uses the same stored ID, including the reloads after
' add, edit and delete. Grid events set up the columns and row icons, and Set_Tlacitka runs after
' loads and after mouse and key input so the Edit and Delete tools follow the row selection.
' Persons are edited in frmKartaOsoby dialogs, and the list is reloaded only when a dialog returns
' OK.
Imports System.Data.SqlClient
Imports Core.NETCore.DataFunc
Imports System.Reflection
Imports Core.Ciselniky

Public Class Synaptic_Kontakty_Osoby

    ''' <summary>
    ''' Partner whose persons are listed. It stays -1 until the public Nacist is called, so a reload
    ''' before that call filters on ID_Kontakt = -1.
    ''' </summary>
    Dim iIDPartner As Integer = -1

    Public Sub Nacist(ByVal IDPartner As Integer)
        iIDPartner = IDPartner
        Nacist()
    End Sub
    Private Sub Nacist()

        Try
            ' Each lookup is a LEFT JOIN, so a person with no function, position, department or
            ' language still appears, with '<není>' in place of the missing value. The name joins
            ' the title before, first name, surname and title after with spaces. With X and Y as
            ' the names and both titles null, it gives ' X Y ', which LTRIM turns into 'X Y ' with
            ' the trailing space kept. Ikona is an empty placeholder column that Grd_InitializeRow
            ' fills with an image.
            Dim sQuery As String = "SELECT     SYSTEM_Kontakty_Osoby.ID, " & _
            "            Pohlavi , " & _
            "           LTRIM(ISNULL(SYSTEM_Kontakty_Osoby.TitulPred, N'') + N' ' + ISNULL(SYSTEM_Kontakty_Osoby.Jmeno,'') + ' ' + ISNULL(SYSTEM_Kontakty_Osoby.Prijmeni, '') + ' ' + ISNULL(SYSTEM_Kontakty_Osoby.TitulZa, '')) AS JmenoOsoby, " & _
            "            '' as Ikona , " & _
            "           ('Funkce : ' + isnull(a_Ciselnik.Val_1,'<není>')) AS Funkce, " & _
            "            ('Pozice : ' + isnull(a_Ciselnik_1.Val_1,'<není>')) AS Funkce_Vykonna, " & _
            "            ('Oddělení : ' + isnull(a_Ciselnik_2.Val_1,'<není>')) AS Oddeleni, " & _
            "            ('Jazyk : ' + isnull(a_Ciselnik_3.Val_1,'<není>')) AS Jazyk" & _
            " FROM       SYSTEM_Kontakty_Osoby with (nolock)  " & _
            "          LEFT JOIN " & _
            "           a_Ciselnik a_Ciselnik_1 with (nolock) ON SYSTEM_Kontakty_Osoby.ID_FunkceVykonna = a_Ciselnik_1.ID LEFT OUTER JOIN " & _
            "           a_Ciselnik a_Ciselnik_3 with (nolock) ON SYSTEM_Kontakty_Osoby.ID_Jazyk = a_Ciselnik_3.ID LEFT OUTER JOIN " & _
            "           a_Ciselnik a_Ciselnik_2 with (nolock) ON SYSTEM_Kontakty_Osoby.ID_Oddeleni = a_Ciselnik_2.ID LEFT OUTER JOIN " & _
            "           a_Ciselnik with (nolock) ON SYSTEM_Kontakty_Osoby.ID_Funkce = a_Ciselnik.ID " & _
            "Where      ID_Kontakt = " & iIDPartner

            Grd.LoadData(sQuery, True)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        Finally
            ' Placed in Finally so the toolbar state matches the grid even when loading fails.
            Set_Tlacitka()
        End Try

    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            e.Layout.Bands(0).ColHeadersVisible = False
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Hides ID and Pohlavi, the first two columns of the query.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True

            Grd.DisplayLayout.Bands(0).Columns("JmenoOsoby").Header.Caption = "Osoba"
            Grd.DisplayLayout.Bands(0).Columns("Funkce").Header.Caption = "Funkce"
            Grd.DisplayLayout.Bands(0).Columns("Funkce_Vykonna").Header.Caption = "Pozice"
            Grd.DisplayLayout.Bands(0).Columns("Oddeleni").Header.Caption = "Oddělení"
            Grd.DisplayLayout.Bands(0).Columns("Jazyk").Header.Caption = "Jazyk"

            ' Fixed width for the icon column; the Resize handler sets it again.
            Grd.DisplayLayout.Bands(0).Columns("Ikona").Width = 21

        Catch ex As Exception

        End Try
        Set_Tlacitka()
    End Sub
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Every row gets the same icon.
            e.Row.Cells("Ikona").Appearance.Image = My.Resources.OsobaVeFirme_32

        Catch ex As Exception

        End Try
    End Sub

    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Edit and Delete both act on a selected row, so they are enabled only while the grid has one.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
        End If

    End Sub

    Private Sub mn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add()
    End Sub
    Private Sub mn_edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit()
    End Sub
    Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Delete()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim rowUi As Infragistics.Win.UltraWinGrid.RowUIElement

        ' Finds the row under the last element the mouse entered. A double-click that is not on or
        ' inside a row, such as one on a header, returns without doing anything.
        Dim elem As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        If TypeOf elem Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowUi = CType(elem, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            rowUi = CType(elem.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If rowUi Is Nothing Then
                Return
            End If
        End If

        Try
            ' Opens the editor only when exactly one row is selected.
            If Grd.Selected.Rows.Count = 1 Then
                Edit()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub Add()

        ' The new record ID comes from NewID before the dialog opens. The third argument is True
        ' here and False in Edit.
        Dim FrmKartaOsoby As New frmKartaOsoby(Core.NETCore.Database.NewID("SYSTEM_Kontakty_Osoby"), iIDPartner, True)
        If FrmKartaOsoby.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If

    End Sub
    Public Sub Edit()

        ' Takes the ID from the first selected row; the single-row select mode set in
        ' InitializeLayout means at most one row can be selected.
        Dim FrmKartaOsoby As New frmKartaOsoby(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDPartner, False)
        If FrmKartaOsoby.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If

    End Sub
    Public Sub Delete()

        ' Deletes the person, then deletes its SYSTEM_Kontakty_Osoby_SeznamKontaktu rows by the
        ' same ID, then reloads. Each command is passed to Database.Close after it runs.
        Dim oCommand As New SqlCommand("DELETE SYSTEM_Kontakty_Osoby where ID=@ID", Core.NETCore.Database.Connection)
        oCommand.Parameters.AddWithValue("@ID", Grd.Selected.Rows(0).Cells("ID").Value)
        oCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(oCommand)

        oCommand = New SqlCommand("DELETE SYSTEM_Kontakty_Osoby_SeznamKontaktu where OsobaID=@ID", Core.NETCore.Database.Connection)
        oCommand.Parameters.AddWithValue("@ID", Grd.Selected.Rows(0).Cells("ID").Value)
        oCommand.ExecuteNonQuery()
        Core.NETCore.Database.Close(oCommand)

        Nacist()

    End Sub

    ''' <summary>
    ''' Errors from any tool action, including Add, Edit and Delete, are reported here through
    ''' HandleErr.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add" : Add()
                Case "Edit" : Edit()
                Case "Delete" : Delete()
                ' Exports the grid as it is currently displayed.
                Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Aktualizovat" : Nacist()

            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Synaptic_Kontakty_Osoby_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            ' Reapplies the 21-pixel icon column width after each resize of the control; any error
            ' is ignored.
            Grd.DisplayLayout.Bands(0).Columns("Ikona").Width = 21
        Catch ex As Exception

        End Try
    End Sub

End Class
