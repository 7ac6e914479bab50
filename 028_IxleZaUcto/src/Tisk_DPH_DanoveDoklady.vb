' A form that collects header data and a quarterly or monthly period for a report record, writes
' them to the database, and then prints or previews that record. The constructor allocates the
' record ID once, fills the address and compiler fields, and sets the period defaults. Print and
' BtnNahled_Click both call Ulozit first and continue only when bUlozeno is True. Ulozit deletes
' the record's item rows, rebuilds them through sp_UCTO_DPH_DanoveDoklady and then updates the
' header row. The same iID is later handed to the printing library.
Imports Core
Imports Core.NETCore
Imports Core.Printing
Imports Core.Printing.Enums
Imports Core.CoreOld
Imports Core.Setting
Imports Core.[Shared].Setting.Structures
Imports Core.Ciselniky
Imports Core.Setting.SettingForPrint

Public Class Tisk_DPH_DanoveDoklady

    ''' <summary>
    ''' Record ID shared by every save and print on this form. It stays -1 only until the
    ''' constructor assigns it, and each later Ulozit rewrites the same record instead of creating a
    ''' new one.
    ''' </summary>
    Private iID As Int32 = -1

    ''' <summary>
    ''' True when the last save of the report rows completed.
    ''' </summary>
    Private bUlozeno As Boolean = False

    ''' <summary>
    ''' The ID is allocated right after InitializeComponent, before any control is filled. The
    ''' address fields come from the seat address of the current session. CboOkec is loaded from
    ''' list 211001 using column 2, the same call BtnCisMesto_Click repeats.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        iID = NETCore.Database.NewID("UCTO_DPH_VYKAZ_DanoveDoklady")

        Dim TmpAdresa As Adresa = SettingForProvozovnyStrediskaSklady.AdresaSidla(CurrentConnection.mdCurrent.GetCurrentSessionInfo)

        TxtPO_Nazev1.Text = TmpAdresa.Nazev
        TxtMesto.Text = TmpAdresa.AdrMesto
        TxtUlice.Text = TmpAdresa.AdrUlice
        TxtPSC.Text = TmpAdresa.AdrPSC
        TxtStat.Text = TmpAdresa.AdrStat

        TxtSestavil.Text = CurrentConnection.mdCurrent.User.UserName


        'Kapitola Hlavní obchodní činnost
        NETCore.Ciselniky.Ciselnik.FillList(211001, CboOkec, 2, -1, False, " ", enums_CntrSortType.ZadnyTyp, enums_CntrSortOrder.Vzestupne)

        'Nastavení defaultních hodnot
        Nacist()

    End Sub

