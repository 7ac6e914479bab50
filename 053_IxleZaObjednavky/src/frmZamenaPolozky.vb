''' <summary>
''' A dialog that swaps the product on one customer order line for another product and shows the
''' effect on purchase price, line price, discount and margin before the swap is saved. The
''' constructor stores the line, customer, recipient and new product IDs and then calls Nacist.
''' Nacist fills the shared Cena field with the customer's price for the new product and fills
''' Mnozstvi from the order line. The two option handlers re-run Nacist so the figures follow the
''' chosen mode. Closing with OK runs Ulozit from FormClosing, which either changes only the product
''' or also rewrites the prices from Cena and Mnozstvi; a failed save cancels the close.
''' </summary>
Public Class frmZamenaPolozky
    Dim iIDPolozkaObjednavky As Integer = -1
    Dim iIDZakaznik As Integer = -1
    Dim iIDPrijemce As Integer = -1
    Dim iIDNovyProdukt As Integer = -1

    ''' <summary>
    ''' Filled by Nacist and read by Ulozit, so Ulozit depends on Nacist having already run, which
    ''' the constructor ensures.
    ''' </summary>
    Dim Cena As InterfaceDefinition.RALMETEC.CatalogItemPrice
    ''' <summary>
    ''' Holds the full ordered quantity of the line. The on-screen figures use only the still-open
    ''' quantity, but Ulozit uses this full value for its totals.
    ''' </summary>
    Dim Mnozstvi As Double = 0

    Public Sub New(ByVal IDPolozkaObjednavky As Integer, ByVal IDZakaznik As Integer, ByVal IDPrijemce As Integer, ByVal IDNovyProdukt As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        iIDPolozkaObjednavky = IDPolozkaObjednavky
        iIDZakaznik = IDZakaznik
        iIDPrijemce = IDPrijemce
        iIDNovyProdukt = IDNovyProdukt

        ' Nacist reads the ID fields, so they must be assigned before this call.
        Nacist()
    End Sub

    Private Sub Nacist()
        Try

            ' Every currency label shows the same abbreviation, copied from the first label.
            lblMena_1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
            lblMena_2.Text = lblMena_1.Text
            lblMena_3.Text = lblMena_1.Text
            lblMena_4.Text = lblMena_1.Text
            lblMena_5.Text = lblMena_1.Text
            lblMena_6.Text = lblMena_1.Text
            lblMena_7.Text = lblMena_1.Text
            lblMena_8.Text = lblMena_1.Text
            lblMena_9.Text = lblMena_1.Text
            lblMena_10.Text = lblMena_1.Text

            Cena = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDZakaznik, iIDPrijemce, iIDNovyProdukt, False)

            Dim NC As Double = 0
            ' NC_Po is the purchase price of the new product. NC, for the old product, stays 0
            ' unless the order line row is found below.
            Dim NC_Po As Double = Core.NETCore.Ceny.Nakupni.Produktove.NakupniCena(iIDNovyProdukt)

            Dim cmd As New SqlClient.SqlCommand("SELECT * FROM OBJEDNAVKY_Polozky with (nolock) WHERE ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", iIDPolozkaObjednavky)
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader()
            Try

                ' If no row matches the ID, no label is filled and Mnozstvi stays 0.
                If dr.Read Then
                    Mnozstvi = Core.NETCore.Database.cSysnum(dr("Mnozstvi") & "")

                    NC = Core.NETCore.Ceny.Nakupni.Produktove.NakupniCena(dr("ID_Produkt"))

                    lblPredNC.Text = Format(NC, "# ### ##0.00")
                    lblPoNC.Text = Format(NC_Po, "# ### ##0.00")

                    lblPuvodniPolozka.Text = Core.NETCore.Produkty.Produkt.KodSkupiny_ZkratkaDodavatele(dr("ID_Produkt"))
                    lblNovaPolozka.Text = Core.NETCore.Produkty.Produkt.KodSkupiny_ZkratkaDodavatele(iIDNovyProdukt)

                    ' Open quantity is ordered minus delivered minus cancelled. For example, 10
                    ' ordered, 3 delivered and 2 cancelled gives 5, and every before and after
                    ' amount shown covers those 5 units.
                    Dim PocetOk As Double = Core.NETCore.Database.cSysnum(dr("Mnozstvi") & "") - Core.NETCore.Database.cSysnum(dr("Mnozstvi_Dodano") & "") - Core.NETCore.Database.cSysnum(dr("Mnozstvi_Zruseno") & "")

                    lblPred_MJ.Text = Format(Core.NETCore.Database.cSysnum(dr("Cena_MJ") & "") * PocetOk, "# ### ##0.00")
                    lblPred_Sleva.Text = Format(Core.NETCore.Database.cSysnum(dr("Sleva_Procenta") & ""), "#0.00")
                    lblPred_PoSleve.Text = Format(Core.NETCore.Database.cSysnum(dr("Cena_MJ_PoSleve") & "") * PocetOk, "# ### ##0.00")

                    lblPo_MJ.Text = Format(Cena.CenaPultova * PocetOk, "# ### ##0.00")
                    lblPo_Sleva.Text = Format(Cena.RabatCelkem, "#0.00")
                    lblPo_PoSleve.Text = Format(Cena.CenaProdejni * PocetOk, "# ### ##0.00")

                    Dim Rozdil_MJ As Double = Cena.CenaPultova * PocetOk - Core.NETCore.Database.cSysnum(dr("Cena_MJ") & "") * PocetOk
                    Dim Rozdil_MJ_po_slev As Double = Cena.CenaProdejni * PocetOk - Core.NETCore.Database.cSysnum(dr("Cena_MJ_PoSleve") & "") * PocetOk

                    ' Rounding to four places stops floating-point leftovers from the subtraction
                    ' from counting as a nonzero difference in the colour test below.
                    Rozdil_MJ_po_slev = Math.Round(Rozdil_MJ_po_slev, 4)

                    lblRozdil_PoSleve.Text = Format(Rozdil_MJ_po_slev, "# ### ##0.00")

                    ' When the price is kept, the difference is forced to zero because no price
                    ' changes. Otherwise a cheaper result shows green and a dearer one shows
                    ' crimson with a leading plus sign.
                    If OptAktualizovatCenu.Checked Then
                        If Rozdil_MJ_po_slev < 0 Then
                            lblRozdil_PoSleve.Appearance.ForeColor = Color.DarkSeaGreen
                            lblRozdil_PoSleve.Text = lblRozdil_PoSleve.Text
                        ElseIf Rozdil_MJ_po_slev > 0 Then
                            lblRozdil_PoSleve.Appearance.ForeColor = Color.Crimson
                            lblRozdil_PoSleve.Text = "+ " & lblRozdil_PoSleve.Text
                        Else
                            lblRozdil_PoSleve.Appearance.ForeColor = Color.Black
                        End If
                    Else
                        lblRozdil_PoSleve.Text = Format(0.0, "# ### ##0.00")
                        lblRozdil_PoSleve.Appearance.ForeColor = Color.Black
                    End If

                    ' Margin is the sold price after discount minus the purchase price, times the
                    ' open quantity. For example, a sold price of 120, a purchase price of 100 and
                    ' 5 open units give 100.
                    Dim Marze As Double = Core.NETCore.Database.cSysnum(dr("Cena_MJ_PoSleve") & "") * PocetOk - NC * PocetOk
                    Dim Marze_Po As Double = 0

                    ' When the price is kept, the new margin pairs the old sold price with the new
                    ' purchase price. For example, 120 against 90 for 5 units gives 150, which is
                    ' 50 above a margin of 100.
                    If Not OptAktualizovatCenu.Checked Then
                        Marze_Po = Core.NETCore.Database.cSysnum(dr("Cena_MJ_PoSleve") & "") * PocetOk - NC_Po * PocetOk
                    Else
                        Marze_Po = Cena.CenaProdejni * PocetOk - NC_Po * PocetOk
                    End If

                    lblPred_Marze.Text = Format(Marze, "# ### ##0.00")
                    LblPo_Marze.Text = Format(Marze_Po, "# ### ##0.00")
                    lblRozdil_Marze.Text = Format(Marze_Po - Marze, "# ### ##0.00")

                    ' The colours are the reverse of the price difference: a higher margin is good
                    ' and shows green with a plus sign.
                    If Marze_Po - Marze > 0 Then
                        lblRozdil_Marze.Appearance.ForeColor = Color.DarkSeaGreen
                        lblRozdil_Marze.Text = "+ " & lblRozdil_Marze.Text
                    ElseIf Marze_Po - Marze < 0 Then
                        lblRozdil_Marze.Appearance.ForeColor = Color.Crimson
                        lblRozdil_Marze.Text = lblRozdil_Marze.Text
                    Else
                        lblRozdil_Marze.Appearance.ForeColor = Color.Black
                    End If

                    ' A zero purchase price is treated as unknown, so the number is replaced by a
                    ' question mark.
                    If NC = 0 Then lblPred_Marze.Text = "?"
                    If NC_Po = 0 Then LblPo_Marze.Text = "?"

                    ' If either purchase price is unknown, the margin difference is meaningless,
                    ' so it also shows a question mark in black.
                    If NC = 0 Or NC_Po = 0 Then
                        lblRozdil_Marze.Appearance.ForeColor = Color.Black
                        lblRozdil_Marze.Text = "?"
                    End If

                End If

            Finally
                ' Runs even if filling a label throws, so the reader and command are always
                ' closed.
                Core.NETCore.Database.Close(dr, cmd)
            End Try

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Ulozit()
        Try
            Dim cmd As SqlClient.SqlCommand

            ' In keep-price mode only the product ID changes. Stored prices and discounts stay as
            ' they are, and no exchange-rate recalculation follows.
            If optPonechatCenu.Checked Then
                cmd = New SqlClient.SqlCommand("UPDATE OBJEDNAVKY_Polozky SET ID_Produkt=@ID_Produkt WHERE ID=@ID", Core.NETCore.Database.Connection)
                cmd.Parameters.AddWithValue("@ID_Produkt", iIDNovyProdukt)
                cmd.Parameters.AddWithValue("@ID", iIDPolozkaObjednavky)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)

                Exit Sub
            End If

            ' Unit prices come from Cena, but the totals use the full Mnozstvi rather than the
            ' open quantity. For example, a list price of 50, a sold price of 40 and a quantity of
            ' 10 give totals of 500 and 400 and a discount amount of 100.
            cmd = New SqlClient.SqlCommand("UPDATE     OBJEDNAVKY_Polozky SET        ID_Produkt=@ID_Produkt,            Cena_MJ=@Cena_MJ,            Cena_Celkem=@Cena_Celkem,            Cena_MJ_PoSleve=@Cena_MJ_PoSleve,            Cena_Celkem_PoSleve=@Cena_Celkem_PoSleve,            Sleva_Procenta=@Sleva_Procenta,            Sleva_Castka=@Sleva_Castka WHERE      ID=@ID", Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID_Produkt", iIDNovyProdukt)
            cmd.Parameters.AddWithValue("@Cena_MJ", Cena.CenaPultova)
            cmd.Parameters.AddWithValue("@Cena_Celkem", Cena.CenaPultova * Mnozstvi)
            cmd.Parameters.AddWithValue("@Cena_MJ_PoSleve", Cena.CenaProdejni)
            cmd.Parameters.AddWithValue("@Cena_Celkem_PoSleve", Cena.CenaProdejni * Mnozstvi)
            cmd.Parameters.AddWithValue("@Sleva_Procenta", Cena.RabatCelkem)
            cmd.Parameters.AddWithValue("@Sleva_Castka", (Cena.CenaPultova * Mnozstvi) - (Cena.CenaProdejni * Mnozstvi))
            cmd.Parameters.AddWithValue("@ID", iIDPolozkaObjednavky)

            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)

            ' After the new prices are written, the line is recalculated using the exchange rate
            ' of its own order, which is found through the order ID.
            Dim iIDObjednavka As Integer = Core.NETCore.Objednavky.Odberatele.Polozka.IDObjednavka(iIDPolozkaObjednavky)
            Dim dKurz As Double = Core.NETCore.Objednavky.Odberatele.Objednavka.Kurz(iIDObjednavka)

            Core.NETCore.Objednavky.Odberatele.Objednavka.PrepocetPolozkyKurzem(iIDPolozkaObjednavky, Core.NETCore.Objednavky.Odberatele.Objednavka.ZpusbZmenyKurzu.KurzVypoctem, dKurz)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            ' Resetting DialogResult tells FormClosing to cancel the close, so the dialog stays
            ' open after a failed save.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End Try
    End Sub


    ''' <summary>
    ''' This handler only sets the result and closes. Saving happens in FormClosing, so a failed
    ''' save can still keep the form open.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmZamenaPolozky_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ulozit()
            ' Ulozit resets DialogResult when it fails, so the close is abandoned and the user can
            ' retry or cancel.
            If Me.DialogResult <> Windows.Forms.DialogResult.OK Then e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Switching mode reloads everything, including a fresh price lookup and database read, so the
    ''' labels match the selected option.
    ''' </summary>
    Private Sub OptAktualizovatCenu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OptAktualizovatCenu.CheckedChanged
        Nacist()
    End Sub

    Private Sub optPonechatCenu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPonechatCenu.CheckedChanged
        Nacist()
    End Sub
End Class
