' Shows a filterable grid of e-shop product requests, each with its date, company, product code,
' product name and quantity, and lets the user open the product card or address card of the
' selected request or export the grid. The find bar set up in the constructor supplies the text
' and date filters, and its Find event drives Nacist, which builds the query, binds the grid and
' refreshes the toolbar. Set_Tlacitka keeps the two card buttons in step with the grid selection
' after loads, key presses and mouse clicks.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Core.NETCore
Imports Infragistics.Win
Imports Core.NETCore.UI
Imports System.Drawing
Imports Core.NETCore.Handlers
Imports System.Data.SqlClient
Imports System.Data
Imports System.Windows.Forms
Imports System.Reflection
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore.Extensions.TypeExtensions

Public Class Synaptic_Eshop_Prehled_Poptavky

    Public Sub New()
        MyBase.New()

        'Tento krok je vyzadován návrhářem formulářů Windows Form.
        InitializeComponent()

        'Je možné doplnit jakýkoliv inicializační kód po volání metody InitializeComponent().

        AxFindBar1.Init_FindBar("Nazev_Firmy:Název firmy;Kod_Zbozi:Skladové číslo;Nazev_Polozky:Název položky", "<ALL>", "Datum:Datum", "Datum")


    End Sub

    Public Sub Nacist()
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(2, 1, "Načítání...")
        Try



            ' The three ID columns come first in the select list because Grd_InitializeLayout
            ' hides columns 0 to 2 by position; reordering the select list would hide the wrong
            ' columns.
            Dim SQL As String
            'Select from product request table
            SQL = "SELECT " & _
                  "     dbo.eshop_prehledpoptavky.ID," & _
                  "            dbo.eshop_prehledpoptavky.ID_Produkt, " & _
                  "            dbo.eshop_prehledpoptavky.ID_Kontakt, " & _
                  "            dbo.eshop_prehledpoptavky.Datum, " & _
                  "            dbo.std_NazevFirmy.Nazev_Firmy, " & _
                  "            dbo.std_Produkty.Kod_Zbozi, " & _
                  "            dbo.std_Produkty.Nazev_Polozky, " & _
                  "            dbo.eshop_prehledpoptavky.Mnozstvi " & _
                  " FROM " & _
                  "      dbo.eshop_prehledpoptavky INNER JOIN " & _
                  "           dbo.std_Produkty ON " & _
                  "            dbo.eshop_prehledpoptavky.ID_Produkt = " & _
                  "            dbo.std_Produkty.ID INNER JOIN " & _
                  "           dbo.std_NazevFirmy ON " & _
                  "            dbo.eshop_prehledpoptavky.ID_Kontakt = dbo.std_NazevFirmy.ID "


            ' The find bar adds the text condition and then the date condition to the joined
            ' query, so the inner query is not yet ordered.
            SQL = AxFindBar1.SQL_GetTextQry(SQL)
            SQL = AxFindBar1.SQL_GetDateQry(SQL)


            ' Ordering is applied in an outer query around the filtered one, so newest requests
            ' (highest ID) come first whatever filter text was added.
            SQL = "SELECT * from (" & SQL & ") DTBLORDER ORDER BY ID Desc "

            'provede v SQL jazyce
            Dim adtemp As New SqlDataAdapter(SQL, Database.Connection)
            Dim DsTemp As New DataSet
            Dim DvTemp As New DataView

            ' Fill it with data (creates new table:Tbl inside the Dataset:DsTemp
            adtemp.Fill(DsTemp, "Tbl")
            ' Datum is made read-only on the bound table, so the grid cannot change the request
            ' date.
            DsTemp.Tables(0).Columns("Datum").ReadOnly = True
            'Binds two objects using DataSource property
            DvTemp.Table = DsTemp.Tables(0)
            Grd.DataSource = DvTemp.Table

            ' The adapter is handed back to Database.Close once the data is in the DataSet; the
            ' grid keeps working from the filled table.
            Database.Close(adtemp)

            ' A reload can clear the selection, so the card buttons are re-evaluated here.
            Set_Tlacitka()
            Grd.Rows.Refresh(RefreshRow.RefreshDisplay)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' Sits outside the Try, so the progress indicator is cleared even when loading fails.
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            ' Clicking any cell selects the whole row, which is what Set_Tlacitka and Edit read
            ' through Grd.Selected.Rows.
            e.Layout.Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect

            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = RowSizing.Free
            e.Layout.Grid.Height = 0

            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray
            e.Layout.Override.RowSelectors = DefaultableBoolean.False
            e.Layout.ViewStyleBand = ViewStyleBand.OutlookGroupBy

            ' Hides ID, ID_Produkt and ID_Kontakt by position; they stay in the row so Edit and
            ' the AK button can read ID_Produkt and ID_Kontakt.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True


            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum"
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = "Název firmy"
            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Skladové číslo"
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Header.Caption = "Název"
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").Header.Caption = "Poptávané MJ"
            'nastavime format datumu
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy HH:mm"
            ' Shows the requested quantity with no decimal places, e.g. 3.0 is shown as 3.
            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").Format = "#0"

            'zarovnani sloupcu
            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            Grd.DisplayLayout.Bands(0).Columns("Datum").Width = 75

            'pokud je AllowRowFiltering = 1 tak může uživatel filtrovat sloupce
            e.Layout.Bands(0).Override.AllowRowFiltering = DefaultableBoolean.True
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub


    Private Sub Grd_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception
        End Try
    End Sub


    Private Sub Doklady_Vydane_Seznam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' DateSerial rolls a day number below 1 back into the previous month, e.g. day 10 minus 30
        ' gives day -20, counted back from the end of the previous month; the default range is the
        ' last 30 days.
        AxFindBar1.FilterDateFrom = DateSerial(Today.Year, Today.Month, Today.Day - 30)
        AxFindBar1.FilterDateTo = DateSerial(Today.Year, Today.Month, Today.Day)
        ' Nothing is selected yet, so the card buttons start disabled.
        Set_Tlacitka()
    End Sub

