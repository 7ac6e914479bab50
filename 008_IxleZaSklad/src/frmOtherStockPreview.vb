''' <summary>
''' Shows a grid of stock held in warehouses other than a given one, either for one stock card's
''' product or summed over every product of a group. Each constructor fills the shared ID fields and
''' the caption, then calls Nacist, which picks one of four SQL queries from two tests: whether
''' iIDSkladKArta is positive (card mode versus group mode), and what User.PovolitZmenuStrediska
''' returns. The layout handler relies on the query aliases SkladCislo, SkladNazev and MJ_FIFO, with
''' the row ID first. Grd_OnEdit uses the same card-or-group test to decide what to open for the
''' selected row.
''' </summary>
Public Class frmOtherStockPreview
    ''' <summary>
    ''' -1 means unset; the group constructor leaves this at -1, so the "&gt; 0" checks in Nacist
    ''' and Grd_OnEdit choose group mode.
    ''' </summary>
    Dim iIDSkladKArta As Integer = -1
    ''' <summary>
    ''' Set only by the card constructor and read only by the card-mode queries.
    ''' </summary>
    Dim iIDProdukt As Integer = -1
    Dim iIDSkupina As Integer = -1
    Dim iIDSklad As Integer = -1
#Region "BaseFunction"

    ''' <summary>
    ''' Group mode: the caller supplies the group and the warehouse to leave out of the list.
    ''' </summary>
    Public Sub New(ByVal IDSkupina As Integer, ByVal IDSklad As Integer)

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()

        ' Přidejte libovolnou inicializaci za volání InitializeComponent().
        iIDSklad = IDSklad
        iIDSkupina = IDSkupina

        ' The caption is the group code and Znacka joined by "-".
        Me.ICaptionEditForm1.Description = Core.NETCore.Produkty.Skupina.KodSkupiny(iIDSkupina) & "-" _
                                         & Core.NETCore.Produkty.Skupina.Znacka(iIDSkupina)

        ' Must come after the fields are set, because Nacist puts their values into the SQL text.
        Nacist()

    End Sub
    ''' <summary>
    ''' Card mode: the warehouse, product and group are all looked up from the card.
    ''' </summary>
    Public Sub New(ByVal IDSkladKarta As Integer)

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()

        ' Přidejte libovolnou inicializaci za volání InitializeComponent().
        iIDSkladKArta = IDSkladKarta

        ' This warehouse is the one excluded by the "!=" condition in every query.
        iIDSklad = Core.NETCore.Warehouse.SkladoveKarty.Karta.IDSklad(iIDSkladKArta)
        iIDProdukt = Core.NETCore.Warehouse.SkladoveKarty.Karta.IDProdukt(iIDSkladKArta)
        ' Must follow the product lookup, since the group is read from iIDProdukt.
        iIDSkupina = Core.NETCore.Produkty.Produkt.IDSkupina(iIDProdukt)

        Me.ICaptionEditForm1.Description = Core.NETCore.Produkty.Skupina.KodSkupiny(iIDSkupina) & "-" _
                                         & Core.NETCore.Produkty.Skupina.Znacka(iIDSkupina)

        Nacist()


    End Sub

#End Region

