''' <summary>
''' A dialog that lists the purchase history for a product's group from one partner, newest first,
''' and flags how each row's discounted unit price compares with a reference price supplied by the
''' caller. The constructor stores the product, partner and reference price, then loads the grid
''' straight away, because the query is built from those fields. The grid's layout handler hides the
''' document ID and comparison flag columns by position and formats the remaining columns by their
''' SQL aliases. The cancel button closes the form with a Cancel result.
''' </summary>
Public Class frmItemPriceHistory


    ''' <summary>
    ''' Stays -1 until the constructor assigns it; Nacist splices these fields into the SQL text, so
    ''' they must be set before it runs.
    ''' </summary>
    Private iIDProdukt As Integer = -1
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' Reference price that each row's Cena_MJ_PoSleve is compared with to produce ChangeState.
    ''' </summary>
    Private iCenaPoSleve As Double = 0
    Public Sub New(ByVal IDProdukt As Integer, ByVal IDPartner As Integer, ByVal CenaPoSleve As Double)
        ' Runs first so that IxleZaGrid1 exists before Nacist loads data into it.
        Me.InitializeComponent()
        iIDProdukt = IDProdukt
        iIDPartner = IDPartner
        iCenaPoSleve = CenaPoSleve

        Me.Nacist()
    End Sub

    Private Sub Nacist()
        ' ChangeState is 0 when the row price equals the reference, 2 when it is lower and 1 when
        ' it is higher; with a reference of 100, a row at 95 gives 2 and one at 120 gives 1. A
        ' NULL row price makes every comparison fail and yields -1. The derived table keeps only
        ' this partner's documents of the type given by the constant. The WHERE filter on
        ' Produkty.ID_Parent matches every product in the group that IDSkupina returns, not just
        ' iIDProdukt. Filtering on joined columns drops rows with no matching item or product.
        Me.IxleZaGrid1.LoadData("SELECT" & vbTab & _
                                "DOKLADY.ID, " & _
                                "					CASE " & _
                                "					WHEN DOKLADY_Polozky.Cena_MJ_PoSleve=" & Core.NETCore.Database.cSQLnum(iCenaPoSleve) & " THEN 0 " & _
                                "					WHEN DOKLADY_Polozky.Cena_MJ_PoSleve<" & Core.NETCore.Database.cSQLnum(iCenaPoSleve) & " THEN 2 " & _
                                "					WHEN DOKLADY_Polozky.Cena_MJ_PoSleve>" & Core.NETCore.Database.cSQLnum(iCenaPoSleve) & " THEN 1 " & _
                                "					ELSE -1 END as ChangeState , " & _
                                "					DOKLADY.Datum , " & _
                                "					DOKLADY_Polozky.Cena_MJ , " & _
                                "					DOKLADY_Polozky.Sleva_Procenta , " & _
                                "					DOKLADY_Polozky.Cena_MJ_PoSleve ," & _
                                "                   DOKLADY_Polozky.Cena_MJ_PoSleve_Cizi , " & _
                                "					Dodavatel.JeDodavatel_Zkratka as ZkratkaDodavatele, " & _
                                "					Prodejce.Uzivatel as JmenoProdejce " & _
                                "FROM" & _
                                "			(SELECT ID, Datum FROM DOKLADY with (nolock) WHERE DOKLADY.ID_Kontakt=" & iIDPartner & " AND DOKLADY.ID_TypDokladu=" & Core.CONST_Doklady_TypDokladuID_PrijatyDodaci_list & " ) DOKLADY " & _
                                "					LEFT JOIN " & _
                                "					DOKLADY_Polozky with (nolock)  ON DOKLADY.ID=DOKLADY_Polozky.ID_Doklad " & _
                                "					LEFT JOIN " & _
                                "					SKLAD_Produkty Produkty with (nolock) ON Produkty.ID=DOKLADY_Polozky.ID_Produkt " & _
                                "					LEFT JOIN " & _
                                "					SYSTEM_Kontakty Dodavatel with (nolock) ON Dodavatel.ID=Produkty.ID_Dodavatel " & _
                                "					LEFT JOIN " & _
                                "					v_UZIVATELE_Jmeno Prodejce with (nolock) ON Prodejce.ID=DOKLADY_Polozky.ID_Prodejce " & _
                                "WHERE" & _
                                "		Produkty.ID_Parent=" & Core.NETCore.Produkty.Produkt.IDSkupina(iIDProdukt) & " " & _
                                "					AND DOKLADY_Polozky.Mnozstvi_Vydej > 0.0 ORDER BY  DOKLADY.Datum Desc ", True)
    End Sub

    ''' <summary>
    ''' Gives the caller a Cancel result so it can tell this close apart from other outcomes.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ''' <summary>
    ''' The names passed to Columns must match the aliases in Nacist's SELECT, or the lookups below
    ''' fail.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            With e.Layout.Bands(0)
                ' Hidden by position: column 0 is DOKLADY.ID and column 1 is ChangeState, so
                ' reordering the SELECT would hide different columns.
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True

                With .Columns("Datum")
                    .Format = "dd.MM.yyyy"
                    .Width = 80
                    .Header.Caption = "Datum"
                End With
                With .Columns("Cena_MJ")
                    .Format = "# ### ##0.00"
                    .Width = 80
                    .Header.Caption = "Cena"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With
                With .Columns("Sleva_Procenta")
                    .Format = "#0.00"
                    .Width = 70
                    .Header.Caption = "Sleva (%)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With
                With .Columns("Cena_MJ_PoSleve")
                    .Format = "# ### ##0.00"
                    .Width = 80
                    ' vbNewLine splits the header caption over two lines.
                    .Header.Caption = "Cena" & vbNewLine & "po slevě"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With

                With .Columns("Cena_MJ_PoSleve_Cizi")
                    .Format = "# ### ##0.00"
                    .Width = 80
                    ' Holds the discounted price from Cena_MJ_PoSleve_Cizi and is styled the same
                    ' as the column above it.
                    .Header.Caption = "Cena" & vbNewLine & "po slevě (cizí)"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With

                With .Columns("ZkratkaDodavatele")
                    .Width = 80
                    .Header.Caption = "Dodavatel"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With

                With .Columns("JmenoProdejce")
                    .Width = 110
                    .Header.Caption = "Prodejce"
                End With
            End With
        End With
    End Sub
End Class