#Region "Buttony"

    Private Sub Set_Tlacitka()

        ' PK (product card) and AK (address card) both act on the first selected row, so they are
        ' enabled only while at least one row is selected.
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("AK").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("PK").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("AK").SharedProps.Enabled = False
        End If

    End Sub

    Private Sub Cbo_ViewMode_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Grd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim grid As UltraGrid = CType(sender, UltraGrid)
        ' The double-click is tied to the screen element last entered by the mouse, not to the
        ' current selection.
        Dim element As UIElement = grid.DisplayLayout.UIElement.LastElementEntered

        ' Check we are only selecting item in grid data area

        Dim RUI As RowUIElement
        If TypeOf element Is RowUIElement Then
            RUI = CType(element, RowUIElement)
        Else
            ' A click on a cell or other child element is walked up to its row element; clicks on
            ' headers or empty grid area find no row.
            RUI = CType(element.GetAncestor(GetType(RowUIElement)), RowUIElement)

            ' If the click was not in a UC or any of its child elements, do nothing
            If RUI Is Nothing Then
                Exit Sub
            End If
        End If
        Try
            'Edit request
            Edit()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Opens the product card for the first selected row, shared by the grid double-click and the
    ''' PK button.
    ''' </summary>
    Public Sub Edit()
        Try
            ' Any failure here, including no selected row or an empty ID_Produkt, is reported and
            ' nothing opens.
            Produkty.Skupina.GetNew.Open(CType(Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "", Integer))
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub ChkCastka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub


    Private Sub ChkDatum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub


#End Region

    ''' <summary>
    ''' Every search in the find bar reloads the grid through Nacist.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            ' Tools are matched by key, so these strings must equal the keys defined in the
            ' toolbar manager.
            Select Case e.Tool.Key
                Case "PK" 'produktova karta


                    'Edit request
                    Edit()

                Case "Export" ' export do excel
                    Exporting.DataExporter.ExportGrid(Grd)
                Case "AK" 'adresni karta
                    ' Opens the partner card for the contact of the first selected row and passes
                    ' a caller name made of the module name, an underscore and this method's name.
                    ' A missing or empty ID_Kontakt makes CInt throw, which the handler below
                    ' reports.
                    Partneri.Partner.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value), System.Reflection.MethodBase.GetCurrentMethod.Module.Name.ToString & "_" & System.Reflection.MethodBase.GetCurrentMethod.Name.ToString)

            End Select

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


End Class