#Region "DataManipulation"

    ''' <summary>
    ''' Builds the query for the current mode and permission, loads it into a DataSet and binds the
    ''' first table to Grd.
    ''' </summary>
    Private Sub Nacist()
        ' DoEvents lets the form repaint before the wait cursor is set on this form and on the
        ' main form.
        Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim str As String
        Dim oAdapterSklady As SqlClient.SqlDataAdapter
        Dim oDataSetSklady As DataSet
        Dim oDataViewSklady As DataView
        Try
            str = ""


            ' When this returns True, every other warehouse is listed. Otherwise the query joins
            ' PROVOZOVNY_Strediska_Sklady and keeps only warehouses linked to the session's
            ' IDStredisko.
            If Core.NETCore.Users.User.PovolitZmenuStrediska(Core.CurrentConnection.mdCurrent.User.ID) = True Then

                ' One row per stock card of the same product in another warehouse; the ID column
                ' holds the stock card ID.
                If iIDSkladKArta > 0 Then
                    str = "SELECT     SKLAD_Karty.ID , " _
                                & "           PROVOZOVNY_CIS_Sklady.Number as SkladCislo , " _
                                & "           PROVOZOVNY_CIS_Sklady.Name as SkladNazev , " _
                                & "           SKLAD_Karty.MJ_FIFO as MJ_FIFO" _
                                & " FROM       SKLAD_Karty " _
                                & "           JOIN " _
                                & "           PROVOZOVNY_CIS_Sklady ON PROVOZOVNY_CIS_Sklady.ID=SKLAD_Karty.ID_Sklad" _
                                & " WHERE      SKLAD_Karty.ID_Sklad != " & iIDSklad & " AND SKLAD_Karty.ID_Produkt=" & iIDProdukt _
                                & " ORDER BY   PROVOZOVNY_CIS_Sklady.Number "
                Else
                    ' One row per other warehouse, summing MJ_FIFO over all cards whose product
                    ' has ID_Parent equal to the group; the ID column holds the warehouse ID.
                    ' isnull turns a null quantity into 0, so cards holding 3.5 and null give 3.5.
                    str = "SELECT     PROVOZOVNY_CIS_Sklady.ID , " _
                                & "           PROVOZOVNY_CIS_Sklady.Number as SkladCislo , " _
                                & "           PROVOZOVNY_CIS_Sklady.Name as SkladNazev , " _
                                & "           Sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) as MJ_FIFO" _
                                & " FROM       SKLAD_Karty with (nolock) " _
                                & "           LEFT JOIN " _
                                & "           SKLAD_Produkty  with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt" _
                                & "           JOIN " _
                                & "           PROVOZOVNY_CIS_Sklady  with (nolock)ON PROVOZOVNY_CIS_Sklady.ID=SKLAD_Karty.ID_Sklad" _
                                & " WHERE      PROVOZOVNY_CIS_Sklady.ID != " & iIDSklad & " AND SKLAD_Produkty.ID_Parent=" & iIDSkupina _
                                & " GROUP BY	PROVOZOVNY_CIS_Sklady.ID , " _
                                & "           PROVOZOVNY_CIS_Sklady.Number  , " _
                                & "           PROVOZOVNY_CIS_Sklady.Name " _
                                & " ORDER BY   PROVOZOVNY_CIS_Sklady.Number "


                End If

            Else

                ' Same two shapes as above, plus a filter on the session's IDStredisko.
                If iIDSkladKArta > 0 Then
                    str = "SELECT     SKLAD_Karty.ID , " _
                                & "           PROVOZOVNY_CIS_Sklady.Number as SkladCislo , " _
                                & "           PROVOZOVNY_CIS_Sklady.Name as SkladNazev , " _
                                & "           SKLAD_Karty.MJ_FIFO as MJ_FIFO" _
                                & " FROM       SKLAD_Karty " _
                                & "           JOIN " _
                                & "           PROVOZOVNY_CIS_Sklady ON PROVOZOVNY_CIS_Sklady.ID=SKLAD_Karty.ID_Sklad" _
                                & "           LEFT JOIN " _
                                & "           PROVOZOVNY_Strediska_Sklady ON PROVOZOVNY_Strediska_Sklady.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID" _
                                & " WHERE      SKLAD_Karty.ID_Sklad != " & iIDSklad & " AND SKLAD_Karty.ID_Produkt=" & iIDProdukt & " AND PROVOZOVNY_Strediska_Sklady.ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko _
                                & " ORDER BY   PROVOZOVNY_CIS_Sklady.Number "
                Else
                    str = "SELECT     PROVOZOVNY_CIS_Sklady.ID , " _
                                & "           PROVOZOVNY_CIS_Sklady.Number as SkladCislo , " _
                                & "           PROVOZOVNY_CIS_Sklady.Name as SkladNazev , " _
                                & "           Sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) as MJ_FIFO" _
                                & " FROM       SKLAD_Karty with (nolock) " _
                                & "           LEFT JOIN " _
                                & "           SKLAD_Produkty  with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt" _
                                & "           JOIN " _
                                & "           PROVOZOVNY_CIS_Sklady  with (nolock)ON PROVOZOVNY_CIS_Sklady.ID=SKLAD_Karty.ID_Sklad" _
                                & "           LEFT JOIN " _
                                & "           PROVOZOVNY_Strediska_Sklady ON PROVOZOVNY_Strediska_Sklady.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID" _
                                & " WHERE      PROVOZOVNY_CIS_Sklady.ID != " & iIDSklad & " AND SKLAD_Produkty.ID_Parent=" & iIDSkupina & " AND PROVOZOVNY_Strediska_Sklady.ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko _
                                & " GROUP BY	PROVOZOVNY_CIS_Sklady.ID , " _
                                & "           PROVOZOVNY_CIS_Sklady.Number  , " _
                                & "           PROVOZOVNY_CIS_Sklady.Name " _
                                & " ORDER BY   PROVOZOVNY_CIS_Sklady.Number "

                End If

            End If


            ' The command text and the shared connection go to the adapter; Fill opens and closes
            ' a closed connection by itself.
            oAdapterSklady = New SqlClient.SqlDataAdapter(str, Core.NETCore.Database.Connection)

            oDataSetSklady = New DataSet
            oDataViewSklady = New DataView

            ' The result lands in the table named "Tbl", which Tables(0) reads back.
            oAdapterSklady.Fill(oDataSetSklady, "Tbl")

            oDataViewSklady.Table = oDataSetSklady.Tables(0)

            ' The adapter is handed to Database.Close once the data has been copied into the
            ' DataSet.
            Core.NETCore.Database.Close(oAdapterSklady)

            ' Binding raises Grd.InitializeLayout, which needs the column names from the query.
            Grd.DataSource = oDataViewSklady.Table

        Catch ex As Exception
            ' Errors go to HandleErr with this method's identity. Because the cursor reset sits
            ' after the Try block, it still runs after a failure.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

        Application.DoEvents()

        ' Both the form cursor and the main-form cursor go back to Default, pairing the wait
        ' cursors set at the start.
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)

        Application.DoEvents()
    End Sub

