' Shows, in a three-level Infragistics grid, which OEM numbers and which own product numbers are
' linked to one card through the Cross_Rozklady table, and lets the user add, open and delete
' those links. The host sets p_KartaID and p_TypCisla and then calls Nacist, which queries the
' database, relates the results in one DataSet and binds it to Grd. The grid events then hide the
' technical columns and colour the rows. Selection events keep the toolbar buttons in step through
' Set_Tlacitka. The toolbar routes to Add, Edit and Delete, and both Add and Delete reload through
' Nacist.
Imports System.Windows.Forms
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Exporting

Public Class Synaptic_Cross_Servicing
    ''' <summary>
    ''' The numeric values 1 and 2 go straight into the SQL as Cross_Rozklady.ID_Typ_Dil and are
    ''' handed to the add dialog, so they must match the values stored in the database.
    ''' </summary>
    Public Enum crs_TypKarty As Integer
        crs_Vlastni = 1
        crs_Vyrobce = 2
    End Enum

    ''' <summary>
    ''' Defaults to crs_Vlastni until the host assigns another type; read through p_TypCisla when
    ''' building the queries and when opening the add dialog.
    ''' </summary>
    Private iTypKarty As crs_TypKarty = crs_TypKarty.crs_Vlastni
    Public Property p_TypCisla() As crs_TypKarty
        Get
            Return iTypKarty
        End Get
        Set(ByVal Value As crs_TypKarty)
            Me.iTypKarty = Value
        End Set
    End Property

    ''' <summary>
    ''' -1 is the "no card" marker: Nacist disables the whole control while it holds, and Add passes
    ''' it on to the dialog unchanged.
    ''' </summary>
    Private iKartaID As Integer = -1
    Public Property p_KartaID() As Integer
        Get
            Return iKartaID
        End Get
        Set(ByVal Value As Integer)
            Me.iKartaID = Value
        End Set
    End Property


    '------------------------------------------------------------------------------------------------
    'Event pro aktivaci formu v TabMan okně
    '------------------------------------------------------------------------------------------------
    Public Event Activate()

    ''' <summary>
    ''' Rebuilds the grid's data from scratch; call it after both properties are set and after any
    ''' change to the links.
    ''' </summary>
    Public Sub Nacist()
        Dim Ds As New DataSet
        Dim Adpt(2) As SqlClient.SqlDataAdapter : Adpt(0) = New SqlClient.SqlDataAdapter : Adpt(1) = New SqlClient.SqlDataAdapter : Adpt(2) = New SqlClient.SqlDataAdapter
        Dim SQLString1, SQLString2, SQLString3 As String

        Try
            ' The queries still run when the ID is -1; only user interaction is blocked.
            If Me.p_KartaID = -1 Then Me.Enabled = False Else Me.Enabled = True

            ' A constant two-row parent table with IDs 1 and 2; these IDs must stay unique because
            ' the DataRelations below use ID as the parent key.
            SQLString1 = "" : SQLString1 += "SELECT     1 as ID, 'Vlastní čísla (karty skupin produktů)' as Nazev  " : SQLString1 += "UNION "
            SQLString1 += "SELECT     2 as ID, 'Čísla výrobců (CROSS čísla)' as Nazev  "

            ' OEM-side links: every row carries the constant IDT 2, so it hangs under parent row
            ' 2. The ID_Typ_Celek = 2 filter keeps this set consistent with that constant. The
            ' enum is concatenated as its numeric value.
            SQLString2 = "SELECT      dbo.Cross_Rozklady.ID_Dil,            dbo.Cross_Rozklady.ID as ID_Rozklad , " & _
                         "            2 as IDT , " & _
                         "            dbo.Cross_Rozklady.ID_Typ_Dil, " & _
                         "            dbo.Cross_Rozklady.ID_Typ_Celek, " & _
                         "            dbo.CROSS_Vyrobci.ID_Typ as TypVyrobce, " & _
                         "           dbo.CROSS_Oem.ID AS ID_Oem, " & _
                         "            dbo.CROSS_Oem.OEM_Cislo, " & _
                         "            dbo.SKLAD_CIS_Nazvy.Nazev , " & _
                         "            dbo.CROSS_Vyrobci.Nazev AS Vyrobce " & _
                         "FROM       dbo.Cross_Rozklady INNER JOIN " & _
                         "           dbo.CROSS_Oem ON dbo.Cross_Rozklady.ID_Celek = " & _
                         "            dbo.CROSS_Oem.ID LEFT OUTER JOIN " & _
                         "           dbo.SKLAD_CIS_Nazvy ON dbo.CROSS_Oem.ID_Nazev = " & _
                         "            dbo.SKLAD_CIS_Nazvy.ID LEFT OUTER JOIN " & _
                         "           dbo.CROSS_Vyrobci ON dbo.CROSS_Oem.ID_Vyrobce = " & _
                         "            dbo.CROSS_Vyrobci.ID " & _
                         "WHERE      dbo.Cross_Rozklady.ID_Dil = " & Me.p_KartaID & " AND " & _
                         "            dbo.Cross_Rozklady.ID_Typ_Dil = " & Me.p_TypCisla & " AND " & _
                         "            dbo.Cross_Rozklady.ID_Typ_Celek = 2 "

            ' Own-number side: the constant IDT 1 places these rows under parent row 1, matching
            ' the ID_Typ_Celek = 1 filter.
            SQLString3 = "SELECT      dbo.Cross_Rozklady.ID_Dil,            dbo.Cross_Rozklady.ID as ID_Rozklad , " & _
                          "            1 as IDT , " & _
                          "            dbo.Cross_Rozklady.ID_Typ_Dil, " & _
                          "            dbo.Cross_Rozklady.ID_Typ_Celek, " & _
                          "            dbo.SKLAD_Produkty.ID AS ID_Produkt , " & _
                          "            dbo.SKLAD_Produkty.Kod_Zbozi , " & _
                          "            dbo.SKLAD_CIS_Nazvy.Nazev   " & _
                          "FROM       dbo.Cross_Rozklady INNER JOIN " & _
                          "            dbo.SKLAD_Produkty ON dbo.Cross_Rozklady.ID_Celek = " & _
                          "            dbo.SKLAD_Produkty.ID LEFT OUTER JOIN " & _
                          "            dbo.SKLAD_CIS_Nazvy ON dbo.SKLAD_Produkty.ID_Nazev = " & _
                          "            dbo.SKLAD_CIS_Nazvy.ID " & _
                          "WHERE      dbo.Cross_Rozklady.ID_Dil = " & Me.p_KartaID & " AND " & _
                          "             dbo.Cross_Rozklady.ID_Typ_Dil = " & Me.p_TypCisla & " AND " & _
                          "             dbo.Cross_Rozklady.ID_Typ_Celek = 1 "

            Adpt(0).SelectCommand = New SqlClient.SqlCommand(SQLString1, Database.Connection)
            Adpt(1).SelectCommand = New SqlClient.SqlCommand(SQLString2, Database.Connection)
            Adpt(2).SelectCommand = New SqlClient.SqlCommand(SQLString3, Database.Connection)

            Ds.Clear()
            Adpt(0).Fill(Ds, "Tbl")
            Adpt(1).Fill(Ds, "TblOem")
            Adpt(2).Fill(Ds, "TblVlastni")
            ' The order of the relations fixes the band order: "OEM" (TblOem) becomes band 1 and
            ' "VLS" (TblVlastni) band 2. Grd_InitializeLayout hides columns by index on that
            ' assumption.
            Ds.Relations.Add("OEM", Ds.Tables("Tbl").Columns("ID"), Ds.Tables("TblOem").Columns("IDT"))
            Ds.Relations.Add("VLS", Ds.Tables("Tbl").Columns("ID"), Ds.Tables("TblVlastni").Columns("IDT"))

            ' CheckOnExpand drops the expand indicator from a parent once expansion shows it has
            ' no children, so an empty group shows no plus sign.
            Me.Grd.DisplayLayout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
            Me.Grd.SetDataBinding(Ds, "Tbl")
            Me.Grd.Rows.ExpandAll(True)
            ' Binding resets the selection, so the buttons are refreshed here rather than left in
            ' their previous state.
            Me.Set_Tlacitka()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' The adapters are closed whether filling succeeded or not; a failure anywhere in the
            ' Try is reported through ErrorHandler.
            Database.Close(Adpt(0))
            Database.Close(Adpt(1))
            Database.Close(Adpt(2))
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid is bound. Column hiding is done by position, so adding or reordering
    ''' columns in SQLString2 or SQLString3 shifts what is hidden.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

        'Čísla hlavní tabulky
        e.Layout.Bands(0).ColHeadersVisible = False
        e.Layout.Bands(1).ColHeadersVisible = False
        e.Layout.Bands(2).ColHeadersVisible = False
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns


        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
        ' Band 0 keeps only Nazev visible; column 0 is the parent ID.
        Me.Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        ' Columns 0–6 of band 1 are ID_Dil through ID_Oem, leaving OEM_Cislo, Nazev and Vyrobce
        ' visible.
        Me.Grd.DisplayLayout.Bands(1).Columns(0).Hidden = True
        Me.Grd.DisplayLayout.Bands(1).Columns(1).Hidden = True
        Me.Grd.DisplayLayout.Bands(1).Columns(2).Hidden = True
        Me.Grd.DisplayLayout.Bands(1).Columns(3).Hidden = True
        Me.Grd.DisplayLayout.Bands(1).Columns(4).Hidden = True
        Me.Grd.DisplayLayout.Bands(1).Columns(5).Hidden = True
        Me.Grd.DisplayLayout.Bands(1).Columns(6).Hidden = True

        ' Columns 0–5 of band 2 are ID_Dil through ID_Produkt, leaving Kod_Zbozi and Nazev
        ' visible.
        Me.Grd.DisplayLayout.Bands(2).Columns(0).Hidden = True
        Me.Grd.DisplayLayout.Bands(2).Columns(1).Hidden = True
        Me.Grd.DisplayLayout.Bands(2).Columns(2).Hidden = True
        Me.Grd.DisplayLayout.Bands(2).Columns(3).Hidden = True
        Me.Grd.DisplayLayout.Bands(2).Columns(4).Hidden = True
        Me.Grd.DisplayLayout.Bands(2).Columns(5).Hidden = True

        e.Layout.Bands(0).Columns("Nazev").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.FontData.Name = "Tahoma"

        e.Layout.Bands(1).Columns("OEM_Cislo").Header.Caption = "OEM číslo"
        e.Layout.Bands(1).Columns("Nazev").Header.Caption = "Název čísla"
        e.Layout.Bands(1).Columns("Vyrobce").Header.Caption = "Název výrobce"
        e.Layout.Bands(2).Columns("Kod_Zbozi").Header.Caption = "Skladové číslo"
        e.Layout.Bands(2).Columns("Nazev").Header.Caption = "Název"


    End Sub

    ''' <summary>
    ''' Runs for each row as it is created or refreshed. Exceptions are swallowed so that one bad
    ''' row cannot stop the grid from drawing.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Only band 1 has Vyrobce. Appending "" turns DBNull or Nothing into an empty string,
            ' so a missing maker and a blank one are treated alike. The placeholder is written
            ' into the bound cell value, not only displayed.
            If e.Row.Band.Columns.Exists("Vyrobce") AndAlso Trim(e.Row.Cells("Vyrobce").Value & "") = "" Then
                e.Row.Cells("Vyrobce").Value = "<---<není>--->"
                e.Row.Cells("Vyrobce").Appearance.ForeColor = System.Drawing.Color.Gray
                e.Row.Cells("Vyrobce").Appearance.TextHAlign = Infragistics.Win.HAlign.Center

            End If

            ' All three bands have Nazev; band 0 names come from constants, so in practice only
            ' child rows get the placeholder.
            If Trim(e.Row.Cells("Nazev").Value & "") = "" Then
                e.Row.Cells("Nazev").Value = "<---<není>--->"
                e.Row.Cells("Nazev").Appearance.ForeColor = System.Drawing.Color.Gray
                e.Row.Cells("Nazev").Appearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' Bands without TypVyrobce fall to 0 and so to black; in band 1, maker type 1 gives
            ' blue, 2 green and anything else black.
            Select Case If(e.Row.Band.Columns.Exists("TypVyrobce"), Val(e.Row.Cells("TypVyrobce").Value & ""), 0)
                Case 1 : e.Row.Appearance.ForeColor = Color.RoyalBlue
                Case 2 : e.Row.Appearance.ForeColor = Color.Green
                Case Else : e.Row.Appearance.ForeColor = Color.Black
            End Select

            If e.Row.Band.Index = 0 Then
                e.Row.Appearance.BackColor = Color.PeachPuff
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' The row element only decides whether the double-click landed on a row; a click on a header
    ''' or on empty space finds no row ancestor and returns. Edit itself works on the first selected
    ''' row.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim Grd As Infragistics.Win.UltraWinGrid.UltraGrid = sender
        Dim lastElement As Infragistics.Win.UIElement = Grd.DisplayLayout.UIElement.LastElementEntered
        Dim rowElement As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf lastElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowElement = DirectCast(lastElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            rowElement = DirectCast(lastElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If rowElement Is Nothing Then Return

        End If

        Try
            Me.Edit()
        Catch Ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Sets the toolbar state from the current selection. The second block deliberately overrides
    ''' the first: when the first selected row is a group row, Edit and Delete are switched off but
    ''' OpenCK stays on.
    ''' </summary>
    Sub Set_Tlacitka()
        Try
            If Me.Grd.Selected.Rows.Count = 0 Then
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("OpenCK").SharedProps.Enabled = False

            Else
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("OpenCK").SharedProps.Enabled = True
            End If
        Catch ex As Exception
        End Try
        Try
            ' With nothing selected, Rows(0) throws and the empty Catch keeps the all-disabled
            ' state from the first block.
            If Me.Grd.Selected.Rows(0).Band.Index = 0 Then
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Else
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard and mouse can change the selection, so both refresh the buttons after the fact.
    ''' </summary>
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Me.Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Me.Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Lets the hosting window know this control was clicked.
    ''' </summary>
    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        RaiseEvent Activate()
    End Sub

    Private Sub ToolBar1_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        RaiseEvent Activate()
    End Sub

    ''' <summary>
    ''' Set_Tlacitka runs after every tool, because Add and Delete rebind the grid through Nacist
    ''' and so clear the selection.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add" : Me.Add()
            Case "Edit" : Me.Edit()
            Case "Delete" : Me.Delete()
            Case "Export" : DataExporter.ExportGrid(Me.Grd)
        End Select
        Me.Set_Tlacitka()
    End Sub

    'Přidání servicingu
    Sub Add()
        Try
            ' The dialog receives the current card ID and number type. Nacist is called only when
            ' it closes with OK, so a cancelled dialog leaves the grid as it was.
            Using frm As New AddServicingTyp
                frm.iIDDil = iKartaID
                frm.iTypDilu = Me.p_TypCisla
                If frm.ShowDialog() = DialogResult.OK Then Me.Nacist()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    'Editace servisního kódu
    Sub Edit()
        ' IDT picks the editor: 1 opens the product group by ID_Produkt, and 2 opens the cross
        ' number by ID_Oem. Band 0 rows have no IDT cell; the resulting exception is swallowed, so
        ' double-clicking a group row does nothing.
        Try
            Select Case Val(Me.Grd.Selected.Rows(0).Cells("IDT").Value)
                Case 1 : Produkty.Skupina.GetNew.Open(Me.Grd.Selected.Rows(0).Cells("ID_Produkt").Value)
                Case 2 : Prevodniky.Cross.GetNew.Open(Me.Grd.Selected.Rows(0).Cells("ID_Oem").Value)

            End Select
        Catch ex As Exception

        End Try
    End Sub

    'Smaže servisní kód
    Sub Delete()
        Dim RS As ADODB.Recordset
        Try
            ' Only the first selected row is tested here; a mixed selection that starts with a
            ' child row goes on, and group rows are skipped inside the loop.
            If Me.Grd.Selected.Rows(0).Band.Index = 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Nejsou vybrána žádná čísla.", MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If

            If Ixleza.Controls.UI.MsgboxTranslated("Přejete si odstranit ze servicingu vybraná čísla?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                RS = New ADODB.Recordset
                ' Each selected child row is deleted from Cross_Rozklady by its link ID,
                ' ID_Rozklad, one statement per row. If one statement fails, the rows deleted
                ' before it stay deleted.
                For i As Integer = 0 To Me.Grd.Selected.Rows.Count - 1
                    If Me.Grd.Selected.Rows(i).Band.Index = 0 Then Continue For
                    RS.Open("DELETE CROSS_Rozklady where ID=" & CInt(Me.Grd.Selected.Rows(i).Cells("ID_Rozklad").Value), CurrentConnection.mdCurrent.ADO, 2, 3)
                Next
                RS = Nothing

                Me.Nacist()
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            ' Reloading after an error makes the grid show the rows that were already removed.
            Me.Nacist()
        End Try
    End Sub


End Class
