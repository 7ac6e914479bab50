' Lists the payment documents of one contract in a grid, with invoiced, paid and remaining
' amounts, filtered by the find bar's variable-symbol text and date range. The host calls the
' public Nacist with contract and contact ids. It stores them and runs the private Nacist, which
' builds and filters the SQL, binds the grid, recomputes the contract's remaining total in
' SaveValue and then refreshes the toolbar buttons. Toolbar commands and grid double-click open
' dialogs and reload on OK. Every query depends on iIDSmlouva, so the public Nacist must run
' before any other reload is meaningful.
Imports System.Data.OleDb
Imports System.Data.Sql
Imports System.Data.SqlClient

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars


Imports Core.NETCore
Imports Core.NETCore.Globals
Imports Core.NETCore.UI

Public Class Ralrolix_Smlouvy_Polozky
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Contract id used in every query; it stays -1 until the public Nacist sets it, so earlier
    ''' reloads query ID_Smlouva=-1.
    ''' </summary>
    Private iIDSmlouva As Integer = -1
    ''' <summary>
    ''' Contact id passed on to the item dialog in Add and Edit.
    ''' </summary>
    Public iIDKontakt As Integer = -1

#Region " Windows Form Designer generated code "


    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The default date filter spans the last year up to today.
        AxFindBar1.FilterDateFrom = Now.Date.AddYears(-1)
        AxFindBar1.FilterDateTo = Now.Date

        'Add any initialization after the InitializeComponent() call
        AxFindBar1.Init_FindBar("VarSymbol:Variabilní symbol", "<ALL>", "Datum_Uhrada:Uhradit kdy;Datum_Splatnost:Datum splatnosti", "Datum_Uhrada")

    End Sub

#End Region


    ''' <summary>
    ''' Entry point for the host: stores both ids, then reloads.
    ''' </summary>
    Public Sub Nacist(ByVal IDSmlouva As Integer, ByVal IDKontakt As Integer)
        iIDSmlouva = IDSmlouva
        iIDKontakt = IDKontakt
        Nacist()
    End Sub
    ''' <summary>
    ''' Reloads the grid. DoEvents around the cursor changes lets the wait cursor paint, and the
    ''' cursor is restored after the Try block, so it is reset even when loading fails.
    ''' </summary>
    Private Sub Nacist()

        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try

            ' Each document row is left-joined to its payments; ZbyvaUhradit is computed per
            ' joined row, e.g. Castka 1000 with a payment of 400 gives 600. Typ is 'Závazek' when
            ' ID_TypZavazku is 0, otherwise 'Pohledávka'. Iko and Ucet are empty placeholder
            ' columns, and Iko gets its image in InitializeRow.
            Dim SQLYF As String = "SELECT " & _
                        "     DOKLADY.ID, " & _
                        "           DOKLADY.ID_Smlouva, " & _
                        "           DOKLADY.ID_TypZavazku, " & _
                        "           DOKLADY.VariabilniSymbol as VarSymbol, " & _
                        "           DOKLADY.Datum as Datum_Uhrada , " & _
                        "           DOKLADY.Datum_Splatnost , " & _
                        "           DOKLADY_CIS_FormyUhrady.FormaUhrady as FormaUhrady, " & _
                        "           isnull(DOKLADY.Castka,0) as Castka, " & _
                        "           isnull(std_Uhrady.Castka,0) as CastkaUhrazena, " & _
                        "           isnull(DOKLADY.Castka,0) - isnull(std_Uhrady.Castka,0) as ZbyvaUhradit, " & _
                        "           CASE WHEN ID_TypZavazku =0 THEN 'Závazek' ELSE 'Pohledávka' END as Typ, " & _
                        "           '' as Iko, " & _
                        "           '' as Ucet, " & _
                        "            Meny.Val_4 as Mena " & _
                        " FROM       DOKLADY " & _
                        "           LEFT JOIN a_Ciselnik Meny " & _
                        "           ON Doklady.ID_Mena=Meny.ID " & _
                        "           LEFT OUTER JOIN " & _
                        "           DOKLADY_CIS_FormyUhrady ON DOKLADY.ID_FormaUhrady=DOKLADY_CIS_FormyUhrady.ID " & _
                        "           LEFT OUTER JOIN " & _
                        "           std_Uhrady " & _
                        "           ON DOKLADY.ID = std_Uhrady.ID_Doklad" & _
                        "   WHERE      DOKLADY.ID_Smlouva=" & iIDSmlouva

            ' The find bar returns the query extended with its text filter, then with its date
            ' filter.
            SQLYF = AxFindBar1.SQL_GetTextQry(SQLYF)
            SQLYF = AxFindBar1.SQL_GetDateQry(SQLYF)

            ' Wrapping the filtered query as a derived table lets the ORDER BY by due date be
            ' appended after the find bar has added its conditions.
            SQLYF = "SELECT * FROM (" & SQLYF & ") DTBL ORDER BY Datum_Splatnost"

            Dim adp As SqlClient.SqlDataAdapter
            Dim ds As New DataSet
            adp = New SqlClient.SqlDataAdapter(SQLYF, Core.NETCore.Database.Connection)
            adp.Fill(ds, "tbl")
            ' Binding the grid raises InitializeLayout and then InitializeRow for each row.
            Grd.SetDataBinding(ds, "tbl")

            Database.Close(adp)

            ' Date columns are made read-only in the data set so they cannot be edited in the
            ' grid; changes go through the item dialog.
            ds.Tables("tbl").Columns("Datum_Uhrada").ReadOnly = True
            ds.Tables("tbl").Columns("Datum_Splatnost").ReadOnly = True

            ' SaveValue runs its own query without the find bar filters, so its total covers the
            ' whole contract whatever is filtered.
            SaveValue()

            Set_Tlacitka()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Click selects a single whole row, which Edit, Delete and mn_Uhrady rely on. The first three
    ''' columns (ID, ID_Smlouva, ID_TypZavazku) are hidden by position, so the SELECT column order
    ''' matters.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True

        e.Layout.Bands(0).Columns("VarSymbol").Header.Caption = LocalizedString(123) 'Variabilní symbol"
        e.Layout.Bands(0).Columns("Datum_Uhrada").Header.Caption = LocalizedString(124) 'Uhradit kdy"
        e.Layout.Bands(0).Columns("Datum_Splatnost").Header.Caption = LocalizedString(125) 'Datum splatnosti"
        e.Layout.Bands(0).Columns("FormaUhrady").Header.Caption = LocalizedString(126) 'Forma úhrady"
        e.Layout.Bands(0).Columns("Castka").Header.Caption = LocalizedString(127) 'Fakturovaná částka"
        e.Layout.Bands(0).Columns("CastkaUhrazena").Header.Caption = LocalizedString(128) 'Uhrazená částka"
        e.Layout.Bands(0).Columns("ZbyvaUhradit").Header.Caption = LocalizedString(129) 'Zbývá uhradit částka"
        e.Layout.Bands(0).Columns("Typ").Header.Caption = LocalizedString(130) 'Typ dokladu"
        e.Layout.Bands(0).Columns("Iko").Header.Caption = LocalizedString(131) '"ikona"
        e.Layout.Bands(0).Columns("Ucet").Header.Caption = LocalizedString(132) '"účet"
        e.Layout.Bands(0).Columns("Mena").Header.Caption = LocalizedString(133) '"Měna"

        ' Cleared first so repeated layout initialisation does not add duplicate summaries; the
        ' indices 0 to 2 below assume exactly these three in this order.
        Grd.DisplayLayout.Bands(0).Summaries.Clear()
        Grd.DisplayLayout.Bands(0).Summaries.Add("Fakturovaná částka", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Castka"), SummaryPosition.UseSummaryPositionColumn)
        Grd.DisplayLayout.Bands(0).Summaries.Add("Uhrazená částka", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("CastkaUhrazena"), SummaryPosition.UseSummaryPositionColumn)
        Grd.DisplayLayout.Bands(0).Summaries.Add("Zbývá uhradit", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("ZbyvaUhradit"), SummaryPosition.UseSummaryPositionColumn)
        Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        ' Spaces are literal group separators, e.g. 1234567.5 shows as "1 234 567.50".
        Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
        Grd.DisplayLayout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"
        Grd.DisplayLayout.Bands(0).Summaries(2).DisplayFormat = "{0:# ### ##0.00}"
        Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Součet : "


        e.Layout.Bands(0).Columns("VarSymbol").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("VarSymbol").CellAppearance.FontData.Name = "Arial"

        e.Layout.Bands(0).Columns("Castka").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Castka").CellAppearance.FontData.Name = "Arial"
        e.Layout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("CastkaUhrazena").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("CastkaUhrazena").CellAppearance.FontData.Name = "Arial"
        e.Layout.Bands(0).Columns("CastkaUhrazena").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("CastkaUhrazena").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("ZbyvaUhradit").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("ZbyvaUhradit").CellAppearance.FontData.Name = "Arial"
        e.Layout.Bands(0).Columns("ZbyvaUhradit").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("ZbyvaUhradit").Format = "# ### ##0.00"


    End Sub

    ''' <summary>
    ''' Val of an empty or null ID_TypZavazku is 0, so such rows get the Závazek icon, matching the
    ''' Typ text; any error is ignored.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Val(e.Row.Cells("ID_TypZavazku").Value & "") = 0 Then
                e.Row.Cells("Iko").Appearance.Image = ImgZavazek.Image
            Else
                e.Row.Cells("Iko").Appearance.Image = ImgPohledavka.Image
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Delete, Edit and mn_Uhrady each read the selected rows, so they are enabled only while a row
    ''' is selected.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("mn_Uhrady").SharedProps.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Re-evaluates the buttons after keyboard selection changes.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown

        Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Re-evaluates the buttons after mouse selection changes.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp

        Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Opens the editor only when the pointer is over a row, either the element itself or one of
    ''' its ancestors; double-clicks on headers or empty space exit.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim oGrd As UltraGrid = CType(sender, UltraGrid)
        Dim oElem As UIElement = oGrd.DisplayLayout.UIElement.LastElementEntered
        Dim oRowUI As RowUIElement

        If TypeOf oElem Is RowUIElement Then
            oRowUI = CType(oElem, RowUIElement)
        Else
            oRowUI = CType(oElem.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If oRowUI Is Nothing Then Exit Sub
        End If

        Try
            Edit()
        Catch
        End Try

    End Sub


    ''' <summary>
    ''' Creates a new document id up front and opens the dialog with True (Edit passes False); the
    ''' grid reloads only when the dialog returns OK.
    ''' </summary>
    Private Sub Add()
        Dim frm As New AddSmlouvaPolozka(Database.NewID("DOKLADY"), iIDSmlouva, iIDKontakt, True)
        If frm.ShowDialog = DialogResult.OK Then
            Nacist()
        End If
    End Sub
    Private Sub Edit()
        Try
            ' Edits the first selected row by its ID; failures such as having no selection are
            ' swallowed.
            Dim frm As New AddSmlouvaPolozka(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDSmlouva, iIDKontakt, False)
            If frm.ShowDialog = DialogResult.OK Then
                Nacist()
            End If
        Catch
        End Try
    End Sub
    Private Sub Delete()
        Try
            ' Any answer other than Yes cancels. Each selected row is deleted by ID, and the grid
            ' reloads once at the end.
            If Ixleza.Controls.UI.MsgboxTranslated(LocalizedString(188), MsgBoxStyle.YesNo, , "") <> MsgBoxResult.Yes Then Exit Sub

            For I = 0 To Grd.Selected.Rows.Count - 1
                Database.DeleteRecord("DOKLADY", CInt(Grd.Selected.Rows(I).Cells("ID").Value), False, "")
            Next
            Nacist()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches toolbar commands by tool key. mn_Uhrady opens payments for the first selected
    ''' row, and Navrhar opens the item generator for this contract, reloading on OK.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim frm As GeneratorPolozek
        Select Case e.Tool.Key
            Case "Edit"
                Edit()

            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

            Case "Add"
                Add()

            Case "Delete"
                Delete()

            Case "Aktualizovat"
                Nacist()
            Case "mn_Uhrady"
                Core.Uhrady.Uhrada.UHRADY_Show(CInt(Grd.Selected.Rows(0).Cells("ID").Value & ""))

            Case "Navrhar"
                frm = New GeneratorPolozek(iIDSmlouva)
                If frm.ShowDialog = DialogResult.OK Then Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' Raised by SaveValue with the contract's remaining amount after each reload.
    ''' </summary>
    Public Event OnValueChange(ByVal Value As Double)

    ''' <summary>
    ''' Sums the amounts minus the payments across all the contract's documents, e.g. documents of
    ''' 1000 and 500 with a payment of 300 on the first give 1200. The value is stored on the
    ''' contract through CInt, which rounds half to even, so 1200.5 is stored as 1200. The event
    ''' receives the unrounded Double, and the command is closed in Finally.
    ''' </summary>
    Private Sub SaveValue()

        Dim myCommand As Core.IxlezaSQLCommand = New Core.IxlezaSQLCommand()

        Try
            Dim mvalue As Double = 0
            myCommand.CommandText = "SELECT Sum(isnull(DOKLADY.Castka,0)) - Sum(isnull(std_Uhrady.Castka,0)) as Castka " & _
                                    "FROM DOKLADY " & _
                                    "LEFT JOIN std_Uhrady " & _
                                    "ON std_Uhrady.ID_Doklad=DOKLADY.ID " & _
                                    "WHERE DOKLADY.ID_Smlouva=" & iIDSmlouva
            mvalue = Database.cSysnum(myCommand.ExecuteScalar & "")
            Doklady.Ostatni.Smlouva.Castka(iIDSmlouva) = CInt(mvalue)
            RaiseEvent OnValueChange(mvalue)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(myCommand)
        End Try

    End Sub

    ''' <summary>
    ''' A find request reloads using the current filter values.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    Private Sub AxFindBar1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AxFindBar1.Load

    End Sub
End Class