#Region "Metody"

    ''' <summary>
    ''' Preselects the quarter that MesicToCtvrtleti returns for the current month, plus the current
    ''' month and year, with years offered from 1990 to 2050. It then loads the documents of group
    ''' 73 with no document preselected (-1).
    ''' </summary>
    Private Sub Nacist()

        Periody.UI.SeznamCtvrtleti(CboCtvrtleti, Periody.UI.MesicToCtvrtleti(Now.Month), False)
        Periody.UI.SeznamRoku(CboRok_Ctvrtleti, 1990, 2050, Now.Year, False)
        Periody.UI.SeznamRoku(CboRok_Mesic, 1990, 2050, Now.Year, False)
        Periody.UI.SeznamMesicu(CboMesic, Now.Month, False, True)

        NacistTiskopisy(73, -1)

    End Sub

    ''' <summary>
    ''' Runs three statements on one command, in this order: delete item rows, run the stored
    ''' procedure, update the header. Because the delete comes first, saving the same iID twice
    ''' replaces its rows rather than adding to them.
    ''' </summary>
    Private Sub Ulozit()

        Dim SQL As New SqlClient.SqlCommand

        SQL.Connection = NETCore.Database.Connection
        ' Cleared before the Try, so any exception in the steps below leaves it False and blocks
        ' printing.
        bUlozeno = False

        Try
            'delete
            SQL.CommandText = "DELETE UCTO_DPH_VYKAZ_DanoveDoklady_Polozky where ID_Vykaz=" & iID
            SQL.ExecuteNonQuery()


            If OptCtvrtleti.Checked = True Then

                ' The second argument, 1, marks quarterly mode. The month combo and the quarter
                ' combo are both passed whichever mode is active, even though one of them is
                ' disabled.
                SQL.CommandText = "EXEC sp_UCTO_DPH_DanoveDoklady " & iID & ",1," & CboRok_Ctvrtleti.SelectedItem.DataValue & "," & CboMesic.SelectedItem.DataValue & "," & CboCtvrtleti.SelectedItem.DataValue & " "
                SQL.ExecuteNonQuery()

            ElseIf OptMesic.Checked = True Then

                'vyplnění řádek dle měsíců
                SQL.CommandText = "EXEC sp_UCTO_DPH_DanoveDoklady " & iID & ",2," & CboRok_Mesic.SelectedItem.DataValue & "," & CboMesic.SelectedItem.DataValue & "," & CboCtvrtleti.SelectedItem.DataValue & " "
                SQL.ExecuteNonQuery()

            End If

            'save
            SQL.CommandText = "UPDATE		UCTO_DPH_VYKAZ_DanoveDoklady " &
                                    "SET		ID_Uzivatel=" & CurrentConnection.mdCurrent.User.ID & ", "

            If OptCtvrtleti.Checked = True Then

                ' In quarterly mode Obdobi_Mesic is written as 0.
                SQL.CommandText &= "	Obdobi_Rok=" & CboRok_Ctvrtleti.SelectedItem.DataValue & ", " &
                                    "	Obdobi_Ctvrtleti=" & CboCtvrtleti.SelectedItem.DataValue & ", " &
                                    "	Obdobi_Mesic=" & 0 & ", "

            ElseIf OptMesic.Checked = True Then

                ' In monthly mode the quarter column is derived from the chosen month through
                ' MesicToCtvrtleti, so both period columns are filled.
                SQL.CommandText &= "	Obdobi_Rok=" & CboRok_Mesic.SelectedItem.DataValue & ", " &
                                    "	Obdobi_Ctvrtleti=" & Periody.UI.MesicToCtvrtleti(CInt(CboMesic.SelectedItem.DataValue)) & ", " &
                                    "	Obdobi_Mesic=" & CboMesic.SelectedItem.DataValue & ", "

            End If


            ' ID_TypObdobi uses the same 1/2 code that was sent to the stored procedure. If
            ' neither option is checked, no period columns are written but the type is still 2.
            SQL.CommandText &= "      Datum_Sestaveni=GetDate(), " &
                                    "      PravOsobaNazev1=@PravOsobaNazev1, " &
                                    "      PravOsobaNazev2=@PravOsobaNazev2, " &
                                    "      PravOsobaNazev3=@PravOsobaNazev3, " &
                                    "      FyzOsobaJmeno=@FyzOsobaJmeno, " &
                                    "      FyzOsobaPrijmeni=@FyzOsobaPrijmeni, " &
                                    "      FyzOsobaTitul=@FyzOsobaTitul, " &
                                    "      ADR_Mesto=@ADR_Mesto, " &
                                    "      ADR_Ulice=@ADR_Ulice, " &
                                    "      ADR_PSC=@ADR_PSC, " &
                                    "      ADR_Stat=@ADR_Stat, " &
                                    "      NazevFU=@NazevFU, " &
                                    "      OpravnenaOsoba_Jmeno=@OpravnenaOsoba_Jmeno, " &
                                    "      OpravnenaOsoba_Prijmeni=@OpravnenaOsoba_Prijmeni, " &
                                    "      OpravnenaOsoba_Postaveni=@OpravnenaOsoba_Postaveni, " &
                                    "      Osoba_Sestavil=@Osoba_Sestavil, " &
                                    "      Telefon=@Telefon, " &
                                    "      ID_TypObdobi=" & IIf(OptCtvrtleti.Checked = True, 1, 2) & ", " &
                                    "      HlavniCinnost=@HlavniCinnost " &
                                    ""

            SQL.CommandText &= "WHERE		ID=" & iID

            ' Every placeholder in the text above must have a parameter with a matching name.
            ' HlavniCinnost stores the displayed text of CboOkec, not its selected value.
            SQL.Parameters.AddWithValue("@PravOsobaNazev1", TxtPO_Nazev1.Text)
            SQL.Parameters.AddWithValue("@PravOsobaNazev2", TxtPO_Nazev2.Text)
            SQL.Parameters.AddWithValue("@PravOsobaNazev3", TxtPO_Nazev3.Text)
            SQL.Parameters.AddWithValue("@FyzOsobaJmeno", TxtFO_Jmeno.Text)
            SQL.Parameters.AddWithValue("@FyzOsobaPrijmeni", TxtFO_Prijmeni.Text)
            SQL.Parameters.AddWithValue("@FyzOsobaTitul", TxtFO_Titul.Text)
            SQL.Parameters.AddWithValue("@ADR_Mesto", TxtMesto.Text)
            SQL.Parameters.AddWithValue("@ADR_Ulice", TxtUlice.Text)
            SQL.Parameters.AddWithValue("@ADR_PSC", TxtPSC.Text)
            SQL.Parameters.AddWithValue("@ADR_Stat", TxtStat.Text)
            SQL.Parameters.AddWithValue("@NazevFU", TxtNazevFU.Text)
            SQL.Parameters.AddWithValue("@OpravnenaOsoba_Jmeno", TxtOpravnenaOsoba_Jmeno.Text)
            SQL.Parameters.AddWithValue("@OpravnenaOsoba_Prijmeni", TxtOpravnenaOsoba_Prijmeni.Text)
            SQL.Parameters.AddWithValue("@OpravnenaOsoba_Postaveni", TxtOpravnenaOsoba_Pozice.Text)
            SQL.Parameters.AddWithValue("@Osoba_Sestavil", TxtSestavil.Text)
            SQL.Parameters.AddWithValue("@Telefon", TxtTelefon.Text)
            SQL.Parameters.AddWithValue("@HlavniCinnost", CboOkec.Text)

            SQL.ExecuteNonQuery()
            bUlozeno = True

        Catch ex As Exception

            ' The error is reported here and not rethrown. Print and BtnNahled_Click check
            ' bUlozeno and do not print when saving failed.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        Finally

            ' Runs after both success and failure, so the command is closed on every path.
            NETCore.Database.Close(SQL)

        End Try

    End Sub

    ''' <summary>
    ''' Enables the year and period combos of the checked mode and disables the other pair. If
    ''' neither option is checked, nothing changes.
    ''' </summary>
    Private Sub SetTlacitka()

        If OptCtvrtleti.Checked = True Then

            CboRok_Ctvrtleti.Enabled = True
            CboCtvrtleti.Enabled = True

            CboRok_Mesic.Enabled = False
            CboMesic.Enabled = False

        ElseIf OptMesic.Checked = True Then

            CboRok_Ctvrtleti.Enabled = False
            CboCtvrtleti.Enabled = False

            CboRok_Mesic.Enabled = True
            CboMesic.Enabled = True

        End If

    End Sub

