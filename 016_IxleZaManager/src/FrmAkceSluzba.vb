' Dialog that edits one service line of the SKLAD_Kosik table, identified by the ID passed to the
' constructor. The constructor runs Nacist, which reads the row into the editors, looks up the VAT
' rate and the customer price, and locks the form when the line's status is 2. iLoaded becomes
' True only after loading, so handlers that check it stay idle while Nacist fills the fields.
' During editing, ValueChanged handlers keep the counter price, discounts, discounted prices and
' VAT-inclusive prices consistent. They use RecountInProgress to stop their own writes from
' recursing and iPrepocetDPH1 to know which VAT field was clicked last. Closing with OK validates
' the form, and Ulozit then writes the values back in a single UPDATE.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls.UI
Imports Core.NETCore.Produkty.Enums
Imports Core.NETCore.Users
Imports Ixleza.Controls
Imports Core.NETCore.Ciselniky.Ciselnik

Public Class FrmAkceSluzba

    ''' <summary>
    ''' Row ID of the edited SKLAD_Kosik line; it is used in the WHERE clause of both the SELECT in
    ''' Nacist and the UPDATE in Ulozit.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDPartner As Integer = -1
    Private iIDPrijemce As Integer = -1

    ''' <summary>
    ''' Stays False until the constructor has finished Nacist, so recalculations that check it do
    ''' not run while stored values are being loaded.
    ''' </summary>
    Private iLoaded As Boolean = False
    Private iIDTypKarty As TypKarty = -1
    ''' <summary>
    ''' The price-edit rights are read once, when the form is created; Set_Tlacitka uses them to
    ''' disable price and additional-discount editors.
    ''' </summary>
    Private PriceAccess As Core.NETCore.Users.AccessRightManager.PriceChangeAcces = Core.NETCore.Users.AccessRightManager.PriceAccess
#Region "Promenne pro vypocet DPH"
    ''' <summary>
    ''' Tracks which field the mouse was last pressed in: 1 for the net discount and price editors,
    ''' 2 for the VAT-inclusive unit price, 3 for the VAT-inclusive total. Only mouse presses change
    ''' it; moving focus with the keyboard leaves the previous value in place.
    ''' </summary>
    Private iPrepocetDPH1 As Integer = 0
    Private iPrepocetDPH2 As Integer = 0
    Private iIDProdukt As Integer = -1
    ''' <summary>
    ''' VAT rate in percent, set by Nacist. Every gross value is the net value times (1 + iDPHSazba
    ''' / 100).
    ''' </summary>
    Private iDPHSazba As Double = 0
#End Region

    Public Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer)
        InitializeComponent()
        ' Read from settings once. In Ulozit it decides whether the system-currency columns are
        ' the form values multiplied or divided by KurzPolozky.
        ExRateDivide = Core.Setting.SettingForMenaKurz.RateDivide
        iID = ID
        iIDPartner = IDPartner
        iIDPrijemce = IDPrijemce
        Nacist()
        ' The card type is that of the line's product, which Nacist reads into iIDProdukt.
        iIDTypKarty = Core.NETCore.Produkty.UI.Typ(iIDProdukt)
        iLoaded = True
    End Sub

    Private IDMenaPolozky As Integer = -1
    ''' <summary>
    ''' Line exchange rate read from the row; it stays 1 when the line is in the system currency or
    ''' the stored rate is zero.
    ''' </summary>
    Private KurzPolozky As Double = 1
    Private KurzSystemovy As Double = 1
    ''' <summary>
    ''' Customer price that Nacist looks up for the line's customer, the recipient and the product.
    ''' </summary>
    Private ZakladniCena As InterfaceDefinition.RALMETEC.CatalogItemPrice = New InterfaceDefinition.RALMETEC.CatalogItemPrice(-1)
    Private ExRateDivide As Boolean = False
    ''' <summary>
    ''' True when the row's ID_Stav is 2; Set_Tlacitka then locks the editors and the OK button.
    ''' </summary>
    Private Zpracovano As Boolean
    Private UpdateValueInProgress As Boolean = False

    ''' <summary>
    ''' Reads the row on the shared connection and fills every editor. The reader and the command
    ''' are closed in Finally, and Set_Tlacitka runs there even when the row is missing or an error
    ''' was reported. In that case Zpracovano stays False and the form remains editable.
    ''' </summary>
    Private Sub Nacist()
        Dim SqlCmd As New SqlClient.SqlCommand
        SqlCmd.Connection = Core.NETCore.Database.Connection

        Dim SqlDR As SqlClient.SqlDataReader = Nothing

        Try

#Region "Nacist polozku"
            ' The query is built from the integer iID, so the reader returns at most the row with
            ' that ID.
            SqlCmd.CommandText = "SELECT * FROM SKLAD_Kosik with (nolock) where ID=" & iID
            SqlDR = SqlCmd.ExecuteReader
            If SqlDR.Read Then
                'IDMenaPolozky
                IDMenaPolozky = Val("" & SqlDR.Item("ID_Mena"))

                ' A rate is looked up only for a line in a currency other than the system
                ' currency; otherwise both rates keep their default of 1.
                If IDMenaPolozky <> Core.NETCore.WorldRegions.Currency.Currency.ID Then
                    'Kurzy k prepoctum mezi menami a zakaznikem
                    KurzPolozky = Core.NETCore.Database.cSysnum(SqlDR.Item("Kurz") & "")
                    KurzSystemovy = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.ObchodnaMena, IDMenaPolozky, -1).exRate
                End If

                ' A zero rate is replaced by 1. Otherwise Ulozit would zero the system-currency
                ' prices when multiplying, or divide by zero when ExRateDivide is set.
                If KurzPolozky = 0 Then KurzPolozky = 1
                If KurzSystemovy = 0 Then KurzSystemovy = 1

                nmPozadavek.Value = Core.NETCore.Database.cSysnum(SqlDR.Item("Mnozstvi_Pozadavek") & "")

                ' A positive currency ID selects the foreign-currency columns (suffix _Cizi).
                ' Otherwise the system-currency columns are read and the system currency code is
                ' shown.
                If IDMenaPolozky > 0 Then
                    'Načtení v cizí měně
                    nmeCenaMJ_Pult.Value = Core.NETCore.Database.cSysnum(SqlDR.Item("Cena_MJ_Pult_Cizi") & "")
                    ' The counter total is not stored, so it is rebuilt as unit price times
                    ' quantity; for example 200 × 3 gives 600.
                    nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value
                    nmeSlevaProc.Value = Core.NETCore.Database.cSysnum(SqlDR.Item("Rabat_Zakladni") & "")
                    nm_SlevaProcenta_Dalsi.Value = Core.NETCore.Database.cSysnum(SqlDR.Item("Rabat_Dodatecny") & "")
                    nmeCenaPoSleve_ZaMJ.Value = Core.NETCore.Database.cSysnum(SqlDR.Item("Cena_MJ_Cizi") & "")
                    nmeCenaPoSleve_Celkem.Value = Core.NETCore.Database.cSysnum(SqlDR.Item("Cena_Celkem_Cizi") & "")
                    lblMena_1.Text = Core.NETCore.WorldRegions.Currency.Currency(CInt(SqlDR.Item("ID_Mena"))).Zkratka

                Else
                    'Načtení v systémové měně
                    nmeCenaMJ_Pult.Value = Core.NETCore.Database.cSysnum(SqlDR.Item("Cena_MJ_Pult") & "")
                    nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value
                    nmeSlevaProc.Value = Core.NETCore.Database.cSysnum(SqlDR.Item("Rabat_Zakladni") & "")
                    nm_SlevaProcenta_Dalsi.Value = Core.NETCore.Database.cSysnum(SqlDR.Item("Rabat_Dodatecny") & "")
                    nmeCenaPoSleve_ZaMJ.Value = Core.NETCore.Database.cSysnum(SqlDR.Item("Cena_MJ") & "")
                    nmeCenaPoSleve_Celkem.Value = Core.NETCore.Database.cSysnum(SqlDR.Item("Cena_Celkem") & "")
                    lblMena_1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

                End If
                ' All five currency labels show the same code as the first one.
                lblMena_2.Text = lblMena_1.Text
                lblMena_3.Text = lblMena_1.Text
                lblMena_4.Text = lblMena_1.Text
                lblMena_5.Text = lblMena_1.Text

                ' Only the values 0 and 1 select a radio button; any other value leaves both
                ' options as they were.
                Select Case CInt(Val("" & SqlDR.Item("OzveSe")))
                    Case 0
                        optZpracovat.Checked = True
                    Case 1
                        optOzveSe.Checked = True
                End Select

                txtPoznamka.Text = Trim("" & SqlDR.Item("Poznamka"))

#Region "Vypocty DPH a Sumace"
                iIDProdukt = Val("" & SqlDR.Item("ID_Produkt"))
                lblMJednotky.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Val("" & SqlDR.Item("Mnozstvi_Pozadavek_MJID")), Items.Mernajednotka)

                ' Status 2 marks the line as processed, which makes Set_Tlacitka lock the form.
                If Val("" & SqlDR.Item("ID_Stav")) = 2 Then Zpracovano = True Else Zpracovano = False

                Dim IDProdukt As Integer = Val("" & SqlDR.Item("ID_Produkt"))
                Dim iIDRadaProdukt As Integer = Core.NETCore.Produkty.Produkt.IDSkupina(IDProdukt)
                Dim IDDodavatel_VlastniSkylad As Integer = Core.NETCore.Produkty.Produkt.IDDodavatel(IDProdukt)

                ' The rate depends on both the product group and the partner, and every later
                ' gross conversion uses it.
                iDPHSazba = Core.NETCore.Produkty.Skupina.DPHSazba(iIDRadaProdukt, iIDPartner).Sazba

                lblPolozka.Text = Core.NETCore.Produkty.Skupina.KodSkupiny(iIDRadaProdukt) & " | " & _
                                  Core.NETCore.Produkty.Sluzba.Nazev(iIDRadaProdukt)
                ZakladniCena = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(Val("" & SqlDR.Item("ID_Zakaznik")), iIDPrijemce, IDProdukt, False)
                ' Fills the gross editors from the net values just loaded, because iLoaded is
                ' still False and the change handlers skip this step.
                VypocetDPH()
#End Region

                ' The vehicle control is loaded with the row's vehicle and the partner, and Ulozit
                ' later stores CtlVozidlo1.IDVozidlo.
                CtlVozidlo1.Nacist(Val("" & SqlDR.Item("ID_Vozidlo")), iIDPartner, True)
            End If
#End Region

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally

            Core.NETCore.Database.Close(SqlDR, SqlCmd)
            Set_Tlacitka()

        End Try
    End Sub

    ''' <summary>
    ''' Writes the editor values to the row with one UPDATE. Errors are passed to the error handler
    ''' and the method returns no status, so FormClosing continues either way. Only the note is sent
    ''' as a parameter; every other value is built into the SQL text.
    ''' </summary>
    Sub Ulozit()
        Dim SqlCMD As New SqlClient.SqlCommand

        Try
            'Zpracovani DPH
            Dim DPHsazba As Core.NETCore.Accounting.VAT.SazbaDPH = Core.NETCore.Produkty.Skupina.DPHSazba(iIDProdukt, iIDPartner)
            Dim dSazba As Double = DPHsazba.Sazba

            ' Besides the quantity and discounts, the row is marked as not to be ordered, not
            ' exempt from reservation and to be posted; the order quantity is reset to 0. All
            ' three unit IDs are set to the base unit of the product.
            SqlCMD.CommandText = "UPDATE     SKLAD_Kosik SET " & _
                   "           Mnozstvi_Pozadavek=" & Core.NETCore.Database.cSQLnum(nmPozadavek.Value) & ", " & _
                   "           Mnozstvi_Objednavka=" & CStr(0.0) & "," & _
                   "           Mnozstvi_Pozadavek_MJID=" & Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDProdukt) & "," & _
                   "           Mnozstvi_Rezervace_MJID=" & Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDProdukt) & ", " & _
                   "           Mnozstvi_Objednavka_MJID=" & Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDProdukt) & ", " & _
                   "           Neobjednavat=" & CStr(1) & "," & _
                   "           Nerezervovat=" & CStr(0) & ", " & _
                   "           Zauctovat=" & CStr(1) & " " & _
                   ",           Rabat_Zakladni=" & Core.NETCore.Database.cSQLnum(nmeSlevaProc.Value) & " " & _
                   ",           Rabat_Dodatecny=" & Core.NETCore.Database.cSQLnum(nm_SlevaProcenta_Dalsi.Value) & " " & _
                   ",           ID_Vozidlo=" & CtlVozidlo1.IDVozidlo & "," & _
                   "           Poznamka=@Poznamka, "
            ' The _Cizi columns take the editor values unchanged. The VAT columns store the Celkem
            ' of NUMERIC_DPH_Vypocet applied to the net value and the rate.
            SqlCMD.CommandText = SqlCMD.CommandText & _
                   "           Cena_MJ_Pult_Cizi=" & Core.NETCore.Database.cSQLnum(nmeCenaMJ_Pult.Value) & " " & _
                   ",           Cena_MJ_Cizi=" & Core.NETCore.Database.cSQLnum(nmeCenaPoSleve_ZaMJ.Value) & " " & _
                   ",           Cena_Celkem_Cizi=" & Core.NETCore.Database.cSQLnum(nmeCenaPoSleve_Celkem.Value) & " " & _
                   ",           Cena_MJ_DPH_Cizi=" & Core.NETCore.Database.cSQLnum(Core.CoreOld.NUMERIC_DPH_Vypocet(nmeCenaPoSleve_ZaMJ.Value, dSazba).Celkem) & " " & _
                   ",           Cena_Celkem_DPH_Cizi=" & Core.NETCore.Database.cSQLnum(Core.CoreOld.NUMERIC_DPH_Vypocet(nmeCenaPoSleve_Celkem.Value, dSazba).Celkem) & " , "

            ' The system-currency columns convert the editor values with the line rate. For
            ' example, 100 at a rate of 25 is stored as 2500, or as 4 when ExRateDivide is True.
            If Not ExRateDivide Then
                SqlCMD.CommandText = SqlCMD.CommandText & _
                       "           Cena_MJ_Pult=" & Core.NETCore.Database.cSQLnum(nmeCenaMJ_Pult.Value * KurzPolozky) & " " & _
                       ",           Cena_MJ=" & Core.NETCore.Database.cSQLnum(nmeCenaPoSleve_ZaMJ.Value * KurzPolozky) & " " & _
                       ",           Cena_Celkem=" & Core.NETCore.Database.cSQLnum(nmeCenaPoSleve_Celkem.Value * KurzPolozky) & " " & _
                       ",           Cena_MJ_DPH=" & Core.NETCore.Database.cSQLnum(Core.CoreOld.NUMERIC_DPH_Vypocet(nmeCenaPoSleve_ZaMJ.Value, dSazba).Celkem * KurzPolozky) & " " & _
                       ",           Cena_Celkem_DPH=" & Core.NETCore.Database.cSQLnum(Core.CoreOld.NUMERIC_DPH_Vypocet(nmeCenaPoSleve_Celkem.Value, dSazba).Celkem * KurzPolozky) & " , "
            Else
                SqlCMD.CommandText = SqlCMD.CommandText & _
                       "           Cena_MJ_Pult=" & Core.NETCore.Database.cSQLnum(nmeCenaMJ_Pult.Value / KurzPolozky) & " " & _
                       ",           Cena_MJ=" & Core.NETCore.Database.cSQLnum(nmeCenaPoSleve_ZaMJ.Value / KurzPolozky) & " " & _
                       ",           Cena_Celkem=" & Core.NETCore.Database.cSQLnum(nmeCenaPoSleve_Celkem.Value / KurzPolozky) & " " & _
                       ",           Cena_MJ_DPH=" & Core.NETCore.Database.cSQLnum(Core.CoreOld.NUMERIC_DPH_Vypocet(nmeCenaPoSleve_ZaMJ.Value, dSazba).Celkem / KurzPolozky) & " " & _
                       ",           Cena_Celkem_DPH=" & Core.NETCore.Database.cSQLnum(Core.CoreOld.NUMERIC_DPH_Vypocet(nmeCenaPoSleve_Celkem.Value, dSazba).Celkem / KurzPolozky) & " , "
            End If

            ' If neither option is checked, OzveSe is left out of the UPDATE and keeps its stored
            ' value.
            If optZpracovat.Checked = True Then
                SqlCMD.CommandText = SqlCMD.CommandText & " OzveSe=" & 0 & ", "
            ElseIf optOzveSe.Checked = True Then
                SqlCMD.CommandText = SqlCMD.CommandText & " OzveSe=" & 1 & ", "
            End If

            ' Each save clears the reservation date and sets Saved to 1.
            SqlCMD.CommandText = SqlCMD.CommandText & "           Datum_Rezervace= NULL , " & _
                    "           Saved= 1 WHERE       ID=" & iID

            SqlCMD.Connection = Core.NETCore.Database.Connection
            ' The note goes in as the @Poznamka parameter, so quotes in the text cannot break the
            ' statement.
            SqlCMD.Parameters.AddWithValue("@Poznamka", txtPoznamka.Text)
            SqlCMD.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(SqlCMD)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmAkceSluzba_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focus goes back to the quantity each time the form is activated, unless the lock has
        ' disabled that editor.
        If nmPozadavek.Enabled Then nmPozadavek.Focus()
    End Sub
    ''' <summary>
    ''' Saving happens only here, on closing with OK. Cancel closes without writing anything.
    ''' </summary>
    Private Sub Frm_Akce_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                'Vše v pořádku, ukládáme
                Ulozit()
            Else
                'Validace selhala, neukládáme
                Me.DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Up and Down move focus like Shift+Tab and Tab, and Enter moves forward. Up is left alone on
    ''' optOzveSe, and Down on either option, so the arrow keys can still switch between the radio
    ''' buttons.
    ''' </summary>
    Private Sub Frm_Akce_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Up And Not optOzveSe.Focused Then
            e.SuppressKeyPress = True
            SendKeys.Send("^+{TAB}")
        ElseIf e.KeyCode = Keys.Down And Not optOzveSe.Focused And Not optZpracovat.Focused Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        ElseIf e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' Applies the lock state and then the price rights. The rights check runs second, so it
    ''' disables the price editors even on an unlocked line. The unlocked branch does not re-enable
    ''' txtPoznamka or nmPozadavek.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Try
            If Zpracovano = True Then
                gb1.Enabled = False
                gb2.Enabled = False
                IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", "Položka je uzavřena a nelze ji měnit.", Core.IxlezaInfoPanel.LabelTypes.kPLStop, False)
                BtnOK.Enabled = False
                txtPoznamka.Enabled = False
                nmPozadavek.Enabled = False
                nm_SlevaProcenta_Dalsi.Enabled = False

            Else
                IxlezaInfoPanel1.CloseInfoPanel()
                BtnOK.Enabled = True
                nm_SlevaProcenta_Dalsi.Enabled = True
                gb1.Enabled = True
                gb2.Enabled = True
            End If

            'Prava pro zobrazovani cen
            If Not PriceAccess.HasEditPrice Then
                nm_SlevaProcenta_Dalsi.Enabled = False
                nmeCenaPoSleve_ZaMJ.Enabled = False
                nmeCenaPoSleve_Celkem.Enabled = False
                nmeCenaPoSleve_ZaMJ_DPH.Enabled = False
                nmeCenaPoSleve_Celkem_DPH.Enabled = False
            End If

            ' iLoaded is False only during the call from Nacist, so the quantity is focused and
            ' selected only when the form opens.
            If Not iLoaded Then
                nmPozadavek.Focus()
                nmPozadavek.SelectAll()
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub nmPozadavek_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmPozadavek.GotFocus
        ' Selecting the whole value on focus lets typing replace the quantity instead of adding to
        ' it.
        nmPozadavek.SelectAll()
    End Sub
    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmPozadavek.ValueChanged
        ' Does nothing during loading; after that, a quantity change refreshes the enabled state
        ' and the gross values.
        If Not iLoaded Then Exit Sub
        If UpdateValueInProgress Then Exit Sub
        Set_Tlacitka()
        If iLoaded Then VypocetDPH()
    End Sub
    ''' <summary>
    ''' Rejects only a quantity of exactly zero; every other value passes.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If nmPozadavek.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastaveno požadované množství. Rezervaci nelze provést.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Shared by all the net recalculation handlers. Each one sets it before writing to editors, so
    ''' the ValueChanged events raised by its own writes exit at once. It is reset after the Try
    ''' block, so a swallowed exception does not leave it set.
    ''' </summary>
    Dim RecountInProgress As Boolean = False
    ''' <summary>
    ''' Recalculates from the counter unit price, the quantity and the sum of both discount
    ''' percentages, which are added rather than compounded. For example, price 200, discounts 10
    ''' and 5, and quantity 3 give a total of 600, a unit price of 170, a net total of 510 and a
    ''' discount of 90. Gross values follow through the change handlers of the totals.
    ''' </summary>
    Public Sub Prepocet(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmPozadavek.ValueChanged
        If Not iLoaded Then Exit Sub
        If RecountInProgress = True Then Exit Sub
        RecountInProgress = True
        Try
            'Prepocet
            nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value
            nmeCenaPoSleve_ZaMJ.Value = nmeCenaMJ_Pult.Value - ((nmeCenaMJ_Pult.Value / 100) * (nmeSlevaProc.Value + nm_SlevaProcenta_Dalsi.Value))
            nmeCenaPoSleve_Celkem.Value = nmeCenaPoSleve_ZaMJ.Value * nmPozadavek.Value
            nmeSlevaCastka.Value = nmeCenaCelkem_Pult.Value - nmeCenaPoSleve_Celkem.Value
        Catch ex As Exception

        End Try
        RecountInProgress = False
    End Sub
    ''' <summary>
    ''' Has no iLoaded check, so it also runs when Nacist assigns the base discount. Nacist then
    ''' assigns the stored discounted prices, which replace what is computed here.
    ''' </summary>
    Private Sub nmeSlevaProc_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeSlevaProc.ValueChanged
        If RecountInProgress = True Then Exit Sub
        RecountInProgress = True
        Try
            'Prepocet
            nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value
            nmeCenaPoSleve_ZaMJ.Value = nmeCenaMJ_Pult.Value - ((nmeCenaMJ_Pult.Value / 100) * (nmeSlevaProc.Value + nm_SlevaProcenta_Dalsi.Value))
            nmeCenaPoSleve_Celkem.Value = nmeCenaPoSleve_ZaMJ.Value * nmPozadavek.Value
            nmeSlevaCastka.Value = nmeCenaCelkem_Pult.Value - nmeCenaPoSleve_Celkem.Value
        Catch ex As Exception

        End Try
        RecountInProgress = False
        If iLoaded Then VypocetDPH()
    End Sub
    Private Sub nm_SlevaProcenta_Dalsi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                        nm_SlevaProcenta_Dalsi.ValueChanged
        If RecountInProgress = True Then Exit Sub
        RecountInProgress = True
        Try
            'Prepocet
            nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value
            nmeCenaPoSleve_ZaMJ.Value = nmeCenaMJ_Pult.Value - ((nmeCenaMJ_Pult.Value / 100) * (nmeSlevaProc.Value + nm_SlevaProcenta_Dalsi.Value))
            nmeCenaPoSleve_Celkem.Value = nmeCenaPoSleve_ZaMJ.Value * nmPozadavek.Value
            nmeSlevaCastka.Value = nmeCenaCelkem_Pult.Value - nmeCenaPoSleve_Celkem.Value
        Catch ex As Exception

        End Try
        RecountInProgress = False
        If iLoaded Then VypocetDPH()
    End Sub

    ''' <summary>
    ''' Works backwards from an edited discounted unit price to the additional discount. For
    ''' example, counter 200, discounted 170 and base 10 give (100 / 200) × 30 − 10 = 5. The step is
    ''' skipped when the counter price is zero. The write to the net total raises
    ''' nmeCenaPoSleve_Celkem_ValueChanged, which updates the gross values.
    ''' </summary>
    Private Sub nmeCenaPoSleve_ZaMJ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeCenaPoSleve_ZaMJ.ValueChanged
        If RecountInProgress = True Then Exit Sub
        RecountInProgress = True
        Try
            'Prepocet
            nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value
            If nmeCenaMJ_Pult.Value <> 0 Then
                nm_SlevaProcenta_Dalsi.Value = (100 / nmeCenaMJ_Pult.Value) * (nmeCenaMJ_Pult.Value - nmeCenaPoSleve_ZaMJ.Value) - nmeSlevaProc.Value
            End If
            nmeCenaPoSleve_Celkem.Value = nmeCenaPoSleve_ZaMJ.Value * nmPozadavek.Value
            nmeSlevaCastka.Value = nmeCenaCelkem_Pult.Value - nmeCenaPoSleve_Celkem.Value
        Catch ex As Exception

        End Try
        RecountInProgress = False
    End Sub

    Private Sub nmeCenaPoSleve_ZaMJ_DPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeCenaPoSleve_ZaMJ_DPH.ValueChanged
        ' Only when the VAT-inclusive unit price was clicked last is VAT removed from it; for
        ' example, 121 at 21 % gives a net price of 100. VypocetDPH then leaves this field
        ' unchanged, so the two do not overwrite each other.
        If iPrepocetDPH1 = 2 Then
            nmeCenaPoSleve_ZaMJ.Value = nmeCenaPoSleve_ZaMJ_DPH.Value / (1 + iDPHSazba / 100)
        End If
    End Sub

    Private Sub nmeCenaMJ_Pult_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nmeCenaMJ_Pult.ValueChanged
        If iLoaded Then VypocetDPH()
    End Sub

    ''' <summary>
    ''' Derives the gross values from the net editors. For example, at 21 % a counter price of 100
    ''' gives 121, and a quantity of 3 gives 363. The gross total is the gross unit price times the
    ''' quantity, not the net total plus VAT. In modes 2 and 3 the field being edited gross is
    ''' skipped.
    ''' </summary>
    Private Sub VypocetDPH()
        nmeCenaMJ_Pult_DPH.Value = nmeCenaMJ_Pult.Value * (1 + (iDPHSazba / 100))
        nmeCenaCelkem_Pult_DPH.Value = nmeCenaMJ_Pult_DPH.Value * nmPozadavek.Value
        nmeSlevaCastka_DPH.Value = nmeSlevaCastka.Value * (1 + (iDPHSazba / 100))

        If iPrepocetDPH1 <> 2 Then
            nmeCenaPoSleve_ZaMJ_DPH.Value = nmeCenaPoSleve_ZaMJ.Value * (1 + (iDPHSazba / 100))
        End If

        If iPrepocetDPH1 <> 3 Then
            nmeCenaPoSleve_Celkem_DPH.Value = nmeCenaPoSleve_ZaMJ_DPH.Value * nmPozadavek.Value
        End If
    End Sub

    Private Sub nmeCenaCelkem_Pult_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeCenaCelkem_Pult.ValueChanged
        If iLoaded Then VypocetDPH()

    End Sub

    Private Sub nmeSlevaCastka_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmeSlevaCastka.ValueChanged
        If iLoaded Then VypocetDPH()


    End Sub

    ''' <summary>
    ''' VypocetDPH runs before the recursion check, so gross values refresh even when another
    ''' handler wrote the total. A direct edit then derives the unit price, for example 510 / 3 =
    ''' 170, and from it the additional discount and the discount amount. Any exception is
    ''' swallowed, and the steps after it are skipped.
    ''' </summary>
    Private Sub nmeCenaPoSleve_Celkem_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmeCenaPoSleve_Celkem.ValueChanged
        If iLoaded Then
            VypocetDPH()
            If RecountInProgress = True Then Exit Sub
            RecountInProgress = True
            Try
                'Prepocet
                nmeCenaCelkem_Pult.Value = nmeCenaMJ_Pult.Value * nmPozadavek.Value
                nmeCenaPoSleve_ZaMJ.Value = nmeCenaPoSleve_Celkem.Value / nmPozadavek.Value
                nm_SlevaProcenta_Dalsi.Value = (100 / nmeCenaMJ_Pult.Value) * (nmeCenaMJ_Pult.Value - nmeCenaPoSleve_ZaMJ.Value) - nmeSlevaProc.Value
                nmeSlevaCastka.Value = nmeCenaCelkem_Pult.Value - nmeCenaPoSleve_Celkem.Value
            Catch ex As Exception

            Finally

            End Try
            RecountInProgress = False
        End If
    End Sub

    Private Sub nmeCenaPoSleve_Celkem_DPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeCenaPoSleve_Celkem_DPH.ValueChanged
        ' In mode 3 the net total is the VAT-inclusive total divided by (1 + rate / 100). Its
        ' change handler then recalculates the unit price and discounts.
        If iPrepocetDPH1 = 3 Then
            nmeCenaPoSleve_Celkem.Value = nmeCenaPoSleve_Celkem_DPH.Value / (1 + iDPHSazba / 100)
        End If
    End Sub
    ''' <summary>
    ''' Pressing the mouse in any net discounted field returns VAT handling to mode 1, so gross
    ''' values are again derived from net values.
    ''' </summary>
    Private Sub nmeCenaPoSleve_ZaMJ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeCenaPoSleve_ZaMJ.MouseDown, nm_SlevaProcenta_Dalsi.MouseDown, nmeCenaPoSleve_Celkem.MouseDown
        iPrepocetDPH1 = 1
    End Sub
    Private Sub nmeCenaPoSleve_ZaMJ_DPH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeCenaPoSleve_ZaMJ_DPH.Click, nmeCenaPoSleve_ZaMJ_DPH.MouseDown
        iPrepocetDPH1 = 2
    End Sub
    Private Sub nmeCenaPoSleve_Celkem_DPH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeCenaPoSleve_Celkem_DPH.Click, nmeCenaPoSleve_Celkem_DPH.MouseDown
        iPrepocetDPH1 = 3
    End Sub
End Class