#End Region

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

    End Sub

    ''' <summary>
    ''' Column 0 is the ID, a stock card ID or a warehouse ID depending on mode, and stays hidden.
    ''' The other columns are looked up by their SQL aliases, so renaming an alias breaks this.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            .Columns(0).Hidden = True
            .Columns("SkladCislo").Header.Caption = "Číslo skladu"
            .Columns("SkladNazev").Header.Caption = "Název skladu"
            .Columns("MJ_FIFO").Header.Caption = "Skladem (MJ)"

            .Columns("SkladCislo").Width = 60
            .Columns("SkladNazev").Width = 250
            .Columns("MJ_FIFO").Width = 60

            ' Two decimals, so 12.5 shows as 12.50, right-aligned and bold.
            .Columns("MJ_FIFO").Format = "#0.00"
            .Columns("MJ_FIFO").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            .Columns("MJ_FIFO").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        End With

    End Sub

    Private Sub Grd_InitializeLogicalPrintPage(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableLogicalPrintPageEventArgs) Handles Grd.InitializeLogicalPrintPage

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

    End Sub

    ''' <summary>
    ''' Closes the form with a Cancel result for the caller.
    ''' </summary>
    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' In card mode only Grd.SelectedID is passed to the card opener. In group mode the group ID is
    ''' passed as well, so the group view opens for the selected row.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        If iIDSkladKArta > 0 Then
            Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(Grd.SelectedID)

        Else
            Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(iIDSkupina, Grd.SelectedID)
        End If
    End Sub
End Class
