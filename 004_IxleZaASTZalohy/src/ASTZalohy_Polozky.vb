' Shows every document line tied to one card in an Infragistics grid, newest first, with a running
' quantity balance. The public Nacist stores the card id and calls the private Nacist. That method
' queries the lines, binds them to the grid and then calls Prepocet, which fills the balance
' column. The grid layout handler hides and formats the bound columns. The toolbar opens the
' selected line's document, exports the grid, or reloads it with the stored card id.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Public Class ASTZalohy_Polozky
    ''' <summary>
    ''' Card id used by every query. It stays -1 until the public Nacist is called, so a reload
    ''' before that runs the query with -1.
    ''' </summary>
    Dim iIDASTKarta As Integer = -1
    ''' <summary>
    ''' Entry point for callers. It keeps the id so that the refresh button can later reload the
    ''' same card without being passed it again.
    ''' </summary>
    Public Sub Nacist(ByVal IDASTKarta As Integer)
        iIDASTKarta = IDASTKarta
        Nacist()
    End Sub

    Private Sub Nacist()
        Try

            ' For documents whose type id is 1, the product id and code come from the line's own
            ' product (PD). For other types they come from that product's parent, reached through
            ' PPD1.ID_Parent to PPD2. Zustatek is returned as a 0.0 placeholder that Prepocet
            ' overwrites after binding.
            Dim sSQL As String = "SELECT " & _
   " DOKLADY_Polozky.ID, " & _
   " DOKLADY_Polozky.ID_Doklad, " & _
   " CASE WHEN DOKLADY.ID_TypDokladu=1 THEN PD.ID ELSE PPD2.ID END as ID_Produkt, " & _
   " DOKLADY_Polozky.ID_Typ, " & _
   " DOKLADY_Polozky.Mnozstvi_Prijem, " & _
   " DOKLADY_Polozky.Mnozstvi_Vydej, " & _
    " 0.0 as Zustatek, " & _
   " DOKLADY_Polozky.Cena_MJ, " & _
    " DOKLADY_Polozky_Typy.Nazev as TypPolozky," & _
    " CASE WHEN DOKLADY.ID_TypDokladu=1 THEN PD.Kod_Zbozi ELSE PPD2.Kod_Zbozi END as Kod_Zbozi, " & _
   " DOKLADY.Datum, " & _
   " DOKLADY.Cislo_Dokladu, " & _
   " DOKLADY_CIS_Typy.Nazev as TypDokladu, " & _
   " DOKLADY_CIS_Druhy.Zkratka as DruhDokladu, " & _
   " v_KONTAKTY_Nazev.Nazev as NazevFirmy " & _
" FROM  DOKLADY_Polozky " & _
        " JOIN  DOKLADY_Polozky_Typy ON DOKLADY_Polozky.ID_Typ=DOKLADY_Polozky_Typy.ID " & _
        " LEFT JOIN  SKLAD_Produkty PD ON DOKLADY_Polozky.ID_Produkt=PD.ID " & _
        " LEFT JOIN  SKLAD_Produkty PPD1 ON DOKLADY_Polozky.ID_Produkt=PPD1.ID " & _
        " LEFT JOIN  SKLAD_Produkty PPD2 ON PPD2.ID=PPD1.ID_Parent " & _
        " LEFT JOIN  DOKLADY ON DOKLADY_Polozky.ID_Doklad=DOKLADY.ID " & _
        " LEFT JOIN  DOKLADY_CIS_Typy ON DOKLADY.ID_TypDokladu=DOKLADY_CIS_Typy.ID " & _
        " LEFT JOIN  DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID " & _
        " LEFT JOIN  v_KONTAKTY_Nazev ON DOKLADY.ID_Kontakt=v_KONTAKTY_Nazev.ID " & _
        "WHERE  DOKLADY_Polozky.ID_ASTKarta=" & iIDASTKarta & "    "
            ' Wraps the query so the outer ORDER BY applies to the computed columns. Rows arrive
            ' with the highest ID first, which is the order Prepocet depends on.
            sSQL = "SELECT * " & _