#End Region

#Region "Tisky"

    '----------------------------------------------------------------------------
    'Tiskopisy
    '----------------------------------------------------------------------------
    Public Sub NacistTiskopisy(ByVal IDSkupina As Integer, ByVal SelectedID As Integer)

        ' The outer Try swallows every failure, so a missing document group simply leaves the
        ' lists empty.
        Try

            Application.DoEvents()

            GetList_AvailableDocs(IDSkupina, CboDokument, SelectedID)

            Try

                ' Preselects the printer stored for the selected document. If there is no selected
                ' document or its setting cannot be read, the Catch reloads the printer list with
                ' no preselection.
                GetList_Printers(CboTiskarna, DocumentSetting(CInt(CboDokument.SelectedItem.DataValue)).Printer)
                Application.DoEvents()

            Catch

                GetList_Printers(CboTiskarna, "")
                Application.DoEvents()

            End Try

        Catch

        End Try

    End Sub

    ''' <summary>
    ''' The record is saved before printing so the report reads the rows just written for iID. The
    ''' current user name, the chosen printer and the copy count are passed along with it.
    ''' </summary>
    Public Sub Print()
        Ulozit()
        If Not bUlozeno Then Exit Sub
        Printing.Print.Print(CboDokument.SelectedItem.DataValue, "", iID, "", "", "", "", CurrentConnection.mdCurrent.User.UserName, CboTiskarna.SelectedItem.DataValue, nm_Kopie.Value, "", "", Core.Enums.PrinterUseTCPServer.Default)

    End Sub

