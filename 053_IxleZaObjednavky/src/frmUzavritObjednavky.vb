' Dialog that turns one supplier's sent, still-open orders into a received delivery note. The
' constructor presets centre, date, currency, VAT and markup from the supplier, then Nacist fills
' the checklist of orders, and the two filter checkboxes rerun Nacist. Once Loaded is set,
' currency and date changes refresh the exchange rate through GetKurzy. Confirming with OK runs
' ValidateForm inside FormClosing. On success it creates the document, copies each ticked order's
' items through ImportObjednavky and ImportObjednavka, recalculates totals and opens the document.
' A failed validation cancels the close.
Imports Core.NETCore.Prevodniky.Minicross
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core.Ciselniky
Imports Core.CoreOld
Imports Core.Shared.My
Imports Core.Shared.WorldRegions.ExchangeRates
Imports Core.NETCore.Objednavky.Dodavatele
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Core.NETCore
Imports Core.NETCore.Users
Imports Core.NETCore.UI
Imports Core.NETCore.Partneri
Imports Core.NETCore.Prevodniky
Imports Core.NETCore.Produkty
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.Partneri.Dodavatel
Imports Core.NETCore.Doklady
Imports Core.NETCore.Ciselniky

Public Class frmUzavritObjednavky

    ''' <summary>
    ''' Supplier whose orders are listed; also the contact used for the new document, the
    ''' duplicate-number check, the exchange rate and the price list lookups.
    ''' </summary>
    Private iIDDodavatel As Integer = -1
    ''' <summary>
    ''' Set only at the end of the constructor; the change handlers and SetTlacitka test it so that
    ''' presetting controls during construction does not trigger rate lookups or enable changes.
    ''' </summary>
    Private Loaded As Boolean = False
    Public Sub New(ByVal IDDodavatel As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        SystemResources.ResourceManager.RegisterForm(Me)

        iIDDodavatel = IDDodavatel
        ' Fills the centre combo and preselects the centre of the current session; its selected
        ' DataValue becomes the centre of the created document.
        Core.NETCore.Strediska.UI.FillListOfStrediska(CboStredisko, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        DT_Vystaveni.Value = Now
        lblDodavatel.Text = Partner.ZkratkaDodavatele(iIDDodavatel) & " - " & Partner.Nazev(iIDDodavatel)

        SetTlacitka()

        Dim IDMena As Integer = Partner.IDCurrency(iIDDodavatel)
        ' Suppliers outside the Czech Republic get foreign currency ticked and, if they are VAT
        ' payers, the without-VAT option ticked. In both branches the currency combo is filled
        ' from code list 19 with the supplier's currency preselected.
        If Partner.Region(iIDDodavatel).IDRegion <> WorldRegions.Region.Regions.CeskaRepublika Then
            ChkCiziMena.Checked = True
            FillList(19, CboMena1, 2, IDMena, True, " ", , enums_CntrSortOrder.ASC1)

            If Partner.PlatceDPH(iIDDodavatel) Then
                ChkBezDPH.Checked = True
                ChkBezDPH.Enabled = True
            Else
                ChkBezDPH.Checked = False
                ChkBezDPH.Enabled = True
            End If
        Else
            ChkCiziMena.Checked = False
            FillList(19, CboMena1, 2, IDMena, True, " ", , enums_CntrSortOrder.ASC1)

            ' Domestic suppliers start with a rate of 1 and the without-VAT option locked off.
            nm_Kurz.Value = 1.0
            ChkBezDPH.Enabled = False
            ChkBezDPH.Checked = False
        End If
        ' Runs regardless of Loaded, so the rate of 1 set above is replaced by whatever the lookup
        ' returns for the selected currency and issue date.
        GetKurzy()
        Dim ProcentoNavyseni = Core.NETCore.Partneri.Dodavatel.Dodavatel.NavyseniNakupniCenyProcenta(iIDDodavatel)
        ' A value of -90 or lower leaves the markup field at its designer value.
        If ProcentoNavyseni > -90 Then
            nmProcenta.Value = ProcentoNavyseni
        End If
        ' The default for adding chained items comes from the global configuration; the user can
        ' still change it before confirming.
        chkPriplatky.Checked = Core.Config.Global.Documents.Input.O.CreateChainedItems
        ' Orders are loaded before Loaded is set, so the list is filled before the change handlers
        ' start reacting.
        Nacist()
        Loaded = True
    End Sub

    ''' <summary>
    ''' Reloads the checklist with this supplier's orders that are sent (Je_Odeslano = 1) and not
    ''' yet closed. Unless chkVsechnaStrediska is ticked, only orders of the session's centre are
    ''' shown. Unless chkPredTerminem is ticked, only orders whose Termin falls before the cutoff
    ''' computed in SQL are shown. Errors go to the shared error handler, and the list keeps
    ''' whatever rows were added before the failure.
    ''' </summary>
    Private Sub Nacist()
        Dim SQLCommand As SqlClient.SqlCommand = New SqlCommand
        Dim sqlReader As SqlDataReader
        Try
            ' Clearing first drops any ticks, so every reload from a filter checkbox loses the
            ' user's current selection.
            lstOrdersStock.Items.Clear()
            'Načtení objednávek
            SQLCommand.CommandText = "SELECT     OBJEDNAVKY.ID, " & _
                           "            OBJEDNAVKY.ID_Typ, " & _
                           "            OBJEDNAVKY.ID_Kontakt, " & _
                           "            OBJEDNAVKY.ID_Stredisko, " & _
                           "            OBJEDNAVKY.Stav AS ID_Stav, " & _
                           "           OBJEDNAVKY.Meziskladova , " & _
                           "           CASE WHEN isnull(Je_Odeslano,0)=0 THEN 'Koncept' WHEN isnull(Je_Odeslano,0)=1 AND isnull(Je_Vyrizeno,0)=0 THEN 'Odeslaná objednávka' WHEN isnull(Je_Vyrizeno,0)=1 THEN 'Uzavřená objednávka' END AS StavObjednavky, " & _
                           "           PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko, " & _
                           "            CASE WHEN isnull(OBJEDNAVKY.Meziskladova,0)=0 THEN std_Kontakty.Nazev_Firmy ELSE StrediskoZdroj.Number + '-' + StrediskoZdroj.Nazev  + ' (' + SkladZdroj.Name + ')' END as Dodavatel, " & _
                           "            std_Kontakty.JeDodavatel_Zkratka AS DodavatelZkratka, " & _
                           "            OBJEDNAVKY.Cislo_Objednavky, " & _
                           "            OBJEDNAVKY.Cislo_Objednavky_Odberatele , " & _
                           "           OBJEDNAVKY.Datum, " & _
                           "            OBJEDNAVKY.Termin, " & _
                           "            OBJEDNAVKY.Datum_Odeslani AS Odeslani_Datum, " & _
                           "            'Položky : ' + ltrim(rtrim(convert(nchar(10),Polozky.PocetPolozek))) + ' (' + ltrim(rtrim(convert(nchar(30),convert(int,Polozky.Mnozstvi)))) + ') ' as PocetPolozek , " & _
                           "           a_Ciselnik.Val_1 AS Odeslani_Zpusob, " & _
                           "           std_Uzivatele.Uzivatel, " & _
                           "           isnull(OBJEDNAVKY.Castka,0) as Castka , " & _
                           "            cMena.Val_2 as Mena, " & _
                           "            isnull(OBJEDNAVKY.Castka_Cizi,0) as Castka_Cizi, " & _
                           "            cMenaCizi.Val_2 as MenaCizi, " & _
                           "            OBJEDNAVKY.Poznamka, " & _
                           "            OBJEDNAVKY.Skupina_Objednavek, " & _
                            "           CASE WHEN isnull(Je_Vyrizeno,0)=1 THEN 'Uzavřeno' ELSE 'Neuzavřeno' END as Uzavreno " & _
                           "FROM  OBJEDNAVKY " & _
                           "           LEFT JOIN " & _
                           "           a_Ciselnik ON a_Ciselnik.ID = OBJEDNAVKY.ID_OdeslaniZpusob " & _
                           "           LEFT JOIN " & _
                           "           std_Uzivatele ON OBJEDNAVKY.ID_Uzivatel = std_Uzivatele.ID " & _
                           "           LEFT JOIN " & _
                           "           OBJEDNAVKY_CIS_Stavy ON OBJEDNAVKY.Stav = OBJEDNAVKY_CIS_Stavy.ID " & _
                           "           LEFT JOIN " & _
                           "           std_Kontakty ON OBJEDNAVKY.ID_Kontakt = std_Kontakty.ID " & _
                           "           LEFT JOIN " & _
                           "           PROVOZOVNY_CIS_Strediska ON OBJEDNAVKY.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " & _
                           "           LEFT JOIN " & _
                           "           (SELECT Count(ID) as PocetPolozek, (sum(isnull(Mnozstvi,0)) + sum(isnull(Mnozstvi_Zakaznici,0))) - sum(isnull(Mnozstvi_Odecet,0)) as Mnozstvi,  ID_Objednavka FROM OBJEDNAVKY_Polozky GROUP BY ID_Objednavka) Polozky " & _
                           "            ON OBJEDNAVKY.ID=Polozky.ID_Objednavka " & _
                           "           LEFT JOIN " & _
                           "           a_Ciselnik as cMena ON  OBJEDNAVKY.ID_Mena=cMena.ID " & _
                           "           LEFT JOIN " & _
                           "           a_Ciselnik as cMenaCizi ON  OBJEDNAVKY.ID_MenaCizi=cMenaCizi.ID " & _
                           "           LEFT JOIN " & _
                           "           PROVOZOVNY_CIS_Strediska StrediskoZdroj ON StrediskoZdroj.ID= OBJEDNAVKY.ID_StrediskoZdroj " & _
                           "           LEFT JOIN " & _
                           "           PROVOZOVNY_CIS_Sklady SkladZdroj ON SkladZdroj.ID= OBJEDNAVKY.ID_SkladZdroj " & _
                           "WHERE      OBJEDNAVKY.ID_Kontakt=" & iIDDodavatel & _
                                       " AND isnull(Je_Vyrizeno,0)=0 AND Je_Odeslano=1 " & _
                           vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & IIf(Me.chkVsechnaStrediska.Checked, "", " AND OBJEDNAVKY.ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " ") & " " & _
                           vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & IIf(Me.chkPredTerminem.Checked, "", " AND OBJEDNAVKY.Termin <= dateadd(hour,24 - datepart(hour,GetDate()),GetDate()) ") & " " & _
                           vbTab & vbTab & vbTab & vbTab & vbTab & vbTab
            ' Wrapping the query in a derived table lets the list be sorted by ID, highest first.
            SQLCommand.CommandText = "SELECT * from (" & SQLCommand.CommandText & ") DTBL4 ORDER BY ID Desc "
            SQLCommand.Connection = Core.NETCore.Database.Connection()
            sqlReader = SQLCommand.ExecuteReader()
            lstOrdersStock.ViewSettingsDetails.ImageSize = Size.Empty

            Dim lstItem As Infragistics.Win.UltraWinListView.UltraListViewItem
            While sqlReader.Read()
                ' The order ID becomes the item key, which ImportObjednavky reads back to know
                ' which orders were ticked; the visible value is the order number.
                lstItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(sqlReader.Item("ID"))
                lstOrdersStock.Items.Add(lstItem)
                ' Appending an empty string turns database nulls into empty text.
                lstItem.Value = sqlReader.Item("Cislo_Objednavky") & ""
                lstItem.SubItems("Datum").Value = Format(sqlReader.Item("Datum"), "dd.MM.yyyy")
                lstItem.SubItems("Polozky").Value = sqlReader.Item("PocetPolozek") & ""
                lstItem.SubItems("Stredisko").Value = sqlReader.Item("Stredisko") & ""
                lstItem.SubItems("Skupina").Value = sqlReader.Item("Skupina_Objednavek") & ""
                lstItem.SubItems("Poznamka").Value = sqlReader.Item("Poznamka") & ""
            End While
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Closes reader and command whether the load succeeded or failed.
            Core.NETCore.Database.Close(sqlReader, SQLCommand)
        End Try
    End Sub
    ''' <summary>
    ''' Validation runs here rather than in the button handler, so a failure can cancel the close
    ''' and reset DialogResult to keep the dialog open. On success the delivery note is created with
    ''' the issue date used for all four dates, the current year and month, the chosen currency and
    ''' the same rate passed twice. The items are then imported, amounts recalculated and the
    ''' document opened, with the wait cursor shown on both this form and the main form.
    ''' </summary>
    Private Sub Get_DruhDokladu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.userinterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        ' DoEvents lets the cursor change paint before the long-running work starts.
        Application.DoEvents()
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If Not ValidateForm() Then
                e.Cancel = True
                Me.DialogResult = System.Windows.Forms.DialogResult.None
            Else
                Dim IDDoklad As Integer = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Vydane.Enums.Druhy.DlHodnoty, iIDDodavatel, Partner.IDProstrednik(iIDDodavatel), CInt(CboStredisko.SelectedItem.DataValue), TxtCisloDokladu.Text, DT_Vystaveni.Value, DT_Vystaveni.Value, DT_Vystaveni.Value, DT_Vystaveni.Value, ChkCiziMena.Checked, ChkBezDPH.Checked, False, Now.Year, Now.Month, CInt(CboMena1.SelectedItem.DataValue), nm_Kurz.Value, nm_Kurz.Value)
                ImportObjednavky(IDDoklad)
                ' Totals are recalculated only after every ticked order's items are in, so they
                ' cover all imported lines.
                Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(IDDoklad)
                Core.NETCore.Doklady.UniversalController.Open(IDDoklad)
            End If
        End If
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.userinterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Checks in order: issue date present, at least one order ticked, a non-blank document number,
    ''' and that number not yet used for this supplier. The first failure shows a message and
    ''' returns False.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If DT_Vystaveni.Value Is Nothing Then
            MsgboxTranslated("Datum vystavení jo povinné", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, Nothing, "")
            DT_Vystaveni.Focus()
            Return False
        End If
        If lstOrdersStock.CheckedItems.Count = 0 Then
            MsgboxTranslated("Není vybrána žádná objednávka.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End If

        If TxtCisloDokladu.Text.Trim.Length = 0 Then
            MsgboxTranslated("Není zadáno číslo dodacího listu.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End If
        If Not ValidateInvNumber() Then
            MsgboxTranslated("Nelze zadat stejné číslo dodacího listu od stejného dodavatele.", MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End If

        Return True
    End Function

    Private Sub ChkCiziMena_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkCiziMena.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub btnCisMena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Opens the picker for code list 19 with the current currency preselected. A returned ID
        ' of -1 leaves the combo as it is; any other ID refills it with that currency selected.
        Dim cntr As structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(19, CInt(Val(CboMena1.SelectedItem.DataValue)), Me, "")
        If cntr.cn_ID <> -1 Then
            FillList(19, CboMena1, 2, cntr.cn_ID, True, " ", , enums_CntrSortOrder.ASC1)
        End If
    End Sub

    Private Sub OptDodaciList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Enables currency and rate only when foreign currency is ticked. Before Loaded is set it does
    ''' nothing, so the calls made during construction leave these controls as the designer set
    ''' them.
    ''' </summary>
    Private Sub SetTlacitka()
        Try
            If Loaded Then
                If ChkCiziMena.Checked Then
                    CboMena1.Enabled = True
                    nm_Kurz.Enabled = True
                Else
                    CboMena1.Enabled = False
                    nm_Kurz.Enabled = False
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns False when DOKLADY already holds a document of type 1 and kind DlHodnoty for this
    ''' supplier with the same trimmed number. The number is passed as a parameter rather than
    ''' joined into the SQL text.
    ''' </summary>
    Private Function ValidateInvNumber() As Boolean
        Dim SQL As String = "", cm As SqlCommand, dr As SqlDataReader
        SQL = "SELECT * FROM DOKLADY WHERE      ID_Kontakt=" & iIDDodavatel & _
              " AND            ID_TypDokladu=" & 1 & _
              " AND            ID_DruhDokladu=" & Vydane.Enums.Druhy.DlHodnoty & _
              " AND            Cislo_Dokladu = @CisloDokladu "
        cm = New SqlCommand(SQL, Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@CisloDokladu", Trim(TxtCisloDokladu.Text))
        dr = cm.ExecuteReader
        If dr.Read Then ValidateInvNumber = False Else ValidateInvNumber = True
        Database.Close(dr, cm)
    End Function
    ''' <summary>
    ''' Only sets the result and closes; FormClosing does the validation and creation.
    ''' </summary>
    Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub CboDruhDokladu_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    'Kurz
    Private Sub CboMena_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboMena1.ValueChanged
        ' Ignored while the constructor fills the combo; the constructor calls GetKurzy itself
        ' once.
        If Not Loaded Then Exit Sub
        GetKurzy()
    End Sub
    Private Sub DT_Vystaveni_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DT_Vystaveni.ValueChanged
        If Not Loaded Then Exit Sub
        GetKurzy()
    End Sub
    ''' <summary>
    ''' Puts the main-type rate for the selected currency on the issue date into nm_Kurz, passing
    ''' the supplier too; with no date the field keeps its value. Failures, such as having no
    ''' currency selected, go to the error handler and leave the old rate.
    ''' </summary>
    Private Sub GetKurzy()
        Try
            If DT_Vystaveni.Value IsNot Nothing Then
                nm_Kurz.Value = GetExchnageRate2(UsingTypes.dphMain, CType(CboMena1.SelectedItem.DataValue, Integer), DT_Vystaveni.Value, iIDDodavatel).exRate
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the rate again whenever the calendar is opened.
    ''' </summary>
    Private Sub DT_Vystaveni_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles DT_Vystaveni.BeforeDropDown
        If Not Loaded Then Exit Sub
        GetKurzy()
    End Sub

    'Importy
    Private Sub ImportObjednavky(ByVal IDDoklad As Integer)
        ' Akt counts the orders from 1; together with the checked count it forms the '(x z y)'
        ' part of the progress text.
        Dim Akt As Integer = 1
        For Each lvi As Infragistics.Win.UltraWinListView.UltraListViewItem In lstOrdersStock.CheckedItems
            ' An order is marked closed only when its import returned True and chkVyrizeno is
            ' ticked; a denied permission or an error leaves it open.
            If ImportObjednavka(IDDoklad, Val(lvi.Key & ""), Akt, lstOrdersStock.CheckedItems.Count) AndAlso chkVyrizeno.Checked Then
                Core.NETCore.Objednavky.Dodavatele.Objednavka.Uzavreno(Val(lvi.Key & "")) = True
            End If
            Akt = Akt + 1
        Next

    End Sub
    ''' <summary>
    ''' Copies the items of one order into the document. It returns True when the item loop ends
    ''' without an exception, including when the user stops it through the progress display. Without
    ''' the permission to pick orders into a delivery note it returns False at once, before anything
    ''' is read.
    ''' </summary>
    Private Function ImportObjednavka(ByVal IDDoklad As Integer, ByVal IDObjednavka As Integer, ByVal Aktualni As Integer, ByVal Celkem As Integer) As Boolean
        If Not AccessRightManager.OveritOpravneni(ARlong.Obj_DS_Vybrat_objednavku_do_dl) Then Return False

        Dim SQLCommand As SqlClient.SqlCommand, sdr As SqlDataReader = Nothing
        Dim IDPolDL As Integer

        ' Holds the row count from the first query and serves as the progress maximum.
        Dim MnozstviVPolozce As String = 0
        Dim PocetObjObjednavka As Integer = 0
        Try
            'Pocet objednavek - pocet polozek
            SQLCommand = New SqlCommand("SELECT Count(*) " & _
                                        "FROM (SELECT     isnull(OBJEDNAVKY_Polozky.Mnozstvi,0) +  isnull(OOD.Mnozstvi,0) as Mnozstvi, " & _
                                        "            OBJEDNAVKY_Polozky.Cena_MJ, " & _
                                        "           OBJEDNAVKY_Polozky.Cena_Celkem, " & _
                                        "           OBJEDNAVKY_Polozky.ID_Produkt, " & _
                                        "           OBJEDNAVKY_Polozky.Cizi_Nazev, " & _
                                        "           OBJEDNAVKY_Polozky.Cizi_Kod " & _
                                        "FROM       OBJEDNAVKY_Polozky " & _
                                        "           LEFT JOIN " & _
                                        "           (SELECT Sum(Mnozstvi) as Mnozstvi, ID_Polozka FROM OBJEDNAVKY_Polozky_Vazby GROUP BY ID_Polozka ) OOD " & _
                                        "           ON OOD.ID_Polozka = OBJEDNAVKY_Polozky.ID " & _
                                        "WHERE      ID_Objednavka=" & IDObjednavka & ") DTBL", Core.NETCore.Database.Connection)

            ' The first query counts the item rows, so the progress display knows its total before
            ' the items are read.
            MnozstviVPolozce = Val(SQLCommand.ExecuteScalar & "")
            Core.NETCore.Database.Close(SQLCommand)
            'Pocet obj objednavka a NACTENI POLOZEK

            SQLCommand = New SqlCommand("SELECT     isnull(OBJEDNAVKY_Polozky.Mnozstvi,0) +  isnull(OOD.Mnozstvi,0) as Mnozstvi, " & _
                                        "            OBJEDNAVKY_Polozky.Cena_MJ, " & _
                                        "           OBJEDNAVKY_Polozky.Cena_Celkem, " & _
                                        "           OBJEDNAVKY_Polozky.ID_Produkt, " & _
                                        "           OBJEDNAVKY_Polozky.Cizi_Nazev, " & _
                                        "           OBJEDNAVKY_Polozky.Cizi_Kod " & _
                                        "FROM       OBJEDNAVKY_Polozky " & _
                                        "           LEFT JOIN " & _
                                        "           (SELECT Sum(Mnozstvi) as Mnozstvi, ID_Polozka FROM OBJEDNAVKY_Polozky_Vazby GROUP BY ID_Polozka ) OOD " & _
                                        "           ON OOD.ID_Polozka = OBJEDNAVKY_Polozky.ID " & _
                                        "WHERE      ID_Objednavka=" & IDObjednavka, Core.NETCore.Database.Connection)
            ' Each item's quantity is its own Mnozstvi plus the summed Mnozstvi of its
            ' OBJEDNAVKY_Polozky_Vazby rows; missing values count as 0.
            sdr = SQLCommand.ExecuteReader
            Dim BezDPH As Boolean, CenaBezDPH As Double, CenaCelkemBezDPH As Double, IDGroupCode As String, Name As String, IDGroup As Integer
            Dim PriceListItem As MinicrossItem, Unit As Double

            While sdr.Read
                PocetObjObjednavka = PocetObjObjednavka + 1
                ' BezDPH is reused as the stop flag for RaiseProgress. It is reset before each
                ' call, and if it comes back True the loop ends and the remaining items are
                ' skipped.
                BezDPH = False
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(CInt(MnozstviVPolozce), PocetObjObjednavka, Translator.LocalizedString(1220) & "(" & Aktualni & " z " & Celkem & ")", BezDPH, True)
                If BezDPH Then Exit While
                Unit = Database.cSysnum(sdr.Item("Mnozstvi") & "")
                ' Both unit and total prices get the markup from nmProcenta: a price of 100 with 5
                ' gives 105, and with -10 it gives 90.
                CenaBezDPH = Database.cSysnum(sdr.Item("Cena_MJ") & "") * (1 + (nmProcenta.Value / 100))
                CenaCelkemBezDPH = Database.cSysnum(sdr.Item("Cena_Celkem") & "") * (1 + (nmProcenta.Value / 100))
                IDGroup = Produkt.IDSkupina(Val(sdr.Item("ID_Produkt") & ""))
                Name = Trim(sdr.Item("Cizi_Nazev") & "")
                IDGroupCode = Trim(sdr.Item("Cizi_Kod") & "")
                ' Looks up the supplier's price list entry for the product group to learn how many
                ' units one package holds.
                PriceListItem = Core.NETCore.Prevodniky.Minicross.FindItemWithExactionByGroupID(IDGroup, Me.iIDDodavatel, False)
                ' With a valid entry and a positive package size other than 1, quantity is
                ' converted from packages to units and the unit price shrinks by the same factor.
                ' For example, 3 packages at 120 with 12 per package become 36 units at 10. The
                ' total price is left unchanged, so 36 × 10 still equals 360.
                If PriceListItem.Valid AndAlso (Not PriceListItem.UnitPerPackage = 1.0) And PriceListItem.UnitPerPackage > 0.0 Then
                    'změna ČJ
                    Unit *= PriceListItem.UnitPerPackage
                    CenaBezDPH /= PriceListItem.UnitPerPackage
                End If

                ' The line is created with the dialog's without-VAT choice and rate; a result
                ' above 0 means the line exists and chained items may follow.
                IDPolDL = Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad, Prijate.Enums.TypZobrazeniPolozek.NotDefined, ChkBezDPH.Checked, nm_Kurz.Value, Unit, IDGroup, IDGroupCode, Name, "", CenaBezDPH, CenaCelkemBezDPH, 0, 0, 0, "", True)
                'Navazane polozky
                If IDPolDL > 0 And chkPriplatky.Checked = True Then
                    ' Chained items are found through the product that belongs to this group and
                    ' supplier; with no such product, none are added.
                    Dim IDPridatProdukt As Integer = Produkt.GetID(IDGroup, iIDDodavatel, False)
                    If IDPridatProdukt > 0 Then
                        Dim Navazane As SortedList(Of Integer, Produkt.ChainedItem) = Produkt.ChainedItems(IDPridatProdukt, True, -1, False)
                        For Each pol As Produkt.ChainedItem In Navazane.Values
                            ' Chained prices are divided by the rate, and the line total is
                            ' multiplied by the converted quantity. A price of 50 at rate 25 gives
                            ' 2 per unit, and 36 units give 72.
                            Dim IDPolDL2 As Integer = Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad, Prijate.Enums.TypZobrazeniPolozek.NotDefined, ChkBezDPH.Checked, nm_Kurz.Value, Unit, pol.IDProdukt, "", "", "", pol.Cena / nm_Kurz.Value, (pol.Cena / nm_Kurz.Value) * Unit, 0, 0, 0, "", True)
                        Next
                    End If
                End If
            End While
            Core.NETCore.Database.Close(sdr, SQLCommand)
            ImportObjednavka = True


        Catch ex As Exception
            ' An exception leaves the function's default result of False, so the order is not
            ' marked closed; items created before the error stay in the document.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(sdr, SQLCommand)

            ' The argument-less RaiseProgress call runs on every path: after success, after a stop
            ' or after an error.
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
        End Try
    End Function

    ''' <summary>
    ''' Ticks every listed order; the ticks are lost on the next reload.
    ''' </summary>
    Private Sub btnFilterBrands_CheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilterBrands_CheckAll.Click
        Dim litem As Infragistics.Win.UltraWinListView.UltraListViewItem

        For Each litem In lstOrdersStock.Items
            litem.CheckState = CheckState.Checked
        Next

    End Sub

    ''' <summary>
    ''' Unticks every listed order.
    ''' </summary>
    Private Sub btnFilterBrands_UnCheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilterBrands_UnCheckAll.Click
        Dim litem As Infragistics.Win.UltraWinListView.UltraListViewItem

        For Each litem In lstOrdersStock.Items
            litem.CheckState = CheckState.Unchecked
        Next

    End Sub

    ''' <summary>
    ''' Rebuilds the list with or without the centre filter, dropping the current ticks.
    ''' </summary>
    Private Sub chkVsechnaStrediska_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkVsechnaStrediska.CheckedChanged
        Nacist()
    End Sub

    ''' <summary>
    ''' Rebuilds the list with or without the deadline filter, dropping the current ticks.
    ''' </summary>
    Private Sub chkPredTerminem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPredTerminem.CheckedChanged
        Nacist()
    End Sub
End Class
