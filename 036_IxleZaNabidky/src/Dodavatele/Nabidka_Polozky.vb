' Shows the items of one supplier offer in a grid and lets the user add, edit and delete them.
' Nacist(ID) stores the offer ID, and the private Nacist reloads the rows for it. Every action
' that changes data reloads afterwards, and the toolbar state is recomputed from the selection
' after each reload, mouse release and key release. iIDDodavatel and iIDPripad are only passed
' through to the item dialogs, so they must be set before an item is opened. The ID_Typ value of a
' row picks the dialog.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Namespace Dodavatele
''' <summary>
''' Polozky jedne nabidky od dodavatele (NABIDKY_Polozky): zbozi (ID_Typ 1, skupina produktu) a
''' text (ID_Typ 2). Nabidka nastavi iIDDodavatel a iIDPripad a zavola Nacist(ID); dialogy polozek
''' je dostanou.
''' </summary>
Public Class Nabidka_Polozky

    ''' <summary>
    ''' -1 until the owner sets it, and passed unchanged to both item dialogs.
    ''' </summary>
    Public iIDDodavatel As Integer = -1
    Public iIDPripad As Integer = -1
    ''' <summary>
    ''' Set only through the public Nacist(ID); the private Nacist and the item dialogs read it.
    ''' </summary>
    Private iIDNabidka As Integer = -1

    Public Sub Nacist(ByVal IDNabidka As Integer)
        iIDNabidka = IDNabidka
        Nacist()
    End Sub

    Private Sub Nacist()
        Try
            ' The first five columns are hidden by position in Grd_InitializeLayout.
            Dim SQL As String = " SELECT NABIDKY_Polozky.ID, NABIDKY_Polozky.ID_Typ, NABIDKY_Polozky.ID_Nabidka, NABIDKY_Polozky.ID_Pripad, NABIDKY_Polozky.ID_Produkt, " &
                                " NABIDKY_Polozky.Popis as Polozka, NABIDKY_Polozky.Mnozstvi, NABIDKY_Polozky.Poznamka, PRIPADY.Cislo as Pripad, " &
                                " NABIDKY_Polozky.Cena_MJ, NABIDKY_Polozky.Cena_Celkem " &
                                " FROM NABIDKY_Polozky LEFT JOIN PRIPADY ON NABIDKY_Polozky.ID_Pripad=PRIPADY.ID " &
                                " WHERE NABIDKY_Polozky.ID_Nabidka=@ID"
            ' The offer ID goes in as a parameter rather than as text in the SQL.
            Dim DTA As New SqlDataAdapter(SQL, Core.NETCore.Database.Connection)
            DTA.SelectCommand.Parameters.AddWithValue("@ID", iIDNabidka)
            Dim DS As New DataSet()
            DTA.Fill(DS, "Tbl")
            ' InitializeLayout reads columns by name (Polozka, Mnozstvi, Poznamka, Pripad,
            ' Cena_MJ, Cena_Celkem), so the aliases in the query must stay.
            Grd.SetDataBinding(DS, "Tbl")
            Core.NETCore.Database.Close(DTA)
        Catch ex As Exception
            ' Errors are reported and not rethrown, so the button update below still runs after a
            ' failed load.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Set_Tlacitka()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Bands(0).Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        ' The hidden columns are ID, ID_Typ, ID_Nabidka, ID_Pripad and ID_Produkt, in SELECT
        ' order; inserting a column before ID_Produkt would hide that column and show ID_Produkt.
        For i As Integer = 0 To 4
            e.Layout.Bands(0).Columns(i).Hidden = True
        Next

        e.Layout.Bands(0).Columns("Polozka").Header.Caption = Translator.LocalizedString(83)
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(84)
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(85)
        e.Layout.Bands(0).Columns("Pripad").Header.Caption = Translator.LocalizedString(86)
        e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = Translator.LocalizedString(87)
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = Translator.LocalizedString(88)

        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Polozka").CellAppearance.FontData.Bold = DefaultableBoolean.True
        ' Prices always show two decimal places, with the digits grouped by the literal spaces in
        ' the format.
        e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"

        Me.AxFindBar1.LoadVzhled(Me.Grd, "POLOZKA_NABIDKY_DODAVATEL")
    End Sub

    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    ''' <summary>Edit needs exactly one selected row, Delete at least one.</summary>
    Private Sub Set_Tlacitka()
        ' Example: two selected rows enable Delete but not Edit, and no selection disables both.
        UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = Grd.Selected.Rows.Count = 1
        UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = Grd.Selected.Rows.Count > 0
    End Sub

    ''' <summary>
    ''' Opens the item dialog of type Typ (1 goods, 2 text) for item ID; a new item's row is made
    ''' first. Retry (save + new) reloads and opens a new item of the same type.
    ''' </summary>
    Private Sub Otevrit(ByVal Typ As Integer, ByVal ID As Integer, ByVal AddNewMode As Boolean)
        Dim frm As Form
        ' Any type other than 1 opens the text dialog, but Edit only calls this with 1 or 2.
        If Typ = 1 Then
            frm = New Add_Polozka_Zbozi(ID, iIDNabidka, iIDDodavatel, iIDPripad, AddNewMode, False, "")
        Else
            frm = New Add_Polozka_text(ID, iIDNabidka, iIDDodavatel, iIDPripad, AddNewMode, False, "")
        End If
        Dim Result As DialogResult = frm.ShowDialog
        ' A form shown modally is not disposed when it closes, so it is disposed here once
        ' ShowDialog returns.
        frm.Dispose()
        If Result = DialogResult.OK Then
            Nacist()
        ElseIf Result = DialogResult.Retry Then
            Nacist()
            ' Each Retry recurses with a fresh ID from NewID, so repeated save-and-new keeps
            ' opening dialogs until one returns OK or is cancelled.
            Otevrit(Typ, Core.NETCore.Database.NewID("NABIDKY_Polozky"), True)
        End If
    End Sub

    Private Sub Edit()
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        ' Appending "" turns a DBNull cell into an empty string, and Val of that is 0, which
        ' matches neither type, so such a row does not open. Only the first selected row is used.
        Dim Typ As Integer = CInt(Val(Grd.Selected.Rows(0).Cells("ID_Typ").Value & ""))
        If Typ = 1 OrElse Typ = 2 Then Otevrit(Typ, CInt(Grd.Selected.Rows(0).Cells("ID").Value), False)
    End Sub

    Private Sub Delete()
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(144), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            ' Each selected row is deleted on its own, and the grid is reloaded once after the
            ' loop.
            Core.NETCore.Nabidky.Odberatele.Nabidka.DeleteItemConcept(CInt(Grd.Selected.Rows(i).Cells("ID").Value))
        Next
        Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Edit" : Edit()
            Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "Aktualizovat" : Nacist()
            ' A new item gets its row ID before the dialog opens, and AddNewMode True marks it as
            ' new.
            Case "Add_Produkt" : Otevrit(1, Core.NETCore.Database.NewID("NABIDKY_Polozky"), True)
            Case "Add_Text" : Otevrit(2, Core.NETCore.Database.NewID("NABIDKY_Polozky"), True)
            Case "Delete" : Delete()
        End Select
    End Sub

    ''' <summary>A double click on a row opens it; one on a header or empty space does nothing.</summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim el As UIElement = Grd.DisplayLayout.UIElement.LastElementEntered
        ' LastElementEntered is the element last under the mouse; a click on a cell passes because
        ' the cell has a row element as its ancestor.
        If Not TypeOf el Is RowUIElement AndAlso el.GetAncestor(GetType(RowUIElement)) Is Nothing Then Return
        Edit()
    End Sub

End Class
End Namespace
