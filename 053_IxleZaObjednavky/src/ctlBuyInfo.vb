' User control that lists the deliveries recorded against one order item. Nacist builds a query
' over OBJEDNAVKY_Polozky_Dodavky, joined to the receiving document and the supplier name, and
' loads it into the grid. The layout handler hides the id column and sets captions and formats. A
' double-click opens the document of the selected row.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports Core
Imports Core.NETCore.Doklady

Public Class ctlBuyInfo
    ''' <summary>
    ''' Holds the order item last passed to Nacist and stays -1 until then.
    ''' </summary>
    Dim iIDPolozka As Integer = -1

    Public Sub Nacist(ByVal IDPolozka As Integer)
        iIDPolozka = IDPolozka

        Dim iSQL As String
        ' The LEFT JOINs keep a delivery row even when its document or contact is missing, leaving
        ' those columns empty. The IDDoklad alias is what the double-click handler reads, and it
        ' must stay first for the layout code.
        iSQL = "SELECT" & vbTab & vbTab & "DOKLADY.ID as IDDoklad , " & _
        vbTab & vbTab & vbTab & "DOKLADY.Datum , " & _
        vbTab & vbTab & vbTab & "DOKLADY.Cislo_Dokladu, " & _
        vbTab & vbTab & vbTab & "DOKLADY.Cislo_Interni, " & _
        vbTab & vbTab & vbTab & "v_KONTAKTY_Nazev.Nazev as NazevFirmy , " & _
        vbTab & vbTab & vbTab & "OBJEDNAVKY_Polozky_Dodavky.Qty " & _
        "FROM" & vbTab & vbTab & "OBJEDNAVKY_Polozky_Dodavky with (nolock) " & _
        vbTab & vbTab & vbTab & "LEFT JOIN " & _
        vbTab & vbTab & vbTab & "DOKLADY with (nolock) ON DOKLADY.ID=OBJEDNAVKY_Polozky_Dodavky.IDDoklad " & _
        vbTab & vbTab & vbTab & "LEFT JOIN " & _
        vbTab & vbTab & vbTab & "v_KONTAKTY_Nazev ON v_KONTAKTY_Nazev.ID=DOKLADY.ID_Kontakt " & _
        "WHERE" & vbTab & vbTab & "OBJEDNAVKY_Polozky_Dodavky.IDObjednavkaPolozka=" & iIDPolozka

        IxleZaGrid1.LoadData(iSQL, True)
    End Sub

    Private Sub IxleZaGrid1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles IxleZaGrid1.DoubleClick

        ' Opens the document whose id sits in the hidden IDDoklad column of the selected row.
        UniversalController.Open(IxleZaGrid1.SelectedID("IDDoklad"))

    End Sub

    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)

            ' Index 0 is IDDoklad only because of the SELECT order, so reordering the query would
            ' hide a different column.
            .Columns(0).Hidden = True


            With .Columns("Datum")
                .Header.Caption = "Přijato"
                ' Dates show as day.month.year, without the time.
                .Format = "dd.MM.yyyy"
            End With
            With .Columns("Cislo_Dokladu")
                .Header.Caption = "Číslo dokladu"
            End With
            With .Columns("Cislo_Interni")
                .Header.Caption = "Číslo interní"
            End With
            With .Columns("NazevFirmy")
                .Header.Caption = "Dodavatel"
                .Width = 250
            End With

            With .Columns("Qty")
                .Header.Caption = "Množství"
                .CellAppearance.TextHAlign = HAlign.Right
                ' Quantities show with exactly two decimals, so 5 displays as 5.00.
                .Format = "#0.00"
                .CellAppearance.FontData.Bold = DefaultableBoolean.True
            End With

        End With

    End Sub
End Class
