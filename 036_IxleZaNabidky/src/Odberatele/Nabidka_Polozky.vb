' Shows the items of one offer in a grid and lets the user add, edit and delete them through
' toolbar tools and double-click. The public Nacist stores the offer, currency, exchange rate and
' contact context in fields, then the private Nacist queries the items for that offer and binds
' them to Grd. Every add, edit or delete dialog that finishes reloads the grid through Nacist.
' Set_Tlacitka recomputes which tools are enabled from the read-only flag and the selection count,
' and runs after each load, mouse or key release, and change of isReadOnly.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Core

Namespace Odberatele
    Public Class Nabidka_Polozky

        Public Sub New()
            InitializeComponent()
        End Sub

#Region " Public metody "
        ''' <summary>
        ''' Context fields start at -1 until the public Nacist fills them, and they are passed
        ''' unchanged to every item dialog, so Add before Nacist hands -1 IDs to the dialogs.
        ''' </summary>
        Private iIDKontakt As Integer = -1
        Private iIDPrijemce As Integer = -1
        Private iIDNabidka As Integer = -1
        Private iIDMena As Integer = -1
        Private iIDMenaCizi As Integer = -1
        ''' <summary>
        ''' The rate defaults to 1 and is passed to the item dialogs along with both currency IDs.
        ''' </summary>
        Private iKurz As Double = 1

        Private iISReadOnly As Boolean = False
        ''' <summary>
        ''' Setting the flag re-runs Set_Tlacitka, so the toolbar and grid are enabled or disabled
        ''' at once, without waiting for a reload.
        ''' </summary>
        Public Property isReadOnly() As Boolean
            Get
                Return iISReadOnly
            End Get
            Set(ByVal Value As Boolean)
                iISReadOnly = Value
                Set_Tlacitka()
            End Set
        End Property

        ''' <summary>
        ''' IDPartner is stored as iIDKontakt; all six values must be set here before the private
        ''' overload runs, because it and the dialogs read only the fields.
        ''' </summary>
        Public Sub Nacist(ByVal IDNabidka As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer)
            iIDNabidka = IDNabidka
            iIDMena = IDMena
            iIDMenaCizi = IDMenaCizi
            iKurz = Kurz
            iIDKontakt = IDPartner
            iIDPrijemce = IDPrijemce
            Nacist()
        End Sub
        ''' <summary>
        ''' Yields to the message loop around each cursor change so the wait cursor paints before
        ''' the blocking query; the cursor reset sits after the Try block so it also runs when the
        ''' query fails and the error has been handled.
        ''' </summary>
        Private Sub Nacist()
            Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
            Application.DoEvents()
            Try
                Dim Adp As SqlClient.SqlDataAdapter
                Dim Dts As New DataSet
                ' Polozka is built by the CASE: type 1 gives product code, name and supplier
                ' abbreviation; type 7 gives Nazev_2; any other type gives an empty string. LEFT
                ' JOINs keep rows whose ID_Produkt has no matching product, such as text items.
                Dim Sql As String = _
                " SELECT     NABIDKY_Polozky.ID,            NABIDKY_Polozky.ID_Typ,            NABIDKY_Polozky.ID_Nabidka,            NABIDKY_Polozky.ID_Pripad,            NABIDKY_Polozky.ID_Produkt," & _
                "            CASE WHEN isnull(NABIDKY_Polozky.ID_Typ,-1)=1 THEN std_Produkty.Kod_Zbozi + ' ' + std_Produkty.Nazev_Polozky + ' ' + isnull(SYSTEM_Kontakty.JeDodavatel_Zkratka,'') WHEN isnull(NABIDKY_Polozky.ID_Typ,-1)=7 THEN NABIDKY_Polozky.Nazev_2 ELSE '' END as Polozka,            NABIDKY_Polozky.Mnozstvi,            NABIDKY_Polozky.Cena_MJ,            NABIDKY_Polozky.Cena_Celkem,            NABIDKY_Polozky.Poznamka" & _
                " FROM       NABIDKY_Polozky" & _
                "            LEFT JOIN" & _
                "            SKLAD_Produkty" & _
                "            ON NABIDKY_Polozky.ID_Produkt=SKLAD_Produkty.ID" & _
                "            LEFT JOIN" & _
                "            std_Produkty" & _
                "            ON SKLAD_Produkty.ID_Parent=std_Produkty.ID" & _
                "            LEFT JOIN" & _
                "            SYSTEM_Kontakty" & _
                "            ON SKLAD_Produkty.ID_Dodavatel=SYSTEM_Kontakty.ID" & _
                "           " & _
                "            LEFT JOIN" & _
                "            SKLAD_Produkty Sluzby" & _
                "            ON NABIDKY_Polozky.ID_Produkt=Sluzby.ID" & _
                "            WHERE ID_Nabidka=" & iIDNabidka
                Adp = New SqlClient.SqlDataAdapter(Sql, NETCore.Database.Connection)
                ' The table name "Tbl" must match the one used in SetDataBinding; rebinding raises
                ' Grd.InitializeLayout, which rebuilds the column layout each load.
                Adp.Fill(Dts, "Tbl")
                Grd.SetDataBinding(Dts, "Tbl")
                NETCore.Database.Close(Adp)
                ' Called after binding because the rebind replaces the rows and so resets which
                ' rows are selected.
                Set_Tlacitka()

            Catch ex As Exception
                NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            End Try
            Application.DoEvents()
            Me.Cursor = Cursors.Default
            NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
            Application.DoEvents()
        End Sub
        ''' <summary>
        ''' Columns 0 to 4 are hidden by position, matching ID, ID_Typ, ID_Nabidka, ID_Pripad and
        ''' ID_Produkt in the SELECT order; reordering the query's columns would hide the wrong
        ''' ones. Hidden cells stay readable, which Edit and Delete rely on for ID and ID_Typ.
        ''' </summary>
        Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
            e.Layout.Bands(0).Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns(3).Hidden = True
            e.Layout.Bands(0).Columns(4).Hidden = True

            ' Captions come from Translator by numeric key.
            e.Layout.Bands(0).Columns("Polozka").Header.Caption = Translator.LocalizedString(100)
            e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(101)
            e.Layout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(102)
            e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = Translator.LocalizedString(104)
            e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = Translator.LocalizedString(105)

            e.Layout.Bands(0).Columns("Polozka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Cena_Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            e.Layout.Bands(0).Columns("Polozka").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).Columns("Polozka").CellAppearance.FontData.Name = "Arial"

            e.Layout.Bands(0).Columns("Polozka").Width = 250
            e.Layout.Bands(0).Columns("Mnozstvi").Width = 60
            e.Layout.Bands(0).Columns("Poznamka").Width = 250
            e.Layout.Bands(0).Columns("Cena_MJ").Width = 80
            e.Layout.Bands(0).Columns("Cena_Celkem").Width = 80

            ' Display order is item, quantity, unit price, total, note, which differs from the
            ' SELECT order.
            e.Layout.Bands(0).Columns("Polozka").Header.VisiblePosition = 1
            e.Layout.Bands(0).Columns("Mnozstvi").Header.VisiblePosition = 2
            e.Layout.Bands(0).Columns("Cena_MJ").Header.VisiblePosition = 3
            e.Layout.Bands(0).Columns("Cena_Celkem").Header.VisiblePosition = 4
            e.Layout.Bands(0).Columns("Poznamka").Header.VisiblePosition = 5


            ' Both price columns are shown with two fixed decimals.
            e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"

            ' Applied last, after all the defaults above have been set for this grid.
            Me.AxFindBar1.LoadVzhled(Grd, "POLOZKA_NABIDKY_ODBERATEL_56146546")
        End Sub
        Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        End Sub
        ''' <summary>
        ''' Mouse and key release can change the selection, so the tool state is re-evaluated after
        ''' each.
        ''' </summary>
        Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
            Set_Tlacitka()
        End Sub
        Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
            Set_Tlacitka()
        End Sub
        ''' <summary>
        ''' Example: with no row selected, Edit and Delete are off; with one row, both are on; with
        ''' three rows, only Delete is on, because Edit handles one row while Delete loops over all.
        ''' In read-only mode the whole toolbar manager and the grid are disabled instead.
        ''' </summary>
        Private Sub Set_Tlacitka()
            If iISReadOnly = False Then
                UltraToolbarsManager1.Enabled = True
                Grd.Enabled = True
                Select Case Grd.Selected.Rows.Count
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
            Else
                UltraToolbarsManager1.Enabled = False
                Grd.Enabled = False

            End If
        End Sub
        ''' <summary>
        ''' A new ID is reserved through NewID before the dialog opens, and the dialog gets True
        ''' where Edit passes False. OK reloads; Retry reloads and calls Add again with the same
        ''' type, so the user can enter several items in a row, each Retry nesting one more call.
        ''' Types other than goods and text do nothing.
        ''' </summary>
        Private Sub Add(ByVal Typ As NETCore.Doklady.Vydane.Enums.TypPolozky)

            Select Case Typ
                Case NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi

                    Dim IDPolozky As Integer = NETCore.Database.NewID("NABIDKY_Polozky")
                    Dim frm As New Add_Polozka_Zbozi(IDPolozky, iIDNabidka, iIDMena, iIDMenaCizi, iIDKontakt, iIDPrijemce, iKurz, True, False, "")
                    Dim res As DialogResult = frm.ShowDialog()
                    If res = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    Else
                        If res = Windows.Forms.DialogResult.Retry Then
                            Nacist()
                            Add(Typ)
                        End If
                    End If
                Case NETCore.Doklady.Vydane.Enums.TypPolozky.Text

                    Dim IDPolozky As Integer = NETCore.Database.NewID("NABIDKY_Polozky")
                    ' Unlike the goods dialog, the text dialog receives no recipient ID.
                    Dim frm As New Add_Polozka_text(IDPolozky, iIDNabidka, iIDMena, iIDMenaCizi, iIDKontakt, iKurz, True, False, "")
                    Dim res As DialogResult = frm.ShowDialog()
                    If res = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    Else
                        If res = Windows.Forms.DialogResult.Retry Then
                            Nacist()
                            Add(Typ)

                        End If

                    End If
            End Select

        End Sub
        ''' <summary>
        ''' Works only on the first selected row. ID_Typ is read through Val of the value joined
        ''' with an empty string, so a null type becomes 0, matches neither case, and no dialog
        ''' opens.
        ''' </summary>
        Private Sub Edit()
            If Grd.Selected.Rows.Count = 0 Then Exit Sub

            Select Case CInt(Val(Grd.Selected.Rows(0).Cells("ID_Typ").Value & ""))
                Case NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi
                    ' The existing item ID from the hidden column is passed with False, where Add
                    ' passes True and a fresh ID.
                    Dim frm As New Add_Polozka_Zbozi(CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer), iIDNabidka, iIDMena, iIDMenaCizi, iIDKontakt, iIDPrijemce, iKurz, False, False, "")
                    Dim res As DialogResult = frm.ShowDialog()
                    If res = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    Else
                        If res = Windows.Forms.DialogResult.Retry Then
                            Nacist()
                            ' Retry after editing opens a new item of the same type through Add,
                            ' not another edit.
                            Add(NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi)
                        End If
                    End If
                Case NETCore.Doklady.Vydane.Enums.TypPolozky.Text

                    Dim frm As New Add_Polozka_text(CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer), iIDNabidka, iIDMena, iIDMenaCizi, iIDKontakt, iKurz, False, False, "")
                    Dim res As DialogResult = frm.ShowDialog()
                    If res = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    Else
                        If res = Windows.Forms.DialogResult.Retry Then
                            Nacist()
                            Add(NETCore.Doklady.Vydane.Enums.TypPolozky.Text)

                        End If

                    End If
            End Select

        End Sub
        Private Sub Delete()
            If Grd.Selected.Rows.Count = 0 Then Exit Sub
            ' Nothing is deleted unless the user answers Yes to the translated confirmation.
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(151), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                Exit Sub
            End If

            ' Each selected row is deleted by its ID, and the grid is reloaded once after the
            ' loop, so the selection stays unchanged while the loop reads it.
            For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                NETCore.Nabidky.Odberatele.Nabidka.DeleteItemConcept(CType(Grd.Selected.Rows(i).Cells("ID").Value, Integer))
            Next
            Nacist()
        End Sub
        Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
            Dim tool As ToolBase = e.Tool

            ' The tool keys must match those used in Set_Tlacitka and in the toolbar setup; an
            ' unknown key falls through with no action.
            Select Case tool.Key
                Case "Edit" : Edit()
                Case "Print"
                ' Export takes the grid itself, so what is written follows the grid's current
                ' layout.
                Case "Export" : NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Aktualizovat" : Nacist()
                Case "Add_Produkt" : Add(NETCore.Doklady.Vydane.Enums.TypPolozky.Zbozi)
                Case "Add_Text" : Add(NETCore.Doklady.Vydane.Enums.TypPolozky.Text)
                Case "Delete" : Delete()

            End Select
        End Sub
        ''' <summary>
        ''' Finds the element last entered by the pointer and walks up to its row element, so a
        ''' double-click on a header or an empty area outside any row opens nothing; Edit then opens
        ''' the first selected row.
        ''' </summary>
        Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
            Dim Grid As UltraGrid
            Grid = CType(sender, UltraGrid)
            Dim ui As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.LastElementEntered
            Dim rowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement

            If TypeOf ui Is Infragistics.Win.UltraWinGrid.RowUIElement Then
                rowUIElement = CType(ui, Infragistics.Win.UltraWinGrid.RowUIElement)
            Else
                rowUIElement = ui.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
                If rowUIElement Is Nothing Then Exit Sub
            End If
            Edit()
        End Sub

#End Region

    End Class
End Namespace
