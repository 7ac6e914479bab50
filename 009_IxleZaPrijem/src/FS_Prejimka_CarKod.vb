' Checks goods received against one document, driven by barcodes or typed supplier codes. Each
' code goes through the supplier cross-reference to find a supplier code and a stock group. That
' result is then compared with the quantity ordered on the document and the quantity already
' delivered in the receipt protocol. Depending on the chosen mode, the add quantity is booked at
' once or after the user confirms it: MJ_Dodano is raised on a DOKLADY_Prejimka row, the item grid
' is reloaded and stock labels may be printed. TxtCiziKod.Tag carries the found supplier code from
' lookup to booking and printing, and ClearFields empties it, so booking without a fresh lookup
' does nothing.
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Doklady.Prijate.Enums
Public Class FS_Prejimka_CarKod
    ''' <summary>
    ''' Becomes True in the constructor just before the item grid is loaded; the barcode Enter
    ''' handler and search button do nothing while it is False.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Supplier contact of the document; it selects the cross-reference, the barcode adjustment and
    ''' the label settings. It stays -1 until the constructor runs.
    ''' </summary>
    Dim iIDKontakt As Integer = -1
    ''' <summary>
    ''' Document ID. Queries match it against ID_Doklad or ID_DodaciList, depending on
    ''' iTypZobrazeni.
    ''' </summary>
    Dim iIDDoklad As Integer = -1
    ''' <summary>
    ''' Chooses which foreign-key column of DOKLADY_Polozky links items to iIDDoklad in the
    ''' ordered-quantity queries.
    ''' </summary>
    Dim iTypZobrazeni As Doklady.Prijate.Enums.TypZobrazeniPolozek = TypZobrazeniPolozek.Prejimka

    Public Sub New(ByVal IDDoklad As Integer, ByVal IDKontakt As Integer, ByVal TypZobrazeni As Doklady.Prijate.Enums.TypZobrazeniPolozek)


        ' Tento řádek kódu je vyžadován návrhářem.
        InitializeComponent()
        ' Přidat jakékoli inicializace za InitializeComponent().

        'Caption
        AxCaption1.Caption = Translator.LocalizedString(416)
        ' These generic captions stay only when the document kind matches none of the cases in the
        ' Select below.
        AxCaption1.Description = Translator.LocalizedString(417)

        iIDKontakt = IDKontakt
        iIDDoklad = IDDoklad

        iTypZobrazeni = TypZobrazeni

        ' Focus is set and the text cleared before the grid loads; ClearFields later moves focus
        ' to the active tab anyway.
        TxtCarKod.Focus()
        TxtCarKod.Text = ""
        TxtCarKod.SelectAll()

        nmMnozstvi.Value = 0
        ' The delivered quantity is read-only because it is always derived from DOKLADY_Prejimka,
        ' never typed in.
        nmMnozstvi.ReadOnly = True

        ' Default amount booked per scan in manual mode; ClearFields puts it back to 1 after each
        ' booking.
        nmMnozstviAdd.Value = 1


        ' Set before Nacist and ClearFields, so key events raised while the form is being filled
        ' are already handled.
        Loaded = True

        ' Loads the receipt grid for the whole document; UpdateProtokol later reloads it filtered
        ' to one supplier code.
        Prijem_Prejimka1.Nacist(IDDoklad, TypZobrazeni, IDKontakt, False)

        ClearFields()

        ' The kind is compared with the issued-document enum values; each matched kind gets its
        ' own title text, the internal number and the partner name.
        Dim Druh_Prijateho = Doklady.UniversalController.Druh(IDDoklad)
        Select Case Druh_Prijateho
            Case Doklady.Vydane.Enums.Druhy.FakturaPrijata
                AxCaption1.Caption = Translator.LocalizedString(1253) & " " & Doklady.Prijate.Doklad.CisloInterni(IDDoklad)
                AxCaption1.Description = Translator.LocalizedString(1253) & " " & Doklady.Prijate.Doklad.CisloInterni(IDDoklad) & " " & Translator.LocalizedString(1254) & " " & Core.NETCore.Partneri.Partner.Nazev(IDKontakt)
            Case Doklady.Vydane.Enums.Druhy.FakturaZalohova
                AxCaption1.Caption = Translator.LocalizedString(1255) & " " & Doklady.Prijate.Doklad.CisloInterni(IDDoklad)
                AxCaption1.Description = Translator.LocalizedString(1255) & " " & Doklady.Prijate.Doklad.CisloInterni(IDDoklad) & " " & Translator.LocalizedString(1254) & " " & Core.NETCore.Partneri.Partner.Nazev(IDKontakt)
            Case Doklady.Vydane.Enums.Druhy.FakturaOstatni
                AxCaption1.Caption = Translator.LocalizedString(1256) & " " & Doklady.Prijate.Doklad.CisloInterni(IDDoklad)
                AxCaption1.Description = Translator.LocalizedString(1256) & " " & Doklady.Prijate.Doklad.CisloInterni(IDDoklad) & " " & Translator.LocalizedString(1254) & " " & Core.NETCore.Partneri.Partner.Nazev(IDKontakt)
            Case Doklady.Vydane.Enums.Druhy.DodaciList
                AxCaption1.Caption = Translator.LocalizedString(1257) & " " & Doklady.Prijate.Doklad.CisloInterni(IDDoklad)
                AxCaption1.Description = Translator.LocalizedString(1257) & " " & Doklady.Prijate.Doklad.CisloInterni(IDDoklad) & " " & Translator.LocalizedString(1254) & " " & Core.NETCore.Partneri.Partner.Nazev(IDKontakt)

        End Select

        'Caption Formu

        Me.Text = AxCaption1.Description

        '--------------------------------------------------------------
        '  Pokud je nastaveni tisku stitku primo bez nastaveni 
        ' tednce smazeme polozku pro vyber
        '--------------------------------------------------------------
        If Setting.SettingForPrint.ShowReportSelectDialogForStockLabelPrint = True Then
            ChkTiskStitku.Checked = False
            ChkTiskStitku.Enabled = False

        Else
            ChkTiskStitku.Enabled = True

        End If


    End Sub

    ''' <summary>
    ''' Writes a DOKLADY_Polozky line into the row whose ID Database.NewID returns. The row gets
    ''' movement and type 1, the default unit of measure and the scanned text as Cizi_Kod. Errors
    ''' are passed to ErrorHandler, and the command is closed in every case.
    ''' </summary>
    Private Sub Ulozit()


        Dim cmdMain As New SqlCommand
        cmdMain.Connection = Database.Connection

        Try

            Dim MainID As Integer

            MainID = Database.NewID("DOKLADY_Polozky")

            ' Only the column linking the item to the document differs between the two modes;
            ' every other value is the same.
            If iTypZobrazeni = Doklady.Prijate.Enums.TypZobrazeniPolozek.Prejimka Then
                cmdMain.CommandText = "UPDATE DOKLADY_Polozky SET ID_Doklad=" & iIDDoklad & ", ID_DruhPohybu=" & 1 & ", ID_Typ=" & 1 & ", PrijmoutNaSklad=1, ID_MJednotka=" & Setting.SettingForSkladProdukty.KartaProduktuMerneJednotky & ", Cizi_Nazev='', Cizi_Kod='" & Database.CorrectSQLString(TxtCarKod.Text) & "', AST_Zaloha_Dodano=0, Zaruka_Dny=0, Zaruka_Mesice=0, Zaruka_Roky=0 WHERE ID = " & MainID


            ElseIf iTypZobrazeni = Doklady.Prijate.Enums.TypZobrazeniPolozek.DodaciList Then
                cmdMain.CommandText = "UPDATE DOKLADY_Polozky SET ID_DodaciList=" & iIDDoklad & ", ID_DruhPohybu=" & 1 & ", ID_Typ=" & 1 & ", PrijmoutNaSklad=1, ID_MJednotka=" & Setting.SettingForSkladProdukty.KartaProduktuMerneJednotky & ", Cizi_Nazev='', Cizi_Kod='" & Database.CorrectSQLString(TxtCarKod.Text) & "', AST_Zaloha_Dodano=0, Zaruka_Dny=0, Zaruka_Mesice=0, Zaruka_Roky=0 WHERE ID = " & MainID
            End If
            cmdMain.ExecuteNonQuery()


        Catch Exp As Exception
            ErrorHandler.HandleErr(Exp, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmdMain)
        End Try


    End Sub

    ''' <summary>
    ''' Closing from this button still reports DialogResult.OK to the caller. Each booking has
    ''' already been written to the database when it was made.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Set after a barcode has been processed, so the next keystroke starts a new code instead of
    ''' appending to the previous one.
    ''' </summary>
    Dim ReadyToNextInput As Boolean = False

    ''' <summary>
    ''' While the flag is set, the old code is cleared before the key is handled. For example, after
    ''' "123" plus Enter, pressing 4 leaves "4".
    ''' </summary>
    Private Sub TxtCarKod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCarKod.KeyDown
        If ReadyToNextInput = True Then
            TxtCarKod.Text = ""
            ReadyToNextInput = False
        End If

        ' Enter is left to TxtCarKod_KeyPress, which runs the lookup.
        If e.KeyData = Keys.Enter Then Exit Sub
        ' For key codes 48 to 58, the character with that code is appended directly and the key
        ' press is suppressed, so it is not inserted a second time. Keys outside this range pass
        ' through unchanged.
        If e.KeyValue >= 48 And e.KeyValue <= 58 Then
            TxtCarKod.Text &= (Char.ConvertFromUtf32(e.KeyValue))
            e.SuppressKeyPress = True
        End If

    End Sub

    Private Sub TxtInputCiziKod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtInputCiziKod.KeyDown

    End Sub

    ''' <summary>
    ''' Enter (character 13) finishes a barcode. The code is first rewritten by the partner's
    ''' barcode rules, and only then looked up.
    ''' </summary>
    Private Sub TxtCarKod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCarKod.KeyPress
        If Loaded = False Then Exit Sub
        If Asc(e.KeyChar) = 13 Then
            'Upravíme kód dle nastavení v partnerech
            TxtCarKod.Text = Core.NETCore.Partneri.Dodavatel.Dodavatel.BarCodes.UpravitKod(TxtCarKod.Text, iIDKontakt)
            ' Set before the lookup, so the next scan replaces the field even if the lookup fails.
            ReadyToNextInput = True
            GetCodeInfo(TxtCarKod.Text, "")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Same path as pressing Enter in the barcode box, then focus returns there for the next scan.
    ''' </summary>
    Private Sub BtnHledatBarCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHledatBarCode.Click
        If Loaded = False Then Exit Sub
        'Upravíme kód dle nastavení v partnerech
        TxtCarKod.Text = Core.NETCore.Partneri.Dodavatel.Dodavatel.BarCodes.UpravitKod(TxtCarKod.Text, iIDKontakt)
        ReadyToNextInput = True
        GetCodeInfo(TxtCarKod.Text, "")

        TxtCarKod.Focus()
    End Sub

    ''' <summary>
    ''' Typed supplier codes go straight to the lookup, without the partner barcode adjustment.
    ''' SelectAll lets the next code overwrite the text.
    ''' </summary>
    Private Sub TxtInputCiziKod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtInputCiziKod.KeyPress
        If Asc(e.KeyChar) = 13 Then
            GetCodeInfo("", TxtInputCiziKod.Text)
            TxtInputCiziKod.SelectAll()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Mouse equivalent of pressing Enter in the supplier-code box.
    ''' </summary>
    Private Sub BtnHledatCiziKod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnHledatCiziKod.Click


        GetCodeInfo("", TxtInputCiziKod.Text)
        TxtInputCiziKod.Focus()
        TxtInputCiziKod.SelectAll()
    End Sub

    ''' <summary>
    ''' Finds the supplier code and stock group for a barcode or supplier code. It then loads the
    ''' ordered and delivered quantities for that code, and in the automatic modes books the add
    ''' quantity at once. Each failure path resets the quantities, plays the Disallowed sound,
    ''' colours the fields and returns early.
    ''' </summary>
    Private Sub GetCodeInfo(ByVal BarCode As String, ByVal SupplierCode As String)

        Dim cmdMJ As New SqlClient.SqlCommand
        cmdMJ.Connection = Database.Connection
        Dim dtrMJ As SqlClient.SqlDataReader = Nothing


        'Vyhledame informace u kolega
        Dim cmd_2 As New SqlClient.SqlCommand
        cmd_2.Connection = Database.Connection
        Dim dtr_2 As SqlClient.SqlDataReader = Nothing

        Try

            Dim MyMinicross As Core.NETCore.Partneri.Minicross.Minicross = Nothing

            ' Codes of two characters or fewer start no lookup; "12" is ignored, "123" is looked
            ' up.
            If Len(BarCode) > 2 Then
                MyMinicross = Core.NETCore.Partneri.Minicross.GetSupplierCodeByBarCode(BarCode, iIDKontakt)
            End If

            ' When a supplier code is given, its lookup result replaces any barcode result.
            If Len(SupplierCode) > 2 Then MyMinicross = Core.NETCore.Partneri.Minicross.GetSupplierCodeDetailsBySupplierCode(SupplierCode, iIDKontakt)
            ' Fallback when the barcode gave no stock group (IDSkupina = -1): the group is found
            ' from the barcode itself, and then the partner's supplier code for that group.
            If Len(BarCode) > 2 And MyMinicross.IDSkupina = -1 Then
                'Try to sek ske kod Nesedel
                MyMinicross = Core.NETCore.Partneri.Minicross.GetSupplierCodeFromIDSkupina(Produkty.Skupina.GetIDForBarCode(BarCode), iIDKontakt)
            End If

            ' Shows "code - name"; the Tag set next holds the bare code.
            TxtCiziKod.Text = MyMinicross.CiziKod & " - " & MyMinicross.CiziNazev
            ' The Tag holds the bare supplier code. Every later query matches Cizi_Kod against it
            ' exactly.
            TxtCiziKod.Tag = MyMinicross.CiziKod

            ' An empty supplier code means the code is not in the partner's cross-reference. The
            ' Tag stays empty, so a later OK or Enter books nothing.
            If TxtCiziKod.Tag = "" Then
                TxtCiziKod.Text = Translator.LocalizedString(1258)
                TxtCiziKod.Tag = ""

                TxtSkladCislo.Text = ""
                nmMnozstvi.Value = 0
                nmMnozstviDoklad.Value = 0

                SoundPlayerControl1.PlaySoundEvent(Multimedia.Enums.SoundEvents.Disallowed)
                OnBarcodeNotInCross()
                Exit Sub
            End If

            ' The Tag keeps only the group code, while the text adds the group name.
            TxtSkladCislo.Text = Produkty.Skupina.KodSkupiny(MyMinicross.IDSkupina) & " - " & Produkty.Skupina.Nazev(MyMinicross.IDSkupina)
            TxtSkladCislo.Tag = Produkty.Skupina.KodSkupiny(MyMinicross.IDSkupina)

            ' Ordered quantity is the sum of Mnozstvi_Prijem over the document's lines with this
            ' supplier code. The document link column depends on the display mode.
            Select Case iTypZobrazeni
                Case Doklady.Prijate.Enums.TypZobrazeniPolozek.Prejimka
                    cmdMJ.CommandText = "SELECT     Sum(Mnozstvi_Prijem) as MJ " _
                                       & "FROM       DOKLADY_Polozky WITH (NOLOCK)" _
                                       & " WHERE      ID_Doklad=" & iIDDoklad _
                                       & " AND            Cizi_Kod = @CiziKod"
                Case Doklady.Prijate.Enums.TypZobrazeniPolozek.DodaciList
                    cmdMJ.CommandText = "SELECT     Sum(Mnozstvi_Prijem) as MJ " _
                                      & "FROM       DOKLADY_Polozky WITH (NOLOCK)" _
                                      & " WHERE      ID_DodaciList=" & iIDDoklad _
                                      & " AND            Cizi_Kod = @CiziKod"
            End Select
            ' Concatenating with "" turns a Nothing Tag into an empty string before trimming.
            cmdMJ.Parameters.AddWithValue("@CiziKod", Trim(TxtCiziKod.Tag & ""))


            dtrMJ = cmdMJ.ExecuteReader

            ' SUM without GROUP BY returns one row even when no line matches, with a NULL value.
            ' Val of that gives 0, so an unmatched code ends in the "not on document" branch.
            If dtrMJ.Read Then
                ' A summed quantity of zero or less is treated like a missing line: the code is
                ' known but not ordered on this document.
                If Val(dtrMJ("MJ") & "") > 0 Then
                    nmMnozstviDoklad.Value = (Database.cSysnum(dtrMJ("MJ") & ""))
                Else

                    nmMnozstviDoklad.Value = 0
                    TxtSkladCislo.Text = Translator.LocalizedString(1259)
                    nmMnozstvi.Value = 0
                    nmMnozstviDoklad.Value = 0

                    SoundPlayerControl1.PlaySoundEvent(Multimedia.Enums.SoundEvents.Disallowed)
                    OnBarcodeNotInInvoice()
                    Exit Sub
                End If
            Else
                nmMnozstviDoklad.Value = 0
                TxtSkladCislo.Text = Translator.LocalizedString(1259)
                nmMnozstvi.Value = 0
                nmMnozstviDoklad.Value = 0

                SoundPlayerControl1.PlaySoundEvent(Multimedia.Enums.SoundEvents.Disallowed)
                OnBarcodeNotInInvoice()
                Exit Sub

            End If

            ' Delivered quantity is summed from the receipt protocol rows of this document whose
            ' item has the same supplier code. This query always filters on
            ' DOKLADY_Prejimka.ID_Doklad, whatever the display mode.
            cmd_2.CommandText = "SELECT     Sum(DOKLADY_Prejimka.MJ_Dodano) as MJ " _
                                & "FROM       DOKLADY_Prejimka WITH (NOLOCK)" _
                                & "            JOIN" _
                                & "            DOKLADY_Polozky" _
                                & "            ON DOKLADY_Polozky.ID=DOKLADY_Prejimka.ID_Polozka" _
                                & " WHERE      DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad _
                                & " AND            DOKLADY_Polozky.Cizi_Kod = @CiziKod"
            cmd_2.Parameters.AddWithValue("@CiziKod", Trim(TxtCiziKod.Tag & ""))
            dtr_2 = cmd_2.ExecuteReader

            If dtr_2.Read Then
                ' Setting this fires nmMnozstvi_ValueChanged, which updates the difference against
                ' the ordered quantity.
                nmMnozstvi.Value = Database.cSysnum(dtr_2("MJ") & "")
            Else
                nmMnozstvi.Value = 0
            End If

            ' In manual mode the user adjusts the add quantity and confirms it. The two automatic
            ' modes book the fixed 1 or 2 set by the option handler at once.
            If optRucni.Checked Then
                nmMnozstviAdd.Focus()
                nmMnozstviAdd.SelectAll()
            ElseIf optAuto1.Checked Then
                UpdateMnozstvi()
            ElseIf optAuto2.Checked Then
                UpdateMnozstvi()
            End If

            ' The success sound and green colouring follow even in the automatic modes, after
            ' UpdateMnozstvi has run.
            SoundPlayerControl1.PlaySoundEvent(Multimedia.Enums.SoundEvents.Approved)
            OnBarcodeOK()

        Catch Exp As Exception
            ErrorHandler.HandleErr(Exp, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Both reader/command pairs are closed whether the method finishes, returns early or
            ' fails.
            Database.Close(dtrMJ, cmdMJ)
            Database.Close(dtr_2, cmd_2)
        End Try

    End Sub

    ''' <summary>
    ''' Books the add quantity for the current code and resets the form; with an empty Tag,
    ''' UpdateMnozstvi does nothing.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        'Ulozime
        UpdateMnozstvi()
        ClearFields()
    End Sub

    ''' <summary>
    ''' Enter in the add-quantity box does the same as the OK button.
    ''' </summary>
    Private Sub nmMnozstviAdd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nmMnozstviAdd.KeyPress
        'Ulozime
        If Asc(e.KeyChar) = 13 Then
            UpdateMnozstvi()
            ClearFields()

            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Adds nmMnozstviAdd to one receipt protocol row of the current supplier code. The first row
    ''' still below its ordered quantity is preferred; otherwise the first row found takes the
    ''' excess. Example: rows (ordered 5, delivered 5) and (ordered 3, delivered 1), add 1 → the
    ''' second row becomes 2.
    ''' </summary>
    Private Sub UpdateMnozstvi()
        ' No found supplier code, so nothing is booked.
        If Trim(TxtCiziKod.Tag & "") = "" Then Exit Sub
        Dim cmdMaster As New SqlCommand
        cmdMaster.Connection = Database.Connection

        Dim dtrMaster As SqlDataReader = Nothing

        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection

        Dim dtr As SqlDataReader = Nothing

        Dim iIDProduktMinicross As Integer = -1

        Try
            cmdMaster.CommandText = _
           "SELECT     DOKLADY_Prejimka.ID, " & _
           "           DOKLADY_Prejimka.MJ_Dodano , " & _
           "           DOKLADY_Polozky.Mnozstvi_Prijem, " & _
           "           DOKLADY_Polozky.ID_Produkt " & _
           "FROM       DOKLADY_Prejimka WITH (NOLOCK) " & _
           "           JOIN " & _
           "           DOKLADY_Polozky " & _
           "           ON DOKLADY_Polozky.ID=DOKLADY_Prejimka.ID_Polozka " & _
           "WHERE      DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad & _
           " AND            DOKLADY_Polozky.Cizi_Kod = @CiziKod"
            cmdMaster.Parameters.AddWithValue("@CiziKod", Trim(TxtCiziKod.Tag & ""))
            dtrMaster = cmdMaster.ExecuteReader

            ' Rows come in reader order, and the first one with MJ_Dodano below Mnozstvi_Prijem
            ' gets the increase. GoTo leaves the loop at once, so only one row is changed per
            ' call.
            While dtrMaster.Read
                iIDProduktMinicross = Val(dtrMaster("ID_Produkt"))
                If Val(dtrMaster("MJ_Dodano") & "") < Val(dtrMaster("Mnozstvi_Prijem") & "") Then
                    ' The new total is the stored delivered quantity plus the add amount. Example:
                    ' MJ_Dodano 1 and add 2 → 3 is written.
                    UpdateProtokol(CInt(dtrMaster("ID")), Val(dtrMaster("MJ_Dodano") & "") + nmMnozstviAdd.Value)
                    ' Records the change as a barcode adjustment for this protocol row, with only
                    ' the added amount, not the new total.
                    Prejimka.SaveDetails(CInt(dtrMaster("ID")), nmMnozstviAdd.Value, Prejimka.TypUpravyPrejimky.Barcode)
                    GoTo Ulozeno
                End If
            End While
            ' Reached only when every matching row is already fully delivered. The first row
            ' returned then takes the over-delivery.
            cmd.CommandText = _
           "SELECT        DOKLADY_Prejimka.ID, " & _
           "           DOKLADY_Prejimka.MJ_Dodano " & " " & _
           "FROM        DOKLADY_Prejimka WITH (NOLOCK) " & _
           "           JOIN " & _
           "           DOKLADY_Polozky " & _
           "           ON DOKLADY_Polozky.ID=DOKLADY_Prejimka.ID_Polozka " & _
           "WHERE      DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad & _
           " AND            DOKLADY_Polozky.Cizi_Kod = @CiziKod"
            cmd.Parameters.AddWithValue("@CiziKod", Trim(TxtCiziKod.Tag & ""))
            dtr = cmd.ExecuteReader

            If dtr.Read Then
                UpdateProtokol(CInt(dtr("ID")), Val(dtr("MJ_Dodano") & "") + nmMnozstviAdd.Value)
                Prejimka.SaveDetails(CInt(dtr("ID")), nmMnozstviAdd.Value, Prejimka.TypUpravyPrejimky.Barcode)
            Else
                ' No protocol row for this code: nothing is booked, and the displayed delivered
                ' quantity is not changed.
                Exit Sub
            End If

Ulozeno:
            ' The displayed delivered quantity is raised locally instead of re-queried; the change
            ' event then updates the difference.
            nmMnozstvi.Value += nmMnozstviAdd.Value
            ' Labels are printed only after a successful booking, and only when the checkbox is on
            ' (it is off and locked when the report-selection dialog is configured).
            If ChkTiskStitku.Checked Then PrintStitek()

        Catch Exp As Exception
            ErrorHandler.HandleErr(Exp, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(dtrMaster, cmdMaster)
            Database.Close(dtr, cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Prints stock labels for the current supplier code, using the first protocol row found for
    ''' it. Copies are 1 when the label settings ask for a single label, otherwise the add quantity.
    ''' </summary>
    Private Sub PrintStitek()
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim dtr As SqlDataReader = Nothing

        Try
            Dim NastaveniStitku As Produkty.Print.NastaveniSkladovyStitek
            Dim Printer As String = ""

            Dim ZeStitkuLzeTisknout As Boolean = False
            Dim Sql As String = ""
            Sql = "SELECT " & _
           "            DOKLADY_Prejimka.ID," & _
           "                    DOKLADY_Prejimka.ID_Doklad," & _
           "                    DOKLADY_Prejimka.ID_Polozka," & _
           "                    DOKLADY_Prejimka.ID_Produkt," & _
           "                    std_Produkty.Kod_Zbozi," & _
           "                    std_Produkty.Nazev_Polozky as Nazev," & _
           "                    DOKLADY_Polozky.Cizi_Kod" & _
           " FROM                std_Produkty" & _
           "                     RIGHT OUTER JOIN" & _
           "                     DOKLADY_Prejimka ON std_Produkty.ID = DOKLADY_Prejimka.ID_Produkt" & _
           "                    LEFT OUTER JOIN" & _
           "                     DOKLADY_Polozky ON DOKLADY_Prejimka.ID_Polozka = DOKLADY_Polozky.ID" & _
           " WHERE               DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad _
           & " AND DOKLADY_Polozky.Cizi_Kod = @CiziKod"

            cmd.CommandText = Sql
            cmd.Parameters.AddWithValue("@CiziKod", Trim(TxtCiziKod.Tag & ""))
            dtr = cmd.ExecuteReader

            ' Without a protocol row for the code, nothing is printed.
            If dtr.Read = True Then

                'Nejprve zjitime nastaveni stitku na sklad
                If Produkty.Print.GetNastaveniSkladovyStitek(Produkty.Produkt.GetID(Produkty.Produkt.IDSkupina(dtr("ID_Produkt")), iIDKontakt, True)).IDLabel > 0 Then

                    NastaveniStitku = Produkty.Print.GetNastaveniSkladovyStitek(Produkty.Produkt.GetID(Produkty.Produkt.IDSkupina(dtr("ID_Produkt")), iIDKontakt, True))
                Else
                    NastaveniStitku = Produkty.Print.GetDefaultNastaveniSkladovyStitek
                End If

                '--------------------------------------------------
                '   ziskame report
                '--------------------------------------------------

                Dim myReport As CrystalDecisions.CrystalReports.Engine.ReportDocument = Printing.IO.GetReport(NastaveniStitku.IDLabel)

                '--------------------------------------------------
                '  Otevreme export
                '--------------------------------------------------
                Dim TxtCiziKod As CrystalDecisions.CrystalReports.Engine.TextObject
                '--------------------------------------------------
                '   Zjistime ve formatu zda tam dany kod je
                '--------------------------------------------------
                Try
                    ' Indexing a missing report object throws, so a failed lookup of "Kod_Cizi"
                    ' marks the label as unusable for the local path.
                    TxtCiziKod = myReport.ReportDefinition.ReportObjects("Kod_Cizi")
                    ZeStitkuLzeTisknout = True

                Catch ex As Exception
                    ZeStitkuLzeTisknout = False

                End Try
                '--------------------------------------------------
                '  Zavreme report
                '--------------------------------------------------
                myReport.Close()
                myReport = Nothing

                ' Labels with a Kod_Cizi field are filled locally from product and group data.
                ' Other labels go to the generic print routine with the item ID.
                If ZeStitkuLzeTisknout = True Then


                    '--------------------------------------------------------------
                    '  Trideno 
                    '--------------------------------------------------------------
                    Dim ObsahStitku As New Printing.ObsahStitku
                    ' The contact ID is used as the stock ID when looking up the product and the
                    ' supplier abbreviation.
                    Dim iIDSklad As Integer = iIDKontakt
                    ' Item ID padded to ten digits, e.g. 42 → "0000000042".
                    Dim NewCode As String = dtr("ID_Polozka").ToString.PadLeft(10, "0")
                    Dim ZkratkaVyrobce As String = ""

                    Dim IDSkupina As Integer = Produkty.Produkt.IDSkupina(dtr("ID_Produkt"))
                    ' Product for the scanned item's group and this contact; its codes feed the
                    ' label.
                    Dim IDProdukt As Integer = Produkty.Produkt.GetID(IDSkupina, iIDSklad, True)

                    '--------------------------------------------------------------
                    '
                    ' Pokud neni v produktovem cisle vyuziv kod pouzijeme cizi pokud
                    ' ano tak produktove zmeni aby se pouzil
                    '
                    '--------------------------------------------------------------
                    If Not (Produkty.Produkt.KodProduktu(IDProdukt).Length = 10 And Produkty.Produkt.KodProduktu(IDProdukt).StartsWith("A")) Then
                        If Produkty.Produkt.CiziKodProduktu(IDProdukt).Length = 10 And Produkty.Produkt.CiziKodProduktu(IDProdukt).StartsWith("A") Then
                            '--------------------------------------------------------------
                            '   Cizi kod je kompatibilni z kodem produktu
                            '--------------------------------------------------------------
                            Produkty.Produkt.KodProduktu(IDProdukt) = Produkty.Produkt.CiziKodProduktu(IDProdukt)
                        End If
                    End If
                    ObsahStitku.KodSkupiny = Produkty.Skupina.KodSkupiny(IDSkupina)
                    ObsahStitku.Znacka = Produkty.Skupina.Znacka(IDSkupina)
                    ObsahStitku.KodProduktu = Produkty.Produkt.KodProduktu(IDProdukt)
                    ObsahStitku.KodProduktuDodavatel = Core.NETCore.Partneri.Partner.ZkratkaDodavatele(iIDSklad)
                    ' Barcode and its printed text both use the product code as it stands after
                    ' any replacement above.
                    ObsahStitku.BarCode = ObsahStitku.KodProduktu

                    ObsahStitku.BarCodeText = ObsahStitku.KodProduktu
                    ObsahStitku.Nazev = Produkty.Skupina.Nazev(IDSkupina, False, False)

                    ' The label date code is built from the date the delivery note was entered.
                    ObsahStitku.Datum = Printing.Print.GenerateLabelCode(Doklady.Prijate.DodaciList.DatumZavedeni(iIDDoklad))

                    ObsahStitku.Umisteni = Printing.Labels.GetUmisteni(IDProdukt)

                    ObsahStitku.KodCizi = dtr("Cizi_Kod") & ""
                    ' The supplier code is blanked when it equals the product code, so the same
                    ' value is not printed twice.
                    If Trim(ObsahStitku.KodCizi) = Trim(ObsahStitku.KodProduktu) Then
                        ObsahStitku.KodCizi = ""
                    End If

                    Dim dsSetting = Setting.SettingForPrint.DocumentSetting(NastaveniStitku.IDLabel)
                    ' Either one label, or one per unit just added.
                    If NastaveniStitku.Tisknout1ksStitku Then
                        Printing.Print.PrintStitekOnLocal(NastaveniStitku.IDLabel, dsSetting.Printer, 1, Translator.LocalizedString(1260), ObsahStitku, False)
                    Else
                        Printing.Print.PrintStitekOnLocal(NastaveniStitku.IDLabel, dsSetting.Printer, nmMnozstviAdd.Value, Translator.LocalizedString(1260), ObsahStitku, False)
                    End If
                Else
                    Printer = Setting.SettingForPrint.DocumentSetting(NastaveniStitku.IDLabel).Printer
                    '--------------------------------------------------------------
                    '   Tisk - provadi aktualni knihovna
                    '--------------------------------------------------------------
                    Dim dsSetting = Setting.SettingForPrint.DocumentSetting(NastaveniStitku.IDLabel)
                    ' The generic route receives the item ID, the session's stock, the current
                    ' user, the printer and the same copy count rule as the local route.
                    Printing.Print.Print(NastaveniStitku.IDLabel, dsSetting.DocName, Val(dtr("ID_Polozka") & ""), CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, "", "", "", CurrentConnection.mdCurrent.User.UserName, Printer, IIf(NastaveniStitku.Tisknout1ksStitku, 1, nmMnozstviAdd.Value), dsSetting.Quality, dsSetting.PaperSource, Core.Enums.PrinterUseTCPServer.NotSet)
                End If
            End If
        Catch Exp As Exception
            ErrorHandler.HandleErr(Exp, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(dtr, cmd)
        End Try
    End Sub

    '-------- Přejímací protokol
    Private Sub UpdateProtokol(ByVal ID As Integer, ByVal MJ As Double)
        ' Overwrites MJ_Dodano with the new total, not an increment. cSQLnum formats the number
        ' for SQL.
        Dim cmdU As New SqlClient.SqlCommand("UPDATE DOKLADY_Prejimka SET MJ_Dodano = " & Database.cSQLnum(MJ) & " WHERE ID=" & ID, Database.Connection)
        Try
            ' If the update fails, the exception goes on to UpdateMnozstvi's handler after the
            ' command is closed, and the refresh below is skipped.
            cmdU.ExecuteNonQuery()
        Finally
            Database.Close(cmdU)
        End Try

        ' Item results are recomputed from the changed protocol row before the grid is reloaded.
        Doklady.Prijate.Prejimka.RefreshItemResults(ID)

        ' Reloads the grid filtered to the current supplier code, so it shows the rows just
        ' changed.
        Prijem_Prejimka1.Nacist(Trim(TxtCiziKod.Tag & ""))

    End Sub

#Region "Texty a vysledky"
    ''' <summary>
    ''' Code not in the cross-reference: both fields get a crimson gradient.
    ''' </summary>
    Private Sub OnBarcodeNotInCross()
        TxtCiziKod.Appearance.BackColor2 = System.Drawing.Color.Crimson
        TxtCiziKod.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal

        TxtSkladCislo.Appearance.BackColor2 = System.Drawing.Color.Crimson
        TxtSkladCislo.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    End Sub

    ''' <summary>
    ''' Code known but not on this document: the supplier code field is green, the stock field
    ''' crimson.
    ''' </summary>
    Private Sub OnBarcodeNotInInvoice()
        TxtCiziKod.Appearance.BackColor2 = System.Drawing.Color.LightSeaGreen
        TxtCiziKod.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal

        TxtSkladCislo.Appearance.BackColor2 = System.Drawing.Color.Crimson
        TxtSkladCislo.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    End Sub

    ''' <summary>
    ''' Code found and on the document: both fields get a green gradient.
    ''' </summary>
    Private Sub OnBarcodeOK()
        TxtCiziKod.Appearance.BackColor2 = System.Drawing.Color.LightSeaGreen
        TxtCiziKod.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal

        TxtSkladCislo.Appearance.BackColor2 = System.Drawing.Color.LightSeaGreen
        TxtSkladCislo.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal

    End Sub

#End Region

    Private Sub nmMnozstvi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nmMnozstvi.KeyPress
        If Asc(e.KeyChar) = 13 Then

        End If
    End Sub
    ''' <summary>
    ''' Resets entry fields, the Tag and all quantities, and sets the add quantity back to 1. Focus
    ''' goes to the input of the active tab: "TBC" for barcodes, "TKD" for supplier codes. If the
    ''' active tab cannot be read, the barcode box gets focus.
    ''' </summary>
    Private Sub ClearFields()
        TxtCarKod.Text = ""
        TxtInputCiziKod.Text = ""
        nmMnozstviAdd.Value = 1

        TxtCiziKod.Text = ""
        TxtCiziKod.Tag = ""

        TxtSkladCislo.Text = ""
        nmMnozstvi.Value = 0
        nmMnozstviDoklad.Value = 0
        nmRozdil.Value = 0

        Try
            Select Case tbInput.ActiveTab.Key
                Case "TBC"
                    TxtCarKod.Focus()
                    TxtCarKod.SelectAll()
                Case "TKD"
                    TxtInputCiziKod.Focus()
                    TxtInputCiziKod.SelectAll()
            End Select
        Catch
            TxtCarKod.Focus()
            TxtCarKod.SelectAll()
        End Try

    End Sub
    ''' <summary>
    ''' Each time the form is activated, focus returns to the barcode box so a scanner can type
    ''' straight into it.
    ''' </summary>
    Private Sub Import_CarKod_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TxtCarKod.Focus()

    End Sub

    ''' <summary>
    ''' Opens the supplier settings of this document's contact at the default price entry section.
    ''' </summary>
    Private Sub BtnObchodni_Dodavatel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnObchodni_Dodavatel.Click
        Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(iIDKontakt, Core.NETCore.Partneri.UI.SupllierSection.DefaultPriceEntry)
    End Sub

    ''' <summary>
    ''' Difference is delivered minus ordered, e.g. delivered 3 and ordered 5 → -2.
    ''' </summary>
    Private Sub nmMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmMnozstvi.ValueChanged
        nmRozdil.Value = nmMnozstvi.Value - nmMnozstviDoklad.Value
    End Sub

    ''' <summary>
    ''' Recalculated when either side changes, so the difference stays right whichever field is set
    ''' first.
    ''' </summary>
    Private Sub nmMnozstviDoklad_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmMnozstviDoklad.ValueChanged
        nmRozdil.Value = nmMnozstvi.Value - nmMnozstviDoklad.Value
    End Sub

    ''' <summary>
    ''' Zero means delivered matches ordered (black); any other value, shortage or excess, is shown
    ''' in crimson.
    ''' </summary>
    Private Sub nmRozdil_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmRozdil.ValueChanged
        If nmRozdil.Value = 0 Then
            nmRozdil.Appearance.ForeColor = Color.Black
        Else
            nmRozdil.Appearance.ForeColor = Color.Crimson
        End If
    End Sub

    ''' <summary>
    ''' Manual mode unlocks the add quantity and OK button. The automatic modes lock both and fix
    ''' the add quantity at 1 or 2, which GetCodeInfo books right after each lookup. Focus then goes
    ''' back to the active tab's input.
    ''' </summary>
    Private Sub optRucni_Auto1_Auto2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optRucni.CheckedChanged, optAuto1.CheckedChanged, optAuto2.CheckedChanged
        If optRucni.Checked = True Then
            nmMnozstviAdd.Enabled = True
            BtnOK.Enabled = True
        ElseIf optAuto1.Checked = True Then
            nmMnozstviAdd.Enabled = False
            BtnOK.Enabled = False
            nmMnozstviAdd.Value = 1.0
        ElseIf optAuto2.Checked = True Then
            nmMnozstviAdd.Enabled = False
            BtnOK.Enabled = False
            nmMnozstviAdd.Value = 2.0

        End If

        'Zaostreni focus

        Try
            Select Case tbInput.ActiveTab.Key
                Case "TBC"
                    TxtCarKod.Focus()
                Case "TKD"
                    TxtInputCiziKod.Focus()
            End Select
        Catch
            TxtCarKod.Focus()
        End Try

    End Sub
    ''' <summary>
    ''' Focus follows the selected tab; the barcode box is the fallback when the tab cannot be read.
    ''' </summary>
    Private Sub tbInput_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbInput.SelectedTabChanged
        Try
            Select Case tbInput.ActiveTab.Key
                Case "TBC"
                    TxtCarKod.Focus()
                Case "TKD"
                    TxtInputCiziKod.Focus()
            End Select
        Catch
            TxtCarKod.Focus()
        End Try
    End Sub
End Class
