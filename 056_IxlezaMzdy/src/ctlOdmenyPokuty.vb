' A user control that lists MZDY_OdmenyPokuty rows in the grid grd for the pay year, and
' optionally the pay month, chosen in AxFindBar1. Nacist builds and runs the query and rebinds the
' grid. Toolbar clicks and double-clicks go to Add, Edit and Delete, and each reloads through
' Nacist when it changes data. SetTlacitka keeps Edit and Delete in step with the grid selection.
' iIDOsoba is set by Nacist(IDOsoba) and handed to the AddOdmenaPokuta dialog.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Public Class ctlOdmenyPokuty

    ''' <summary>
    ''' Stays -1 until Nacist(IDOsoba) is called. The query does not filter by it; it only goes to
    ''' the dialog in Add and Edit.
    ''' </summary>
    Private iIDOsoba As Integer = -1

    Public Sub Nacist(ByVal IDOsoba As Integer)
        iIDOsoba = IDOsoba
        Nacist()
    End Sub

    Public Sub Nacist()
        ' DoEvents on both sides of the cursor change lets the wait cursor paint before the
        ' blocking query runs.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()

        Try
            Dim cmd As SqlCommand
            Dim sSQL As String
            ' The CASE maps ID_Typ 1 to 'Odmena' and any other value, NULL included, to 'Pokuta'.
            ' The LEFT JOINs keep rows whose person, author, kind or currency has no match,
            ' leaving those names null.
            sSQL = "SELECT      MZDY_OdmenyPokuty.ID,            MZDY_OdmenyPokuty.ID_Druh,            MZDY_OdmenyPokuty.Datum,            Osoba.Uzivatel as OsobaZamestnanec ,            Zavedl.Uzivatel as OsobaZavedl ,            CASE WHEN ID_Typ=" & 1 & " THEN 'Odmena' ELSE 'Pokuta' END as TypZaznamu,  " & _
                                "            DruhOdmeny.Val_1 as Druh,                       MZDY_OdmenyPokuty.Popis,            MZDY_OdmenyPokuty.Vyplata_Rok,            MZDY_OdmenyPokuty.Vyplata_Mesic ,            MZDY_OdmenyPokuty.Castka,            Meny.Val_1 as Mena " & _
                                "FROM       MZDY_OdmenyPokuty            LEFT JOIN            v_UZIVATELE_Jmeno Osoba ON MZDY_OdmenyPokuty.ID_Osoba=Osoba.ID            LEFT JOIN            v_UZIVATELE_Jmeno Zavedl ON MZDY_OdmenyPokuty.ID_Zavedl=Zavedl.ID            LEFT JOIN            a_Ciselnik DruhOdmeny ON DruhOdmeny.ID=MZDY_OdmenyPokuty.ID_Druh            LEFT JOIN            a_Ciselnik Meny ON Meny.ID=MZDY_OdmenyPokuty.ID_Mena "
            ' Wrapping the query as a derived table lets the filters use its output columns. The
            ' year filter is always applied.
            sSQL = "SELECT * FROM (" & sSQL & ") DTBL WHERE Vyplata_Rok=" & AxFindBar1.UCTRok
            ' With the month checked, the text nests twice: SELECT * FROM (SELECT * FROM (base)
            ' DTBL WHERE Vyplata_Rok=…) DTBL WHERE Vyplata_Mesic=….
            If AxFindBar1.UCTMesicChecked Then
                sSQL = "SELECT * FROM (" & sSQL & ") DTBL WHERE Vyplata_Mesic=" & AxFindBar1.UCTMesic
            End If

            cmd = New SqlCommand(sSQL, Database.Connection)
            Try
                Dim dtblSource As New DataTable
                ' Load reads the whole result before binding. The Finally block closes the command
                ' even when the read throws.
                dtblSource.Load(cmd.ExecuteReader)
                grd.DataSource = dtblSource
            Finally
                Database.Close(cmd)
            End Try
            If Not AxFindBar1.IsDifferentView Then
                grd.DisplayLayout.PerformAutoResizeColumns(False, PerformAutoSizeType.None)
            End If
            ' Rebinding changes the selection, so the buttons are re-evaluated.
            SetTlacitka()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        
        ' Runs after success and after a handled error alike, because the Catch does not rethrow.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles grd.AfterSelectChange
        SetTlacitka()
    End Sub

    Private Sub grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grd.DoubleClick
        ' Edit reads Selected.Rows(0), so it is only called when at least one row is selected.
        If grd.Selected.Rows.Count > 0 Then
            Edit()
        End If
    End Sub
    Private Sub grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True
        ' Hides ID and ID_Druh by position. This relies on the column order of the SELECT in
        ' Nacist.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True

        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum"
        e.Layout.Bands(0).Columns("OsobaZamestnanec").Header.Caption = "Osoba"
        e.Layout.Bands(0).Columns("OsobaZavedl").Header.Caption = "Zavedl"
        e.Layout.Bands(0).Columns("TypZaznamu").Header.Caption = "Typ"
        e.Layout.Bands(0).Columns("Druh").Header.Caption = "Druh"
        e.Layout.Bands(0).Columns("Popis").Header.Caption = "Popis"
        e.Layout.Bands(0).Columns("Vyplata_Rok").Header.Caption = "Rok" & vbCrLf & "výplaty"
        e.Layout.Bands(0).Columns("Vyplata_Mesic").Header.Caption = "Měsíc" & vbCrLf & "výplaty"
        e.Layout.Bands(0).Columns("Castka").Header.Caption = "Částka"
        e.Layout.Bands(0).Columns("Mena").Header.Caption = "Měna"


        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"
        ' The layout stored under this key is loaded last, after the default captions and formats
        ' above.
        AxFindBar1.LoadVzhled(grd, "ODMENY_POKUTY_SEZNAM_NEW")
    End Sub

    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Seting"

            Case "Aktualizovat"
                Nacist()
            Case Else

        End Select
    End Sub
    ''' <summary>
    ''' Exactly one selected row enables Edit and Delete. Zero or several rows disable both.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If grd.Selected.Rows.Count = 1 Then
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Add()
        ' The new record's ID is drawn from Database.NewID before the dialog opens. Add passes
        ' True as the last argument, where Edit passes False.
        Dim frm As New AddOdmenaPokuta(Database.NewID("MZDY_OdmenyPokuty"), iIDOsoba, AxFindBar1.UCTMesic, AxFindBar1.UCTRok, True)
        ' The grid is reloaded only when the dialog returns OK.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub
    Private Sub Edit()
        ' The ID comes from the first selected row's ID cell, converted to Integer.
        Dim frm As New AddOdmenaPokuta(CType(grd.Selected.Rows(0).Cells("ID").Value, Integer), iIDOsoba, AxFindBar1.UCTMesic, AxFindBar1.UCTRok, (False))
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Delete()
        ' Nothing is deleted unless the user answers Yes.
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            Dim cmd As New SqlCommand
            cmd.Connection = Database.Connection
            Try


                ' One command object is reused for a separate DELETE per selected ID. The grid
                ' reloads once, after all the deletes.
                For Each iID As Integer In grd.SelectedIDs
                        cmd.CommandText = "DELETE MZDY_OdmenyPokuty WHERE ID=" & iID
                        cmd.ExecuteNonQuery()
                    Next
                    Nacist()
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                Database.Close(cmd)
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Key and mouse events on the grid re-check the buttons, so their state follows selection
    ''' changes made by keyboard or mouse.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyDown
        SetTlacitka()
    End Sub
    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grd.KeyUp
        SetTlacitka()
    End Sub
    Private Sub grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd.MouseDown
        SetTlacitka()
    End Sub
    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grd.MouseUp
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Each search from the find bar re-runs the query with its current year and month.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()

    End Sub

    ''' <summary>
    ''' Setting the year to the current year means the first Nacist filters on it.
    ''' </summary>
    Public Sub New()

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidejte libovolnou inicializaci za volání funkce InitializeComponent().
        AxFindBar1.UCTRok = Year(Now)

    End Sub
End Class
