' Shows the items of one supplier inquiry in a grid and lets the user add, edit, delete, export
' and refresh them from a toolbar. The public Nacist stores the inquiry ID, then the private
' Nacist runs a SQL query, binds the resulting DataSet to Grd and refreshes the toolbar buttons.
' Grd_InitializeLayout hides the key columns and formats the visible ones. Add and Edit open a
' dialog chosen by item type, passing the inquiry, supplier and case IDs held in fields, and
' reload the grid afterwards. Set_Tlacitka runs after every load, mouse up and key up, so Edit and
' Delete follow the current selection.
Imports Core.NETCore
Imports Core.NETCore.Database
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win

Namespace Dodavatele
Public Class Poptavka_Polozky

    ''' <summary>
    ''' Passed unchanged into every add and edit dialog, together with iIDPripad; both stay -1
    ''' unless the caller sets them.
    ''' </summary>
    Public iIDDodavatel As Integer = -1
    Public iIDPripad As Integer = -1
    ''' <summary>
    ''' Set only through the public Nacist; the private Nacist filters on it, so loading before that
    ''' call queries ID_Poptavka=-1.
    ''' </summary>
    Private iIDPoptavka As Integer = -1


    Public Sub Nacist(ByVal IDPoptavka As Integer)
        Me.iIDPoptavka = IDPoptavka

        Nacist()
    End Sub


    Private Sub Nacist()
        Try

            ' Polozka depends on ID_Typ: 1 gives product code, a space and the product name (code
            ' "A1", name "Bolt" shows "A1 Bolt"); 2 gives the free Popis text; any other or null
            ' type gives an empty string. The left joins keep items that have no product or case.
            ' The inquiry ID is appended as integer text.
            Dim SQL As String = _
            " SELECT " & _
            "     POPTAVKY_Polozky.ID, " & _
            "       POPTAVKY_Polozky.ID_Typ, " & _
            "       POPTAVKY_Polozky.ID_Poptavka, " & _
            "       POPTAVKY_Polozky.ID_Pripad, " & _
            "       POPTAVKY_Polozky.ID_Produkt, " & _
            "       CASE WHEN isnull(POPTAVKY_Polozky.ID_Typ,-1)=1 THEN std_Produkty.Kod_Zbozi + ' ' + std_Produkty.Nazev_Polozky WHEN isnull(POPTAVKY_Polozky.ID_Typ,-1)=2 THEN POPTAVKY_Polozky.Popis ELSE '' END as Polozka, " & _
            "       POPTAVKY_Polozky.Mnozstvi, " & _
            "       POPTAVKY_Polozky.Poznamka, " & _
            "       PRIPADY.Cislo as Pripad " & _
            "FROM       POPTAVKY_Polozky " & _
            "       LEFT JOIN " & _
            "       std_Produkty " & _
            "       ON POPTAVKY_Polozky.ID_Produkt=std_Produkty.ID " & _
            "       " & _
            "       LEFT JOIN " & _
            "       SKLAD_Produkty Sluzby " & _
            "       ON POPTAVKY_Polozky.ID_Produkt=Sluzby.ID " & _
            "       " & _
            "       LEFT JOIN " & _
            "       PRIPADY  " & _
            "       ON POPTAVKY_Polozky.ID_Pripad=PRIPADY.ID " & _
            "       WHERE      ID_Poptavka=" & iIDPoptavka

            Dim DTA As SqlClient.SqlDataAdapter
            ' Vytvoření datové sady
            Dim DS As New DataSet()

            ' Definice dat v tabulkách
            DTA = New SqlDataAdapter(SQL, Database.Connection)

            '========================================
            ' Definuje tabulky v datasetu
            DTA.Fill(DS, "Tbl")
            ' Nadefinování tabulek podle definice v XML
            Grd.SetDataBinding(DS, "Tbl")
            Database.Close(DTA)


        Catch ex As Exception

            ' Errors are reported, not rethrown, so the grid keeps whatever binding it had before.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' Outside the Try, so the buttons match the selection even when loading fails.
        Set_Tlacitka()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.Bands(0).Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        ' Indexes 0 to 4 are the first five columns of the SELECT in Nacist (ID through
        ' ID_Produkt); reordering the query would hide the wrong columns.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True


        e.Layout.Bands(0).Columns("Polozka").Header.Caption = Translator.LocalizedString(84)
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(85)
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(86)
        e.Layout.Bands(0).Columns("Pripad").Header.Caption = Translator.LocalizedString(87)

        e.Layout.Bands(0).Columns("Polozka").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Pripad").CellAppearance.TextHAlign = HAlign.Left

        e.Layout.Bands(0).Columns("Polozka").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Polozka").CellAppearance.FontData.Name = "Arial"

        e.Layout.Bands(0).Columns("Polozka").Width = 250
        e.Layout.Bands(0).Columns("Mnozstvi").Width = 60
        e.Layout.Bands(0).Columns("Poznamka").Width = 250
        e.Layout.Bands(0).Columns("Pripad").Width = 80

        ' The visible order (item, note, quantity, case) differs from the SELECT order.
        e.Layout.Bands(0).Columns("Polozka").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Poznamka").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Mnozstvi").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Pripad").Header.VisiblePosition = 4

        ' Runs after the defaults above, so whatever it applies to Grd comes later than them.
        Me.AxFindBar1.LoadVzhled(Me.Grd, "POLOZKA_POPTAVKY_DODAVATEL_56146546")
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

    End Sub

    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Edit acts on one row and Delete on many: no selection disables both, one row enables both,
    ''' two or more enable only Delete.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Select Case Me.Grd.Selected.Rows.Count
            Case 0
                Me.UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
            Case 1
                Me.UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
            Case Else
                Me.UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
        End Select
    End Sub


    ''' <summary>
    ''' A new ID is reserved with Database.NewID before the dialog opens, and True is passed where
    ''' Edit passes False with an existing ID. The product dialog comes from the Odberatele
    ''' namespace, the text dialog from Dodavatele. OK reloads; Retry reloads and calls Add again,
    ''' so another empty dialog of the same type opens each time Retry is returned. Any other result
    ''' leaves the grid as it is.
    ''' </summary>
    Private Sub Add(ByVal Typ As Core.Poptavky.Enums.TypPolozky)

        Select Case Typ
            Case Core.Poptavky.Enums.TypPolozky.Produkt
                Dim ID_new As Integer = Database.NewID("POPTAVKY_Polozky")
                Dim frm As New IxleZa.Poptavky.Odberatele.Add_Polozka_Zbozi(ID_new, Me.iIDPoptavka, Me.iIDDodavatel, Me.iIDPripad, True, False, "")
                Dim Result As System.Windows.Forms.DialogResult = frm.ShowDialog
                If Result = Windows.Forms.DialogResult.OK Then
                    Nacist()
                ElseIf Result = Windows.Forms.DialogResult.Retry Then
                    Nacist()
                    Add(Typ)
                End If
            Case Core.Poptavky.Enums.TypPolozky.Text
                Dim ID_new As Integer = Database.NewID("POPTAVKY_Polozky")
                Dim frm As New IxleZa.Poptavky.Dodavatele.Add_Polozka_text(ID_new, Me.iIDPoptavka, Me.iIDDodavatel, Me.iIDPripad, True, False, "")
                Dim Result As System.Windows.Forms.DialogResult = frm.ShowDialog
                If Result = Windows.Forms.DialogResult.OK Then
                    Nacist()
                ElseIf Result = Windows.Forms.DialogResult.Retry Then
                    Nacist()
                    Add(Typ)
                End If
        End Select

    End Sub

    Private Sub Edit()
        ' Only the first selected row is edited. Double-click can reach this with several rows
        ' selected even though the Edit button is then disabled.
        If Me.Grd.Selected.Rows.Count = 0 Then Exit Sub

        ' The type comes from calling TypPolozky with the row ID, not from the hidden ID_Typ
        ' column. If it returns neither Produkt nor Text, no dialog opens.
        Select Case Core.Poptavky.Odberatele.UI.TypPolozky(CInt(Grd.Selected.Rows(0).Cells("ID").Value))

            Case Core.Poptavky.Enums.TypPolozky.Produkt
                Dim frm As New IxleZa.Poptavky.Odberatele.Add_Polozka_Zbozi(CInt(Grd.Selected.Rows(0).Cells("ID").Value), Me.iIDPoptavka, Me.iIDDodavatel, Me.iIDPripad, False, False, "")
                Dim Result As DialogResult = frm.ShowDialog
                If Result = Windows.Forms.DialogResult.OK Then
                    Nacist()
                ElseIf Result = Windows.Forms.DialogResult.Retry Then
                    Nacist()
                    ' Retry after editing opens an Add dialog for a new item of the same type.
                    Add(Core.Poptavky.Enums.TypPolozky.Produkt)
                End If
            Case Core.Poptavky.Enums.TypPolozky.Text
                Dim frm As New IxleZa.Poptavky.Dodavatele.Add_Polozka_text(CInt(Grd.Selected.Rows(0).Cells("ID").Value), Me.iIDPoptavka, Me.iIDDodavatel, Me.iIDPripad, False, False, "")
                Dim Result As DialogResult = frm.ShowDialog
                If Result = Windows.Forms.DialogResult.OK Then
                    Nacist()
                ElseIf Result = Windows.Forms.DialogResult.Retry Then
                    Nacist()
                    Add(Core.Poptavky.Enums.TypPolozky.Text)
                End If
        End Select
    End Sub

    Private Sub Delete()
        If Me.Grd.Selected.Rows.Count = 0 Then Exit Sub

        ' Continues only on Yes.
        If MsgboxTranslated("Opravdu si přejete odstranit vybrané položky poptávky?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        ' One parameterised DELETE runs per selected row. The grid rows stay in place until Nacist
        ' rebinds below, so the indexes stay valid during the loop. There is no Try here, so a
        ' failing command stops the loop, earlier rows stay deleted and the grid is not reloaded.
        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            ' Mazání položek poptávek u dodavatele
            Dim Sql As New SqlCommand("DELETE POPTAVKY_Polozky where ID=@ID", Database.Connection)
            Sql.Parameters.AddWithValue("@ID", Me.Grd.Selected.Rows(i).Cells("ID").Value)
            Sql.ExecuteNonQuery()
            Database.Close(Sql)
        Next

        Me.Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Keys must match the tool keys defined on UltraToolbarsManager1; unknown keys do nothing.
        Select Case (e.Tool.Key)
            Case "Edit"
                Edit()
            Case "Print"

            Case "Export"
                Exporting.DataExporter.ExportGrid(Me.Grd)
            Case "Aktualizovat"
                Nacist()
            Case "Add_Produkt"
                Add(Core.Poptavky.Enums.TypPolozky.Produkt)
            Case "Add_Text"
                Add(Core.Poptavky.Enums.TypPolozky.Text)
            Case "Delete"
                Delete()
        End Select
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim uG As UltraGrid = sender
        ' get the row ui element that is under the mouse
        Dim el As UIElement = uG.DisplayLayout.UIElement.LastElementEntered
        Dim rowElement As RowUIElement = Nothing
        ' if the row element wasn't found directly, get the rowelement
        ' that owns the element
        If TypeOf (el) Is RowUIElement Then
            rowElement = CType(el, RowUIElement)
        Else
            rowElement = CType(el.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If rowElement Is Nothing Then
                Return
            End If
        End If
        ' rowElement serves only as a check; Edit works on the selected rows. With CellClickAction
        ' set to RowSelect, clicking a cell selects its row.
        Edit()

    End Sub

End Class
End Namespace
