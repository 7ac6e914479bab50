' Shows the items of one customer inquiry in a grid and lets the user add, edit, delete, refresh
' and export them. The public Nacist stores the inquiry ID and the private Nacist queries
' POPTAVKY_Polozky into Grd. Every add, edit, delete and refresh calls the private Nacist again.
' Toolbar clicks and row double-clicks go to Add, Edit or Delete. Set_Tlacitka sets the Edit and
' Delete buttons from the selection count after each reload, mouse-up and key-up. iIDKontakt and
' iIDPripad are passed unchanged to the item dialogs, so callers set them before the user adds or
' edits.
Imports Core.Poptavky

Namespace Odberatele
Public Class Poptavka_Polozky

    ''' <summary>
    ''' Public and -1 by default; this class never changes either field, it only forwards both to
    ''' the Add_Polozka_Zbozi and Add_Polozka_text dialogs.
    ''' </summary>
    Public iIDKontakt As Integer=-1
    Public iIDPripad As Integer=-1

    ''' <summary>
    ''' Stays -1 until the public Nacist runs, so a reload or Add before that works with inquiry ID
    ''' -1.
    ''' </summary>
    Private iIDPoptavka As Integer = -1

    ''' <summary>
    ''' Stores the ID first, so later reloads triggered from the toolbar or the dialogs reuse the
    ''' same inquiry without being passed it again.
    ''' </summary>
    Public Sub Nacist(IDPoptavka As Integer)
        iIDPoptavka = IDPoptavka

        Nacist()
    End Sub

    ''' <summary>
    ''' Any error from the query or binding is shown in a message box. Set_Tlacitka runs after the
    ''' Try block either way, so the buttons always match whatever the grid now holds.
    ''' </summary>
    Private Sub Nacist()
        Try

            Dim sSQL As String
            Dim da As SqlClient.SqlDataAdapter
            Dim ds As New DataSet

            ' The Polozka column depends on ID_Typ. Type 1 joins product code, name and supplier
            ' abbreviation (empty when no supplier matches). Type 2 uses the free-text Popis. Any
            ' other value, including NULL (turned into -1), gives an empty string.
            sSQL = " SELECT     POPTAVKY_Polozky.ID,            POPTAVKY_Polozky.ID_Typ,            POPTAVKY_Polozky.ID_Poptavka,            POPTAVKY_Polozky.ID_Pripad,            POPTAVKY_Polozky.ID_Produkt,            " & _
                    "CASE WHEN isnull(POPTAVKY_Polozky.ID_Typ,-1)=1 THEN std_Produkty.Kod_Zbozi + ' ' + std_Produkty.Nazev_Polozky + ' ' + isnull(SYSTEM_Kontakty.JeDodavatel_Zkratka,'') " & _
                    "WHEN isnull(POPTAVKY_Polozky.ID_Typ,-1)=2 THEN POPTAVKY_Polozky.Popis ELSE '' END as Polozka," & _
                    "            POPTAVKY_Polozky.Mnozstvi,            POPTAVKY_Polozky.Poznamka,            PRIPADY.Cislo as Pripad " & _
                    "FROM       POPTAVKY_Polozky            LEFT JOIN            SKLAD_Produkty            ON POPTAVKY_Polozky.ID_Produkt=SKLAD_Produkty.ID            LEFT JOIN            std_Produkty            ON SKLAD_Produkty.ID_Parent=std_Produkty.ID            LEFT JOIN            SYSTEM_Kontakty            ON SKLAD_Produkty.ID_Dodavatel=SYSTEM_Kontakty.ID                       LEFT JOIN            SKLAD_Produkty Sluzby            ON POPTAVKY_Polozky.ID_Produkt=Sluzby.ID                       LEFT JOIN            PRIPADY             ON POPTAVKY_Polozky.ID_Pripad=PRIPADY.ID            WHERE ID_Poptavka=@IDPoptavka"
            da = New SqlClient.SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)
            ' The inquiry ID goes in as a parameter, not concatenated into the SQL text.
            da.SelectCommand.Parameters.AddWithValue("@IDPoptavka", iIDPoptavka)
            da.Fill(ds, "Tbl")
            Core.NETCore.Database.Close(da)
            ' Binding the table named Tbl raises Grd.InitializeLayout, where the columns are
            ' configured.
            Grd.SetDataBinding(ds, "Tbl")

        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try

        Set_Tlacitka()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Bands(0).Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' Indexes 0 to 4 are ID, ID_Typ, ID_Poptavka, ID_Pripad and ID_Produkt, in the SELECT's
        ' order. Reordering the SELECT would hide different columns. ID must stay in the data
        ' because Edit and Delete read it.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True

        ' Captions come from Translator by numeric key, while the columns themselves are looked up
        ' by the names the SELECT aliases.
        e.Layout.Bands(0).Columns("Polozka").Header.Caption = Translator.LocalizedString(58)
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(59)
        e.Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(60)
        e.Layout.Bands(0).Columns("Pripad").Header.Caption = Translator.LocalizedString(61)

        e.Layout.Bands(0).Columns("Polozka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Pripad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("Polozka").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Polozka").CellAppearance.FontData.Name = "Arial"

        e.Layout.Bands(0).Columns("Polozka").Width = 250
        e.Layout.Bands(0).Columns("Mnozstvi").Width = 60
        e.Layout.Bands(0).Columns("Poznamka").Width = 250
        e.Layout.Bands(0).Columns("Pripad").Width = 80

        ' Puts Poznamka before Mnozstvi on screen, although the query returns Mnozstvi first.
        e.Layout.Bands(0).Columns("Polozka").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Poznamka").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("Mnozstvi").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Pripad").Header.VisiblePosition = 4

        ' Runs after the defaults above, so whatever LoadVzhled applies to Grd is set on top of
        ' them.
        AxFindBar1.LoadVzhled(Grd, "POLOZKA_POPTAVKY_ODBERATEL_56146546")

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
    ''' One selected row enables both buttons, and no selection disables both. With several rows,
    ''' only Delete stays enabled, because Delete loops over the whole selection while Edit handles
    ''' only the first row.
    ''' </summary>
    Private Sub Set_Tlacitka()

        Select Case Grd.Selected.Rows.count
            Case 0
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Case Else
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' A new row ID is reserved with NewID before the dialog opens and handed to it with the
    ''' inquiry, contact and case IDs. OK reloads the grid. Retry reloads and then calls Add again
    ''' with the same type, so the user can enter items one after another. Each Retry reserves a
    ''' fresh ID and adds one level of recursion. Any other result leaves the grid unchanged.
    ''' </summary>
    Private Sub Add(ByVal Typ As Core.Poptavky.Enums.TypPolozky)
        Select Case Typ
            Case Core.Poptavky.Enums.TypPolozky.Produkt

                Dim NewPolozkaID As Integer

                NewPolozkaID = Core.NETCore.Database.NewID("POPTAVKY_Polozky")
                Dim frm As Add_Polozka_Zbozi = New Add_Polozka_Zbozi(NewPolozkaID, iIDPoptavka, iIDKontakt, iIDPripad, True, False, "")
                Select Case frm.ShowDialog
                    Case Windows.Forms.DialogResult.OK
                        Nacist()
                    Case Windows.Forms.DialogResult.Retry
                        Nacist()

                        Add(Typ)
                End Select

            Case Core.Poptavky.Enums.TypPolozky.Text

                Dim NewPolozkaID As Integer

                NewPolozkaID = Core.NETCore.Database.NewID("POPTAVKY_Polozky")
                Dim frm As Add_Polozka_text = New Add_Polozka_text(NewPolozkaID, iIDPoptavka, iIDKontakt, iIDPripad, True, False, "")
                Select Case frm.ShowDialog
                    Case Windows.Forms.DialogResult.OK
                        Nacist()
                    Case Windows.Forms.DialogResult.Retry
                        Nacist()

                        Add(Typ)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Works on the first selected row only. The item type is looked up from the row's ID through
    ''' Core.Poptavky.Odberatele.UI.TypPolozky rather than read from the hidden ID_Typ column. A
    ''' type matching neither case does nothing.
    ''' </summary>
    Private Sub Edit()
        If Grd.Selected.Rows.Count = 0 Then Return

        Select Case Core.Poptavky.Odberatele.UI.TypPolozky(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
            Case Core.Poptavky.Enums.TypPolozky.Produkt
                ' The same dialog as Add, but given the existing row ID and False where Add passes
                ' True.
                Dim frm As Add_Polozka_Zbozi = New Add_Polozka_Zbozi(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDPoptavka, iIDKontakt, iIDPripad, False, False, "")
                Select Case frm.ShowDialog
                    Case Windows.Forms.DialogResult.OK
                        Nacist()
                    Case Windows.Forms.DialogResult.Retry
                        Nacist()

                        ' Retry after editing reloads, then opens an Add dialog of the same type
                        ' for a new item.
                        Add(Core.Poptavky.Enums.TypPolozky.Produkt)
                End Select

            Case Core.Poptavky.Enums.TypPolozky.Text
                Dim frm As Add_Polozka_text = New Add_Polozka_text(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDPoptavka, iIDKontakt, iIDPripad, False, False, "")
                Select Case frm.ShowDialog
                    Case Windows.Forms.DialogResult.OK
                        Nacist()
                    Case Windows.Forms.DialogResult.Retry
                        Nacist()

                        Add(Core.Poptavky.Enums.TypPolozky.Text)
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes the selected rows one statement at a time, without a
    ''' transaction. Rows deleted before any failing statement stay deleted, and the exception is
    ''' not caught here.
    ''' </summary>
    Private Sub Delete()

        Dim cmd As SqlClient.SqlCommand
        Dim i As Integer

        If Grd.Selected.Rows.Count = 0 Then Exit Sub

        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybrané položky poptávky?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        ' Every selected row is read before the reload below rebinds the grid and clears the
        ' selection.
        For i = 0 To Grd.Selected.Rows.Count - 1
            ' Each row gets its own command on the shared connection, closed straight after
            ' executing.
            cmd = New SqlClient.SqlCommand("DELETE POPTAVKY_Polozky where ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        Next

        ' A single reload after the loop refreshes the grid and the button states for all deleted
        ' rows at once.
        Nacist()

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        ' Keys must match the tool keys defined on UltraToolbarsManager1. An unknown key matches
        ' no case and is ignored.
        Select Case e.Tool.Key

            Case "Edit"
                Edit()

            Case "Print"


            Case "Export"
                ' Exports the grid as currently bound, so it reflects the last reload.
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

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

    ''' <summary>
    ''' Opens Edit only when the double-click landed on a row or on something inside one. Headers,
    ''' scrollbars and empty grid area return early. Edit then acts on the selection, which the
    ''' click has set because CellClickAction is RowSelect.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim g As Infragistics.Win.UltraWinGrid.UltraGrid
        Dim clickedElement As Infragistics.Win.UIElement
        Dim rowElement As Infragistics.Win.UltraWinGrid.RowUIElement

        g = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        clickedElement = g.DisplayLayout.UIElement.LastElementEntered
        If TypeOf (clickedElement) Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowElement = DirectCast(clickedElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' GetAncestor walks up from the clicked element and gives Nothing when no RowUIElement
            ' contains it.
            rowElement = DirectCast(clickedElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If rowElement Is Nothing Then Return
        End If

        Edit()
    End Sub

End Class
End Namespace
