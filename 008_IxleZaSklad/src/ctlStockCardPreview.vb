' Shows, for one stock card, a month-by-month table of issued quantity, discounted revenue and
' margin for every card in the same product group and warehouse, covering the current month and
' the twelve before it. The public Nacist stores the card ID and calls the private Nacist, which
' reads the sibling card IDs synchronously, builds one UNION query and hands it to a LocalProcess
' held in BGLoader. When that process raises DataSetLoaded, the first table is bound to Grd and
' the process is disposed, while ReportProgress shows and hides the in-control progress indicator.
' A new load is refused while BGLoader is still working.
Imports Ixleza.Controls
Imports Core.NETCore.Warehouse
Imports Core.NETCore.UserInterface
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Imports Core.NETCore.ThreadProcessing

Public Class ctlStockCardPreview
    ''' <summary>
    ''' Stays -1 until the public Nacist is called; the private Nacist derives the product group and
    ''' warehouse from this card.
    ''' </summary>
    Private iIDSkladKarta As Integer = -1
    ''' <summary>
    ''' Set as soon as the load has been started, so it can be True while the background query is
    ''' still running.
    ''' </summary>
    Private iIsInitialized As Boolean = False

#Region "Properties"
    Public ReadOnly Property IsInitialized As Boolean
        Get
            Return iIsInitialized
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Nacte prehled prodeju skladove karty
    ''' </summary>
    Public Sub Nacist(ByVal IDSkladKarta As Integer)
        iIDSkladKarta = IDSkladKarta
        ' The ID must be stored first, because the private Nacist reads it from the field rather
        ' than taking a parameter.
        Nacist()
        iIsInitialized = True
    End Sub
    Private WithEvents BGLoader As LocalProcess

    Private Sub BGLoader_AsyncOperationBegin() Handles BGLoader.AsyncOperationBegin
    End Sub
    Private Sub BGLoader_AsyncOperationEnd() Handles BGLoader.AsyncOperationEnd
    End Sub
    ''' <summary>
    ''' Runs when the background query finishes: it sets the wait cursor on this control and the
    ''' main form, binds the first result table, fires InitializeRow for every row, and then
    ''' restores both cursors, which is reached even on error because exceptions are only reported.
    ''' </summary>
    Private Sub BGLoader_DataSetLoaded(ByVal ds As System.Data.DataSet) Handles BGLoader.DataSetLoaded
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            Grd.DataSource = ds.Tables(0)
            Grd.Rows.Refresh(RefreshRow.FireInitializeRow)
            Set_Tlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
        ' The loader is disposed after each load, so the next call to Nacist creates a fresh
        ' LocalProcess.
        BGLoader.Dispose()
    End Sub
    Private Sub BGLoader_ReportProgress(ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BGLoader.ReportProgress
        ' Progress 0 marks the start and 100 the end; other values are ignored, and the IsDisposed
        ' check keeps the indicator from being touched once the control is gone.
        If e.ProgressPercentage = 0 Then
            If Not Me.IsDisposed Then UserInterface.UI.InsideProgressShow(Me, BGLoader, "Loading...")
        ElseIf e.ProgressPercentage = 100 Then
            If Not Me.IsDisposed Then UserInterface.UI.InsideProgressHide(Me)
        End If
    End Sub

    ''' <summary>
    ''' Fill grid 
    ''' </summary>
    Private Sub Nacist()
        Try
            
            ' Sibling card IDs, keyed by their text form; the Collection is 1-based, as the loop
            ' over Ids.Count below expects.
            Dim Ids As New Collection

            'get all stock cards of the same product group in the same warehouse
            Dim IDSkupina As Integer = Core.NETCore.Produkty.Produkt.IDSkupina(Core.NETCore.Warehouse.SkladoveKarty.Karta.IDProdukt(Me.iIDSkladKarta))
            Dim IDSklad As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.IDSklad(Me.iIDSkladKarta)
            Dim cmd As New SqlClient.SqlCommand("SELECT SKLAD_Karty.ID as ID_SkladKarta, v_Kontakty_Nazev.Dodavatel_Zkratka " & _
                                                " FROM SKLAD_Karty" & _
                                                " JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt" & _
                                                " LEFT JOIN V_Kontakty_Nazev ON v_Kontakty_Nazev.ID=SKLAD_Produkty.ID_Dodavatel" & _
                                                " WHERE SKLAD_Produkty.ID_Parent=" & IDSkupina & " AND SKLAD_Karty.ID_Sklad=" & IDSklad, Database.Connection)
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader
            Do While reader.Read
                ' Only rows whose ID evaluates to a positive number are added.
                If Val(reader.Item("ID_SkladKarta") & "") > 0 Then
                    Ids.Add(reader.Item("ID_SkladKarta"), CStr(reader.Item("ID_SkladKarta")))
                End If
            Loop
            Database.Close(reader, cmd)

            ' This check comes after the sibling query, so that query runs even when the request
            ' is then refused.
            If Not BGLoader Is Nothing AndAlso BGLoader.IsWorking Then
                MsgboxTranslated("Právě se zpracovává jiný požadavek. Před zahájením dalšího požadavku je potřeba ukončit aktuální nebo počkat na jeho dokončení.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If

            Dim sCommand As String = ""
            ' One SELECT branch per sibling card; with two cards the text is branch, UNION,
            ' branch, each branch yielding 2 + 13×3 + 1 = 42 columns. With no cards found nothing
            ' is appended and the command passed on is empty.
            For f As Integer = 1 To Ids.Count
                sCommand = sCommand & " SELECT Karty.ID_SkladKarta, Karty.Dodavatel_Zkratka, "
                ' Month index m runs 0 to 12, giving 13 column triples named by month offset, e.g.
                ' Mnozstvi_0 for the current month and Mnozstvi_12 for the same month a year
                ' earlier.
                For m As Integer = 0 To 12
                    sCommand = sCommand & " Info_" & CStr(m) & ".Mnozstvi as Mnozstvi_" & CStr(m) & ", "
                    sCommand = sCommand & " Info_" & CStr(m) & ".CenaPoSleve as CenaPoSleve_" & CStr(m) & ", "
                    sCommand = sCommand & " Info_" & CStr(m) & ".Marze as Marze_" & CStr(m) & ", "
                Next
                sCommand = sCommand & " '' as Informace "
                ' Every branch of the union starts from the group card in Ids with its supplier,
                ' and every month is joined onto it.
                sCommand = sCommand & "FROM     (SELECT SKLAD_Karty.ID as ID_SkladKarta, v_Kontakty_Nazev.Dodavatel_Zkratka FROM SKLAD_Karty JOIN SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt LEFT JOIN V_Kontakty_Nazev ON v_Kontakty_Nazev.ID=SKLAD_Produkty.ID_Dodavatel WHERE SKLAD_Karty.ID=" & Ids.Item(f) & ") Karty "
                For m As Integer = 0 To 12
                    ' Each month's subquery totals this card's lines with a nonzero Mnozstvi_Vydej
                    ' whose document date falls in the calendar month m months back from GetDate,
                    ' matching both year and month; Marze is the discounted total minus the sum of
                    ' unit purchase price times issued quantity. For m = 3 run in May, the DATEADD
                    ' offset is -3, so only February documents count. The LEFT JOIN keeps the card
                    ' row, with NULL columns for months without sales.
                    sCommand = sCommand & "LEFT JOIN (SELECT  Polozka.ID_SkladKarta,         Sum(isnull(Mnozstvi_Vydej,0.0)) as Mnozstvi,		         sum(isnull(Cena_Celkem_PoSleve,0.0)) as CenaPoSleve,          sum(isnull(Cena_Celkem_PoSleve,0.0)) - (sum(isnull(Cena_MJ_Nakupni,0.0) * isnull(Mnozstvi_Vydej,0.0))) as Marze  " & _
                                        "FROM     (SELECT * FROM DOKLADY_Polozky with (nolock) WHERE ID_SkladKarta=" & Ids.Item(f) & " AND Mnozstvi_Vydej IS NOT NULL AND Mnozstvi_Vydej != 0) Polozka " & _
                                        "         JOIN " & _
                                        "         (SELECT * FROM DOKLADY_Prijemky with (nolock) WHERE year(Datum) = year(DATEADD (Month , " & (m * -1) & " , GetDate())) AND month(Datum)=month(DATEADD (Month , " & (m * -1) & " , GetDate()))  ) SkladovyDoklad ON SkladovyDoklad.ID=Polozka.ID_Prijemka " & _
                                        "         LEFT JOIN " & _
                                        "         DOKLADY_CIS_Druh_Vydeje ON SkladovyDoklad.ID_DruhVydeje=DOKLADY_CIS_Druh_Vydeje.ID " & _
                                        "GROUP BY Polozka.ID_SkladKarta) Info_" & m & " " & _
                                        "         ON Karty.ID_SkladKarta=Info_" & m & ".ID_SkladKarta "
                Next
                ' UNION is placed only between branches, never after the last one; it also merges
                ' identical rows.
                If f < Ids.Count Then
                    sCommand = sCommand & "UNION "
                End If
            Next

            ' The query runs in the background, and its result arrives through
            ' BGLoader_DataSetLoaded.
            BGLoader = New LocalProcess(sCommand, 600000, LocalProcess.ResultTypes.DataSet, True, True, Enums.ProcessExpensiveLevels.Low, "Stock card info loading")
            BGLoader.Start()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    Private Sub Grd_InitializeGroupByRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs) Handles Grd.InitializeGroupByRow
    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        ' Clicking a cell selects the whole row, headers get two centred lines and columns are
        ' resized to fill the grid width.
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).Override.HeaderAppearance.TextHAlign = HAlign.Center
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
    End Sub
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch
        End Try
    End Sub
    Private Sub Set_Tlacitka()
        Try
        Catch

        End Try
    End Sub
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        ' Button state is refreshed after keyboard input, as well as after each load.
        Set_Tlacitka()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        ' Same refresh after mouse clicks on the grid.
        Set_Tlacitka()
    End Sub
    Private Sub Open_Doklad()
        ' Opens whichever document the selected row's ID_Doklad points to.
        Doklady.UniversalController.Open(Grd.SelectedID("ID_Doklad"))
    End Sub
    Private Sub Open_Prijemka()
        ' IDDruh_Pohybu picks the form: 1 opens a receipt, 2 an issue, and 3 and 4 look up the
        ' transfer linked to that receipt or issue, where -1 from the lookup means no transfer;
        ' any other value does nothing.
        Select Case Grd.SelectedID("IDDruh_Pohybu")
            Case 1
                ' A non-positive ID is treated as a missing document and only a message is shown.
                If Grd.SelectedID("ID_Prijemka") > 0 Then
                    Prijemka.GetNew.Open(Grd.SelectedID("ID_Prijemka"))
                Else
                    MsgboxTranslated("Příjemka neexistuje.", MsgBoxStyle.Information, Nothing, "")
                End If
            Case 2
                If Grd.SelectedID("ID_Prijemka") > 0 Then
                    Vydejka.GetNew.Open(Grd.SelectedID("ID_Prijemka"))
                Else
                    MsgboxTranslated("Výdejky neexistuje.", MsgBoxStyle.Information, Nothing, "")
                End If
            Case 3
                Dim IDPrevod As Integer = Core.NETCore.Warehouse.UI.IDPrevoduKPrijemce(Grd.SelectedID("ID_Prijemka"))
                If IDPrevod <> -1 Then
                    Transfer.GetNew.Open(IDPrevod)
                Else
                    MsgboxTranslated("Převod neexistuje.", MsgBoxStyle.Information, Nothing, "")
                End If

            Case 4
                Dim IDPrevod As Integer = Core.NETCore.Warehouse.UI.IDPrevoduKVydejce(Grd.SelectedID("ID_Prijemka"))
                If IDPrevod <> -1 Then
                    Transfer.GetNew.Open(IDPrevod)
                Else
                    MsgboxTranslated("Převod neexistuje.", MsgBoxStyle.Information, Nothing, "")
                End If

        End Select
    End Sub
End Class