" FROM (" & sSQL & ") DTBL Order by ID Desc "

            Dim DS As New DataSet
            Dim DA As New SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)
            DA.Fill(DS, "Tbl")
            ' Binding raises the grid's InitializeLayout, so the column setup below runs against
            ' table "Tbl" before the balances are calculated.
            Me.Grd.SetDataBinding(DS, "Tbl")
            Core.NETCore.Database.Close(DA)


            ' Must run after SetDataBinding, because it reads and writes the grid rows rather than
            ' the DataSet.
            Prepocet()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
       Handles Grd.InitializeLayout
        e.Layout.Override.CellAppearance.FontData.SizeInPoints = 8
        ' Columns are hidden by position, so this depends on the SELECT order: ID, ID_Doklad,
        ' ID_Produkt, ID_Typ. Reordering the query would hide other columns.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns("Kod_Zbozi").Hidden = True

        e.Layout.Bands(0).Columns("Mnozstvi_Prijem").Header.Caption = "MJ Příjem"
        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Header.Caption = "MJ Výdej"
        e.Layout.Bands(0).Columns("Zustatek").Header.Caption = "MJ Zůstatek"
        e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = "Cena (MJ)"

        e.Layout.Bands(0).Columns("TypPolozky").Header.Caption = "Typ položky"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum"
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Číslo dokladu"
        e.Layout.Bands(0).Columns("TypDokladu").Header.Caption = "Typ dokladu"
        e.Layout.Bands(0).Columns("DruhDokladu").Header.Caption = "Druh dokladu"
        e.Layout.Bands(0).Columns("NazevFirmy").Header.Caption = "Dodavatel/odběratel"

        e.Layout.Bands(0).Columns("TypPolozky").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("TypDokladu").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("DruhDokladu").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("NazevFirmy").Header.VisiblePosition = 6

        ' The numeric columns come last, so the balance sits at the right edge after the price and
        ' the quantities it is derived from.
        e.Layout.Bands(0).Columns("Cena_MJ").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Mnozstvi_Prijem").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Zustatek").Header.VisiblePosition = 10


        e.Layout.Bands(0).Columns("TypPolozky").Format = ""
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("TypDokladu").Format = ""
        e.Layout.Bands(0).Columns("DruhDokladu").Format = ""
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Format = ""
        e.Layout.Bands(0).Columns("NazevFirmy").Format = ""

        e.Layout.Bands(0).Columns("Mnozstvi_Prijem").Format = "#0"
        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Format = "#0"
        e.Layout.Bands(0).Columns("Zustatek").Format = "#0"
        e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("TypPolozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("TypDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("DruhDokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("NazevFirmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("Mnozstvi_Prijem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Zustatek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.Layout.Bands(0).Columns("TypPolozky").Width = 80
        e.Layout.Bands(0).Columns("Datum").Width = 70
        e.Layout.Bands(0).Columns("TypDokladu").Width = 60
        e.Layout.Bands(0).Columns("DruhDokladu").Width = 30
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Width = 80
        e.Layout.Bands(0).Columns("NazevFirmy").Width = 200

        e.Layout.Bands(0).Columns("Mnozstvi_Prijem").Width = 80
        e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Width = 80
        e.Layout.Bands(0).Columns("Zustatek").Width = 80
        e.Layout.Bands(0).Columns("Cena_MJ").Width = 80


        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Zustatek").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key

            Case "Edit"
                If Grd.Selected.Rows.Count > 0 Then
                    ' Only the first selected row is used. Its hidden ID_Doklad column gives the
                    ' document to open.
                    Core.NETCore.Doklady.UniversalController.Open(CInt(Grd.Selected.Rows.Item(0).Cells("ID_Doklad").Value))
                End If

            Case "Export"

                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

            Case "Aktulizovat"
                ' Reloads with iIDASTKarta, which reruns the query and the balance calculation.
                Nacist()
        End Select
    End Sub

    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

    End Sub

    ''' <summary>
    ''' Computes a cumulative balance from the oldest row upward. Because the grid is sorted by
    ''' descending ID, the last row is the oldest and the first row ends up holding the current
    ''' balance.
    ''' </summary>
    Private Sub Prepocet()
        Dim i As Integer = 0, j As Integer

        For i = 0 To Grd.Rows.Count - 1
            ' Turns the forward index into a backward one: i=0 handles the last row, and the final
            ' pass handles row 0.
            j = Grd.Rows.Count - 1 - i
            If j = Grd.Rows.Count - 1 Then
                ' The oldest row starts the balance from its own receipt minus its issue.
                ' Appending "" turns a null cell into an empty string, which Val reads as 0.
                Grd.Rows.Item(j).Cells("Zustatek").Value = Val(Grd.Rows.Item(j).Cells("Mnozstvi_Prijem").Value & "") - Val(Grd.Rows.Item(j).Cells("Mnozstvi_Vydej").Value & "")
            Else
                ' Each newer row adds its receipt to, and subtracts its issue from, the balance of
                ' the row below it. For example, with rows newest first of issue 2, issue 1 and
                ' receipt 10, the balances come out as 10, then 9, then 7 at the top.
                Grd.Rows.Item(j).Cells("Zustatek").Value = Grd.Rows.Item(j + 1).Cells("Zustatek").Value + (Val(Grd.Rows.Item(j).Cells("Mnozstvi_Prijem").Value & "")) - (Val(Grd.Rows.Item(j).Cells("Mnozstvi_Vydej").Value & ""))
            End If
        Next
    End Sub

End Class
