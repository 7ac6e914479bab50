''' <summary>
''' Vysledek importu polozek do objednavky (Import_Polozky): kazda polozka souboru s kodem, znackou,
''' mnozstvim, prijatym mnozstvim, cenou a stavem (prijata, nenalezena, bez dodavatele).
''' </summary>
Public Class Import_Result
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' The controls are created in the constructor rather than by the designer.
    ''' </summary>
    Friend WithEvents grdVysledek As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents lblSouhrn As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button

    Public Sub New(ByVal Vysledek As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse)
        grdVysledek = New Infragistics.Win.UltraWinGrid.UltraGrid With {.Name = "grdVysledek", .Dock = DockStyle.Fill}
        lblSouhrn = New System.Windows.Forms.Label With {.Name = "lblSouhrn", .Dock = DockStyle.Top, .Height = 24}
        btnOK = New System.Windows.Forms.Button With {.Name = "btnOK", .Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
        Controls.Add(grdVysledek)
        Controls.Add(lblSouhrn)
        Controls.Add(btnOK)
        Text = "Výsledek importu položek"
        Width = 700
        Height = 450
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = btnOK

        ' The column order here must match the argument order of Rows.Add below.
        Dim T As New DataTable("Polozky")
        T.Columns.Add("Kod", GetType(String))
        T.Columns.Add("Znacka", GetType(String))
        T.Columns.Add("Mnozstvi", GetType(Double))
        T.Columns.Add("Prijato", GetType(Double))
        T.Columns.Add("Cena", GetType(Double))
        T.Columns.Add("Stav", GetType(String))
        ' When CustomerRequest is Nothing, the count stays 0, the summary label stays empty and
        ' the grid shows only the column headers.
        Dim Prijato As Integer = 0
        If Vysledek.CustomerRequest IsNot Nothing Then
            For Each I As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem In Vysledek.CustomerRequest.Items
                ' Each row shows the supplier's code and brand, the requested quantity, the
                ' quantity and price the supplier committed to, and the item state as the enum
                ' member's name.
                T.Rows.Add(I.SupplierProductCode, I.SupplierBrandName, I.Qty, I.SupplierCommitedQty, I.SupplierCommitedPrice, I.ItemState.ToString)
            Next
            ' The summary counts imported items against all items in the request; 8 of 10 imported
            ' shows "8 / 10".
            Prijato = Vysledek.CustomerRequest.ItemsImported.Count
            lblSouhrn.Text = Ixleza.Controls.TSaver.TranslateObject("Importováno položek") & ": " & Prijato & " / " & Vysledek.CustomerRequest.Items.Count
        End If
        grdVysledek.DataSource = T
    End Sub
End Class
