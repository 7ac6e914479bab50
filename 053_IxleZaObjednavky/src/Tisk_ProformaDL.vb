''' <summary>
''' Lets the user pick order items for a proforma delivery note, then print it, preview it or email
''' it as a PDF for one customer order. The constructor stores the order ID, fills the document and
''' printer combos and then loads the order's items into a checkbox list. Printing, preview and
''' email all first write each item's checked state back as its proforma-delivery flag, so the
''' output follows from the stored flags. The checkbox options decide which controls are enabled and
''' whether the print button is available, and the form only prints and closes when at least one
''' item is checked.
''' </summary>
Public Class Tisk_ProformaDL
    ''' <summary>
    ''' Stays -1 until the constructor runs; the item query, the currency lookup, printing, preview
    ''' and PDF creation all key on this order ID.
    ''' </summary>
    Private iIDObjednavka As Integer = -1

    Sub New(ByVal IDObjednavka As Integer)
        InitializeComponent()

        'NACTENI DOKUMENTU A TIKAREN.
        iIDObjednavka = IDObjednavka

        ' The order ID must be assigned before this point because the item query and its currency
        ' parameter read it.
        Nacist()

        NacistPolozky()
    End Sub


    ''' <summary>
    ''' Loads the documents first because the printer preselection is read from the selected
    ''' document's print setting.
    ''' </summary>
    Private Sub Nacist()
        'NACTENI DOKUMENTU
        Try
            ' Document list for the combo. If loading fails, the error is reported and the combo
            ' stays empty.
            Core.Printing.UI.GetList_AvailableDocs(1039921, CboDokument, 0, False, True)
            System.Windows.Forms.Application.DoEvents()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try


        'NACITANI TIKAREN
        Try
            ' If no document is selected or its setting lookup throws, the catch below fills the
            ' printer list with an empty preselection and reports no error.
            Core.Printing.UI.GetList_Printers(CboTiskarna, Core.Setting.SettingForPrint.DocumentSetting(CInt(CboDokument.SelectedItem.DataValue)).Printer, Core.Enums.PrinterUseTCPServer.[Default])
            System.Windows.Forms.Application.DoEvents()
        Catch
            Core.Printing.UI.GetList_Printers(CboTiskarna, "", Core.Enums.PrinterUseTCPServer.[Default])
            System.Windows.Forms.Application.DoEvents()
        End Try


        ' Applies the enabled states once the combos are filled, without waiting for a checkbox
        ' change.
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Fills the list with one row per item of the order, showing the remaining quantity and a
    ''' preset check state.
    ''' </summary>
    Private Sub NacistPolozky()
        Dim objCommand As New SqlClient.SqlCommand
        Dim objReader As SqlClient.SqlDataReader = Nothing
        objCommand.Connection = Core.NETCore.Database.Connection
        Dim Lvi As Infragistics.Win.UltraWinListView.UltraListViewItem

        Try

            Me.lstPolozky.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
            lstPolozky.Items.Clear()
            lstPolozky.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty
            ' BeginUpdate is paired with EndUpdate in the Finally block, so the list repaints even
            ' when the query fails.
            Me.lstPolozky.BeginUpdate()
            With objCommand
                ' Remaining quantity is ordered minus delivered minus cancelled, with NULLs read
                ' as 0: 10 ordered, 4 delivered and 1 cancelled leaves 5. IDStav is 0 when nothing
                ' remains and 1 otherwise, since both later branches yield 1. ObjDodav is 1 when
                ' the item has at least one row in the link table.
                .CommandText = "SELECT " & _
                    "   OBJEDNAVKY_Polozky.ID , " & _
                    "    OBJEDNAVKY_Polozky.ID as ID_Polozka, " &
                    "    OBJEDNAVKY_Polozky.ID_Objednavka, " & _
                    "    OBJEDNAVKY_Polozky.ID_Objednavka_Dodavatele, " & _
                    "   OBJEDNAVKY_Polozky.ID_Produkt as    ID_Podprodukt,  " & _
                    "					OBJEDNAVKY_Polozky.ProformaDL, " & _
                    "   SKLAD_Produkty.ID_Parent as                 ID_Produkt   , " & _
                    "   SKLAD_Produkty.ID_Dodavatel as      ID_Dodavatel , " & _
                    "   CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN 0 WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)>0 THEN 1 ELSE 1  END as IDStav, " & _
                    "   CASE WHEN isnull(ObjDod.cid,0)=0 THEN 0 ELSE 1 END as ObjDodav , " & _
                    "   OBJEDNAVKY_Polozky.ID_MJednotka, " & _
                    "    OBJEDNAVKY_Polozky.ID_SkladKarta ,  " &
                    "    OBJEDNAVKY_Polozky.Uzavreno,  " & _
                    "                    Skupiny.Kod_Zbozi as Kod_Zbozi, " & _
                    "					Skupiny.TecDoc_BrandName as Vyrobce , " & _
                    "   Dodavatele.JeDodavatel_Zkratka as Zkratka , " & _
                    "   SKLAD_CIS_Nazvy.Nazev as Nazev_Polozky, " & _
                    "    isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)           as Mnozstvi, " & _
                    "    isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)    as Mnozstvi_Dodano, " & _
                    "   isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)   as Mnozstvi_Zruseno, " & _
                    "    isnull(OBJEDNAVKY_Polozky.Mnozstvi_Expedovat,0) as Mnozstvi_Expedovat , " & _
                    "   isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)     as Mnozstvi_Zbyva, " & _
                    "    MJednotky.Val_3  as MJ , "

                ' Prices are taken from the columns in the order's foreign currency, and the @Mena
                ' code is repeated on every row.
                .CommandText += "                   OBJEDNAVKY_Polozky.Cena_MJ_PoSleve_Cizi as CenaMJ, " & _
                        "   OBJEDNAVKY_Polozky.Cena_Celkem_PoSleve_Cizi as CenaCelkem, " & _
                        "   @Mena as Mena, "
                ' Appending an empty string turns a missing currency code into an empty string
                ' rather than Nothing.
                .Parameters.AddWithValue("@Mena", Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Objednavky.Odberatele.Objednavka.IDMenaCizi(iIDObjednavka)).Zkratka & "")

                ' Stav text: 0 remaining gives 'Vyřízeno'; a positive remainder with some
                ' delivered gives 'Částečně' (10 ordered, 4 delivered gives 6 left and
                ' 'Částečně'); every other case, including a negative remainder, gives
                ' 'Nevyřízeno'.
                .CommandText += "                   CASE WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0)=0 THEN 'Vyřízeno' " & _
                            "WHEN isnull(OBJEDNAVKY_Polozky.Mnozstvi,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)-isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) > 0 AND isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0)>0 THEN 'Částečně' ELSE 'Nevyřízeno' END as Stav, " & _
                            "   CASE WHEN isnull(ObjDod.cid,0)=0 THEN 'NE' ELSE 'ANO' END as ObjDodavText , " & _
                            "  OBJEDNAVKY_Polozky.Poznamka, " & _
                            "   CustomerInfo1, " & _
                            "   CustomerInfo2, " & _
                            "   CustomerInfo3, " & _
                            "   CustomerCode, " & _
                            "   CustomerCodeBrand" & _
                            " FROM         " & _
                            " OBJEDNAVKY_Polozky with (nolock) " & _
                             "   LEFT JOIN " & _
                             "   SKLAD_Produkty with (nolock) " & _
                             "   ON OBJEDNAVKY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & _
                              "  LEFT JOIN " & _
                                "SKLAD_Produkty Skupiny with (nolock) " & _
                             "   ON SKLAD_Produkty.ID_Parent = Skupiny.ID " & _
                             "   LEFT JOIN 					SKLAD_CIS_Nazvy with (nolock) 					ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev " & _
                               " LEFT JOIN " & _
                             "   SYSTEM_Kontakty Dodavatele with (nolock) " & _
                             "   ON SKLAD_Produkty.ID_Dodavatel = Dodavatele.ID " & _
                              " LEFT  JOIN " & _
                             "   (SELECT Count(ID) as cid,ID_PolozkaOdberatele FROM OBJEDNAVKY_Polozky_Vazby GROUP BY ID_PolozkaOdberatele) ObjDod " & _
                             "   ON ObjDod.ID_PolozkaOdberatele = OBJEDNAVKY_Polozky.ID " & _
                             "					LEFT OUTER JOIN 					a_Ciselnik  MJednotky with (nolock) ON OBJEDNAVKY_Polozky.ID_MJednotka = MJednotky.ID" & _
                            " WHERE" & _
                            "        OBJEDNAVKY_Polozky.ID_Objednavka=@IDObjednavka"
                .Parameters.AddWithValue("@IDObjednavka", iIDObjednavka)
                ' Wrapping the query in a derived table lets ORDER BY use the Kod_Zbozi alias;
                ' rows come in descending goods-code order.
                .CommandText = "SELECT * from (" & .CommandText & ")  DTBL  ORDER  BY Kod_Zbozi Desc "
                objReader = .ExecuteReader
                Do While objReader.Read

                    ' The item ID added here is what SaveProformaDL later reads back as the row's
                    ' Key.
                    Lvi = lstPolozky.Items.Add(objReader.Item("ID"))
                    Lvi.Value = Trim(objReader.Item("Kod_Zbozi") & "")

                    Lvi.SubItems("Vyrobce").Value = Trim(objReader.Item("Vyrobce") & "")
                    Lvi.SubItems("Dodavatel").Value = Trim(objReader.Item("Zkratka") & "")
                    Lvi.SubItems("Nazev").Value = Trim(objReader.Item("Nazev_Polozky") & "")
                    ' The quantity column shows the remaining quantity, not the ordered one.
                    Lvi.SubItems("Mnozstvi").Value = objReader.Item("Mnozstvi_Zbyva") & ""
                    ' A row is checked when its stored flag reads as 1, or else when quantity
                    ' still remains; a fully settled item without the flag stays unchecked.
                    If Val(objReader.Item("ProformaDL") & "") = 1 Then
                        Lvi.CheckState = CheckState.Checked
                    ElseIf Val(objReader.Item("Mnozstvi_Zbyva") & "") > 0 Then
                        Lvi.CheckState = CheckState.Checked
                    End If

                Loop
                objReader.Close()
            End With
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Also runs when reading fails, so the reader and command are released on every path.
            Core.NETCore.Database.Close(objReader, objCommand)
            Me.lstPolozky.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the check states before anything else; one call can both print and email when both
    ''' options are checked.
    ''' </summary>
    Public Sub Print()
        SaveProformaDL()
        If ChkTiskDoklad.Checked Then
            ' Prints the selected document for this order on the selected printer, with the chosen
            ' number of copies and the current user's name.
            Call Core.Printing.Print.Print(CboDokument.SelectedItem.DataValue, "Proforma DL", iIDObjednavka, _
                                     "", "", "", "", _
                                     Core.CurrentConnection.mdCurrent.User.UserName, _
                                     CboTiskarna.SelectedItem.DataValue, _
                                     nm_Kopie.Value, "", "", Core.Enums.PrinterUseTCPServer.[Default])
        End If

        'TISK PO EMAILU
        If chkSendByEmail.Checked And Not ((Trim(txtEmailAdress.Text & "") = "")) Then


            ' Builds a PDF of the same document whose name includes the order number; this needs a
            ' selected document even when printing is off.
            Dim DocPathAndName As String = Core.Printing.Print.CreatePDF(CboDokument.SelectedItem.DataValue, iIDObjednavka, "", "", "", _
                                               "", Core.Printing.Enums.QryType.Proforma, _
                                                "ProformaDL_" & Core.NETCore.Objednavky.Odberatele.Objednavka.Cislo(iIDObjednavka))

            ' The generated PDF path is handed to the mail call together with the subject and body
            ' text.
            Global.Core.NETCore.Communication.Email.MailServices.sendmail(Core.Settings.System.Email.SMTPSetting, txtEmailAdress.Text, "Proforma DL", "Proforma dodací list", DocPathAndName, False)

            ' The PDF is only a temporary file for the email; a failed delete is silently ignored.
            Try
                If IO.File.Exists(DocPathAndName) = True Then
                    IO.File.Delete(DocPathAndName)
                End If
            Catch

            End Try

        End If
    End Sub

    ''' <summary>
    ''' The address box follows the email option, the document, printer, copies and preview controls
    ''' follow the print option, and printing is allowed unless both options are off.
    ''' </summary>
    Private Sub SetTlacitka()
        If chkSendByEmail.Checked Then
            txtEmailAdress.Enabled = True
        Else
            txtEmailAdress.Enabled = False
        End If

        If Not ChkTiskDoklad.Checked Then
            CboDokument.Enabled = False
            CboTiskarna.Enabled = False
            nm_Kopie.Enabled = False
            BtnNahled.Enabled = False
        Else
            CboDokument.Enabled = True
            CboTiskarna.Enabled = True
            nm_Kopie.Enabled = True
            BtnNahled.Enabled = True
        End If

        If Not chkSendByEmail.Checked And Not ChkTiskDoklad.Checked Then
            PrintButtonEnabled = False
        Else
            PrintButtonEnabled = True
        End If


    End Sub
    ''' <summary>
    ''' Bound to ChkTiskDoklad despite its name; both checkbox handlers just reapply the enabled
    ''' states.
    ''' </summary>
    Private Sub ChkNetiskDoklad_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkTiskDoklad.CheckedChanged
        SetTlacitka()
    End Sub


    Private Sub chkSendByEmail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSendByEmail.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Preview also saves the check states first, so the flags are stored even if nothing is
    ''' printed; any error is shown as a message.
    ''' </summary>
    Private Sub BtnNahled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNahled.Click
        Try
            SaveProformaDL()
            Core.Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, iIDObjednavka, "", "", "", _
                                              "", CboTiskarna.SelectedItem.DisplayText, _
                                              Core.Printing.Enums.QryType.Proforma, "Proforma DL")
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    Private Sub CboDokument_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDokument.EditorButtonClick
        ' Only the editor button keyed "Set" opens the report settings of the selected document.
        If e.Button.Key = "Set" Then
            Core.Printing.UI.EditReportSeting(CboDokument.SelectedItem.DataValue)
        End If
    End Sub


    ''' <summary>
    ''' With nothing checked only a message is shown; a print error is shown and leaves the form
    ''' open, and on success the form closes with DialogResult OK.
    ''' </summary>
    Private Sub Tisk_ProformaDL_OnPrintForm() Handles Me.OnPrintForm
        If lstPolozky.CheckedItems.Count > 0 Then
            Try
                Print()
            Catch
                Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
                Exit Sub
            End Try
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Není označena žádná položka.", MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub

    ''' <summary>
    ''' Writes a flag for every listed item, True when checked and False otherwise, so unchecking a
    ''' row clears a flag saved earlier.
    ''' </summary>
    Private Sub SaveProformaDL()
        Dim oPolozkaLV As Infragistics.Win.UltraWinListView.UltraListViewItem
        For Each oPolozkaLV In lstPolozky.Items
            Core.NETCore.Objednavky.Odberatele.Polozka.ProformaDelivery(oPolozkaLV.Key) = IIf(oPolozkaLV.CheckState = CheckState.Checked, True, False)
        Next
    End Sub
End Class