#End Region

#Region "Události"

    Private Sub BtnNahled_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnNahled.Click
        Ulozit()
        If Not bUlozeno Then Exit Sub
        Try
            ' The preview uses the printer's display text, whereas Print uses its DataValue. A
            ' preview failure is shown to the user, not rethrown.
            Printing.Print.NahledTisk(CboDokument.SelectedItem.DataValue, iID, "", "", "", "", CboTiskarna.SelectedItem.DisplayText, QryType.Nahled, "")
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub BtnTisk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnTisk.Click
        Print()
    End Sub

    ''' <summary>
    ''' With no documents available, the document combo and the settings button are disabled.
    ''' Otherwise the stored copy count and printer for the selected document are applied. Any
    ''' exception is ignored.
    ''' </summary>
    Private Sub CboDokument_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CboDokument.ValueChanged
        Try
            If CboDokument.Items.Count = 0 Then
                CboDokument.Enabled = False
                BtnSeting.Enabled = False
            Else
                CboDokument.Enabled = True
                BtnSeting.Enabled = True
                Dim Nastaveni As PrintDocumentSetting = DocumentSetting(CboDokument.SelectedItem.DataValue)
                nm_Kopie.Value = Nastaveni.Copies
                Set_Printer(Nastaveni.Printer)
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Selects the first printer whose display text exactly matches the given name. When nothing
    ''' matches, the current selection is left as it was.
    ''' </summary>
    Private Sub Set_Printer(ByVal Printer As String)
        Dim i As Integer
        Try
            For i = 0 To CboTiskarna.Items.Count - 1
                If CboTiskarna.Items(i).DisplayText = Printer Then
                    CboTiskarna.SelectedIndex = i
                    Exit For
                End If
            Next
        Catch

        End Try
    End Sub

    Private Sub BtnSeting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnSeting.Click
        EditReportSeting(CboDokument.SelectedItem.DataValue)
    End Sub

    ''' <summary>
    ''' Closes the form with Cancel and without saving.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Both option handlers route to SetTlacitka, so the combo states follow whichever option is
    ''' checked.
    ''' </summary>
    Private Sub OptCtvrtleti_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptCtvrtleti.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub OptMesic_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles OptMesic.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub BtnCisMesto_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnCisMesto.Click

        ' Opens the picker for list 211001. A cn_ID of -1 means nothing was chosen, and then
        ' CboOkec is left untouched.
        Dim odpoved As structure_CntrResponse = Ciselnik.GetCiselnik(211001, 1, Nothing, "")

        If odpoved.cn_ID <> -1 Then

            ' The list is refilled with the same arguments as in the constructor before the chosen
            ' cn_Value_2 is put into its text.
            NETCore.Ciselniky.Ciselnik.FillList(211001, CboOkec, 2, -1, False, " ", enums_CntrSortType.ZadnyTyp, enums_CntrSortOrder.Vzestupne)

            CboOkec.Text = odpoved.cn_Value_2

        End If

    End Sub

#End Region


End Class
