' Holds one bank statement: header fields (account, currency, period, opening and closing
' balances, debit and credit turnovers and their item counts) plus the collection of its line
' items. The file-and-format constructor picks a BankParser pair: the header parser fills this
' object, and only if it does not return Chyba does the item parser fill Polozky. Validate checks
' the header and compares the declared item counts with the parsed items. SaveToDB then writes the
' header to the row whose ID comes from NewID and hands that ID to SavePolozky, which stores each
' item through SavePolozka unless SavePolozkyTest finds it already stored. Failures are passed to
' ErrorHandler and reported as -1, and skipped duplicates are reported through the ErrorText
' event.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface

Public Class Vypis
    ''' <summary>
    ''' Raised by SavePolozky once for every item skipped as already stored, with the 1-based item
    ''' number, the bank reference and the account in a Czech message; failures do not use this
    ''' event.
    ''' </summary>
    Public Event ErrorText(text As String)
    ''' <summary>
    ''' Path of the parsed file, written to the Soubor column by SaveToDB; SaveToDBTest is the
    ''' shared check for whether a path is already stored.
    ''' </summary>
    Public iSouborVypisu As String = ""
    ''' <summary>
    ''' Stays None when a constructor without a format is used, and then no parsing happens.
    ''' </summary>
    Public iFiltr As e_Banky = e_Banky.None
    Public iUcetCislo As String = ""
    Public iUcetNazev As String = ""
    ''' <summary>
    ''' Both Validate and SaveToDB read Mena.ID, so a parser must assign a currency before either is
    ''' called.
    ''' </summary>
    Public iMena As NETCore.WorldRegions.Currency.CurrencyInfo
    ''' <summary>
    ''' New DateTime is DateTime.MinValue, which Validate rejects, so a parser that never sets the
    ''' start date makes validation fail.
    ''' </summary>
    Public iDatumPocatek As New DateTime
    Public iDatumKonec As New DateTime
    Public iZustatekPocatek As Double = 0
    ''' <summary>
    ''' Sign strings for the balances, kept apart from the Double values and cut to 3 characters
    ''' when saved.
    ''' </summary>
    Public iZustatekPocatekZnak As String = ""
    Public iZustatekKonec As Double = 0
    Public iZustatekKonecZnak As String = ""
    Public iObratDebet As Double = 0
    Public iObratKredit As Double = 0
    ''' <summary>
    ''' Validate requires the debit count plus the credit count to equal Polozky.Pocet.
    ''' </summary>
    Public iObratDebetPocetPolozek As Integer = 0
    Public iObratKreditPocetPolozek As Integer = 0
    Public iZustatek As Double = 0
    Public iIBAN As String = 0
    Public iSwift As String = 0
    Public iReferencePrikazu As String = ""
    ''' <summary>
    ''' Item parsers receive this collection through the Polozky property and add the statement
    ''' lines to it.
    ''' </summary>
    Private iPolozky As New Polozky

    ''' <summary>
    ''' Result codes of Validate, which checks start date, end date, account, currency and item
    ''' count in that order and returns the first failure.
    ''' </summary>
    Enum e_Validate
        OK = 1
        HlavickaObsahujeChyby_DatumZacatek = 2
        HlavickaObsahujeChyby_DatumKonec = 3
        HlavickaObsahujeChyby_CisloUctu = 4
        HlavickaObsahujeChyby_Mena = 5
        NesouhlasiPocetPolozek = 99
        Cislo_Uctu_Neni_Evidovano_v_Licenci = 88
    End Enum

    ''' <summary>
    ''' Fills the combo with the selectable formats, each item's DataValue being the e_Banky value
    ''' the constructor switches on, then selects the requested one.
    ''' </summary>
    Public Shared Sub LoadFilters(cBox As Infragistics.Win.UltraWinEditors.UltraComboEditor, Optional SelectedFilter As e_Banky = e_Banky.None)
        cBox.Items.Clear()
        cBox.Items.Add(e_Banky.CitiBank_CZ_csv_ver0, "CitiBank CZ : csv_ver0")
        cBox.Items.Add(e_Banky.CitiBank_CZ_csv_ver1, "CitiBank CZ : csv_ver1")
        cBox.Items.Add(e_Banky.CitiBank_CZ_csv_ver2, "CitiBank CZ : csv_ver2")
        cBox.Items.Add(e_Banky.CitiBank_SK_txt_Ver0, "CitiBank SK : txt_Ver0")
        cBox.Items.Add(e_Banky.CitiBank_SK_csv_Ver0, "CitiBank SK_: csv_Ver0")
        cBox.Items.Add(e_Banky.CSOB_CZ_slk_Ver0, "CSOB CZ : slk_Ver0")
        cBox.Items.Add(e_Banky.CSOB_CZ_GPC_Ver0, "CSOB CZ : GPC_Ver0")
        cBox.Items.Add(e_Banky.CSOB_CZ_GPC_Ver2, "CSOB CZ : GPC_Ver2")
        cBox.Items.Add(e_Banky.CSOB_SK_Business_Ver0, "CSOB SK : BB_Ver0")
        cBox.Items.Add(e_Banky.CSOB_SK_SEPA, "CSOB SK : Sepa (xml)")
        cBox.Items.Add(e_Banky.CS_ABO_GPC, "Česká spořitelna : ABO GPC")
        cBox.Items.Add(e_Banky.E_Banka_ABO_GPC, "E-Banka : ABO_GPC")
        cBox.Items.Add(e_Banky.KomercniBanka_ABO_GPC, "Komerční Banka : ABO_GPC")
        cBox.Items.Add(e_Banky.UniCredit_SK_ABO_GPC, "UniCredit SK : ABO GPC")
        cBox.Items.Add(e_Banky.VUB_ABO_GPC, "VÚB banka SK : ABO GPC")
        cBox.Items.Add(e_Banky.TATRA_SEPA, "Tatra banka SK : Sepa (xml)")
        cBox.Items.Add(e_Banky.FIO_GPC, "Fio banka : ABO_GPC")
        cBox.Items.Add(e_Banky.BKS_MT940_STA, "BKS bank : MT940_STA")
        cBox.Items.Add(e_Banky.BNP_PL_CSV, "Bank BGŻ BNP Paribas S.A : CSV")

        'We select the requested filter
        For f As Integer = 0 To cBox.Items.Count - 1
            ' The first item whose DataValue equals SelectedFilter is selected, and Exit Sub skips
            ' the fallback below. With the default None no item matches, so the loop ends and the
            ' first entry is selected.
            If cBox.Items.Item(f).DataValue = SelectedFilter Then
                cBox.SelectedIndex = f
                Exit Sub
            End If
        Next
        'else If the filter is not on the list we select the first item
        If cBox.Items.Count > 0 Then cBox.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Leaves every field at its initial value and parses nothing; callers fill the properties
    ''' themselves.
    ''' </summary>
    Public Sub New()

    End Sub
    Public Sub New(ByVal IDVypis As Integer)

    End Sub
    ''' <summary>
    ''' Each case parses the header first, passing Me so the parser fills this object's fields, and
    ''' parses the items into Me.Polozky only afterwards. A Filtr value with no case, such as None,
    ''' leaves the object unparsed and raises no error.
    ''' </summary>
    Public Sub New(ByVal SouborVypisu As String, Filtr As e_Banky)
        iSouborVypisu = SouborVypisu
        iFiltr = Filtr

        Select Case Filtr
            Case e_Banky.CitiBank_CZ_csv_ver0
                ' Only the Chyba result stops item parsing; any other return code from the header
                ' parser still lets the items be read.
                If BankParser.GetVypis_CitiBank_CZ_csv_Ver0(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_CitiBank_CZ_csv_Ver0(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.CitiBank_CZ_csv_ver1
                If BankParser.GetVypis_CitiBank_CZ_csv_Ver1(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_CitiBank_CZ_csv_Ver1(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.CitiBank_CZ_csv_ver2
                If BankParser.GetVypis_CitiBank_CZ_csv_Ver2(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_CitiBank_CZ_csv_Ver2(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.CitiBank_SK_txt_Ver0
                If BankParser.GetVypis_CitiBank_SK_txt_Ver0(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_CitiBank_SK_txt_Ver0(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.CitiBank_SK_csv_Ver0
                If BankParser.GetVypis_CitiBank_SK_csv_Ver0(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_CitiBank_SK_csv_Ver0(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.CSOB_CZ_slk_Ver0
                If BankParser.GetVypis_CSOB_CZ_slk_Ver_0(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_CSOB_CZ_slk_Ver_0(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.CSOB_CZ_GPC_Ver0
                If BankParser.GetVypis_CSOB_CZ_GPC_Ver_0(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_CSOB_CZ_GPC_Ver_0(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.CSOB_CZ_GPC_Ver2
                If BankParser.GetVypis_CSOB_CZ_GPC_Ver_2(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_CSOB_CZ_GPC_Ver_2(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.CSOB_SK_Business_Ver0
                If BankParser.GetVypis_CSOB_SK_Business_Ver_0(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_CSOB_SK_Business_Ver_0(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.CSOB_SK_SEPA
                If BankParser.GetVypis_CSOB_SK_SEPA_XML(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_CSOB_SK_SEPA_XML(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.E_Banka_ABO_GPC
                If BankParser.GetVypis_EBANKA_ABO_GPC(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_EBANKA_ABO_GPC(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.UniCredit_SK_ABO_GPC
                If BankParser.GetVypis_UNICREDIT_SK__ABO_GPC(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_UNICREDIT_SK__ABO_GPC(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.KomercniBanka_BEST
                If BankParser.GetVypis_KB_BEST(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_KB_BEST(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.KomercniBanka_ABO_GPC
                ' Sets the shared ImportWizard.IsKB flag before parsing; SavePolozkyTest reads it
                ' later to compare amounts, and nothing in this class clears it.
                ImportWizard.IsKB = True
                If BankParser.GetVypis_KB_ABO_GPC(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_KB_ABO_GPC(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.CS_ABO_GPC
                If BankParser.GetVypis_CS_ABO_GPC(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_CS_ABO_GPC(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.VUB_ABO_GPC
                ' The shared ImportWizard.IsVUB flag makes SavePolozkyTest report every item as
                ' new, so no duplicate check happens for this format while the flag stays True.
                ImportWizard.IsVUB = True
                If BankParser.GetVypis_VUB_SK_ABO_GPC(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_VUB_SK_ABO_GPC(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.TATRA_SEPA
                If BankParser.GetVypis_TATRA_SK_SEPA_XML(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_TATRA_SK_SEPA_XML(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.FIO_GPC
                If BankParser.GetVypis_FIO_ABO_GPC(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_FIO_ABO_GPC(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.BKS_MT940_STA
                If BankParser.GetVypis_BKS_MT940_STA(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_BKS_MT940_STA(SouborVypisu, Me.Polozky, Me)
                End If
            Case e_Banky.BNP_PL_CSV
                If BankParser.GetVypis_BNP_CSV(SouborVypisu, Me) <> BankParser.ErrRetCode.Chyba Then
                    BankParser.GetPolozky_BNP_CSV(SouborVypisu, Me.Polozky, Me)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Returns True when at least one BANKA_Vypisy row has a Soubor that matches the given path
    ''' under LIKE, so % or _ inside the path act as wildcards. A Nothing path is sent as an empty
    ''' string. If the query throws, the error goes to ErrorHandler and the function returns the
    ''' default False.
    ''' </summary>
    Public Shared Function SaveToDBTest(SouborVypisu As String) As Boolean
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim dr As SqlDataReader = Nothing

        Try
            cmd.CommandText = "SELECT ID from BANKA_Vypisy WITH (NOLOCK) WHERE Soubor like @Soubor "
            cmd.Parameters.AddWithValue("@Soubor", If(SouborVypisu, ""))
            dr = cmd.ExecuteReader
            ' Only whether a first row exists matters; its ID is not read.
            If dr.Read Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on every path, including both early Returns, so the reader and command are
            ' always passed to Close.
            Close(dr, cmd)
        End Try
    End Function

    ''' <summary>
    ''' Writes the header to the row with the ID that NewID returns, then saves the items under that
    ''' ID. Returns the new ID, or -1 if either the header or any item fails. A header that was
    ''' written stays in the table when saving its items fails afterwards.
    ''' </summary>
    Public Function SaveToDB() As Integer
        Dim cmd As New SqlCommand
        cmd.Connection = Connection
        Dim NewIDVypis As Integer

        Try
            NewIDVypis = NewID("BANKA_Vypisy")

            ' Text values go through CorrectSQLString with each column's length limit, dates
            ' through cSQLDat and amounts through cSQLnum; the import time comes from the server's
            ' getdate().
            cmd.CommandText = "UPDATE BANKA_Vypisy" & _
                                " SET CisloUctu='" & CorrectSQLString(Me.UcetCislo, 50) & "', " & _
                                "NazevUctu='" & CorrectSQLString(Me.UcetNazev, 50) & "', " & _
                                "ID_Mena=" & Me.Mena.ID & "," & _
                                " Datum_Pocatek=" & cSQLDat(Me.DatumPocatek) & "," & _
                                " Datum_Konec=" & cSQLDat(Me.DatumKonec) & "," & _
                                " Zustatek_Pocatek=" & cSQLnum(Me.ZustatekPocatek) & "," & _
                                " Zustatek_Konec=" & cSQLnum(Me.ZustatekKonec) & "," & _
                                " Zustatek_Pocatek_Znak='" & CorrectSQLString(Me.ZustatekPocatekZnak, 3) & "'," & _
                                " Zustatek_Konec_Znak='" & CorrectSQLString(Me.ZustatekKonecZnak, 3) & "'," & _
                                " Obrat_Debet=" & cSQLnum(Me.ObratDebet) & "," & _
                                " Obrat_Kredit=" & cSQLnum(Me.ObratKredit) & "," & _
                                " Pocet_Debet_Polozek=" & Me.ObratDebetPocetPolozek & "," & _
                                " Pocet_Kredit_Polozek=" & Me.ObratKreditPocetPolozek & "," & _
                                " Zustatek=" & cSQLnum(Me.Zustatek) & "," & _
                                " Datum_Importu=getdate(), " & _
                                "Soubor='" & CorrectSQLString(Me.iSouborVypisu, 1500) & "'," & _
                                "IBAN='" & CorrectSQLString(Me.IBAN, 30) & "', " & _
                                "Swift='" & CorrectSQLString(Me.Swift, 11) & "' " & _
                                "WHERE ID = " & NewIDVypis
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' The Return still runs the Finally block, so the command is closed before -1 reaches
            ' the caller.
            NewIDVypis = -1
            Return NewIDVypis
        Finally
            Close(cmd)
        End Try

        'Now that we know the ID of the banking statement we save the items of the statement
        If SavePolozky(NewIDVypis) = -1 Then Return -1
        Return NewIDVypis
    End Function

    ''' <summary>
    ''' Decides whether an item is already stored: a row must match the bank reference under LIKE,
    ''' contain the digits of both the account and the counterparty account, fall on the same due
    ''' date (00:00:00 to 23:59:59) and have the same transaction type. With IsKB the first match
    ''' also needs an equal rounded amount.
    ''' </summary>
    Private Function SavePolozkyTest(Ucet As String, Protiucet As String, Reference As String, Datum As Date, Castka As Double, IDTypTransakce As Integer, pol As Polozka) As Boolean
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Dim dr As SqlDataReader = Nothing
        Dim Trvalka As Double
        Try
            ' With the IsVUB flag set the check is skipped entirely and every item is treated as
            ' new.
            If ImportWizard.IsVUB = True Then
                Return False
            End If
            If ImportWizard.IsKB = True Then
                ' Account numbers are reduced by ExtractNumbers and matched as substrings, with %
                ' on both sides, against the stored columns.
                cmd.CommandText = "SELECT Castka from BANKA_Vypisy_Polozky WITH (NOLOCK) WHERE " & _
                "     RefCisloiBanky like @Reference AND " & _
                "           CisloUctu like '%" & Core.Utils.UtilsString.ExtractNumbers(Ucet, False) & "%' AND " & _
                "           ZaklCisloUctuProtistrany like '%" & Core.Utils.UtilsString.ExtractNumbers(Protiucet, False) & "%' AND " & _
                "           Datum_Splatnost>='" & Format(Datum, "dd.MM.yyyy") & " 00:00:00' AND " & _
                "           Datum_Splatnost<='" & Format(Datum, "dd.MM.yyyy") & " 23:59:59'  AND " & _
                "           ID_TypTransakce=" & IDTypTransakce & " "
                cmd.Parameters.AddWithValue("@Reference", If(Reference, ""))
                dr = cmd.ExecuteReader
                If dr.Read Then
                    ' Appending an empty string turns a NULL amount into "", which Val reads as 0.
                    ' The stored amount is rounded and made positive, while the item amount is
                    ' only rounded: stored -1234.56 gives 1235, so item 1234.6 matches (True) and
                    ' item -1234.6, which rounds to -1235, does not.
                    Trvalka = Math.Abs(Math.Round(Val(dr!Castka & ""), 0))
                    If Math.Round(pol.Castka, 0) = Trvalka Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If
            Else
                ' Outside the IsKB case any row that matches the criteria counts as a duplicate,
                ' whatever its amount.
                cmd.CommandText = "SELECT ID from BANKA_Vypisy_Polozky WITH (NOLOCK) WHERE " & _
               "     RefCisloiBanky like @Reference AND " & _
               "           CisloUctu like '%" & Core.Utils.UtilsString.ExtractNumbers(Ucet, False) & "%' AND " & _
               "           ZaklCisloUctuProtistrany like '%" & Core.Utils.UtilsString.ExtractNumbers(Protiucet, False) & "%' AND " & _
               "           Datum_Splatnost>='" & Format(Datum, "dd.MM.yyyy") & " 00:00:00' AND " & _
               "           Datum_Splatnost<='" & Format(Datum, "dd.MM.yyyy") & " 23:59:59'  AND " & _
               "           ID_TypTransakce=" & IDTypTransakce & " "
                cmd.Parameters.AddWithValue("@Reference", If(Reference, ""))
                dr = cmd.ExecuteReader
                If dr.Read Then
                    Return True
                Else
                    Return False
                End If
            End If

        Finally
            Close(dr, cmd)
        End Try
    End Function
    ''' <summary>
    ''' Saves every item not already stored; returns 0 when the loop finishes and -1 at the first
    ''' failure. Items saved before a failure stay in the table.
    ''' </summary>
    Private Function SavePolozky(IDVypis As Integer) As Integer
        Dim TestIndex As Integer
        Dim RS As New ADODB.Recordset
        ' The result starts at -1 so that any exit before the end of the loop reports failure.
        SavePolozky = -1
        For TestIndex = 0 To Me.Polozky.Pocet - 1
            Try
                ' False from the duplicate check means the item is new and is written; True only
                ' raises ErrorText and moves on, which does not count as a failure.
                If SavePolozkyTest(Me.Polozky.Item(TestIndex).UcetCislo, Me.Polozky.Item(TestIndex).UcetProtistranaCislo, Me.Polozky.Item(TestIndex).ReferenceBanky, Me.Polozky.Item(TestIndex).DatumSplatnost, Me.Polozky.Item(TestIndex).Castka, Me.Polozky.Item(TestIndex).IDTypTransakce, Polozky.Item(TestIndex)) = False Then
                    If SavePolozka(Me.Polozky.Item(TestIndex), IDVypis) = -1 Then Return -1
                Else
                    'There already is an item in the database for this line in the banking statement
                    RaiseEvent ErrorText(CStr(TestIndex + 1) & ". Položka s referencí : " & Me.Polozky.Item(TestIndex).ReferenceBanky & " na účtu : " & Me.Polozky.Item(TestIndex).UcetCislo & " již existuje a nebude importována.")
                End If
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Return -1
            End Try
            'Raise progress event to update progressbar
            MainForm.GetNew.RaiseProgress(Me.Polozky.Pocet, TestIndex, "Ukládání položek výpisu...")
        Next
        MainForm.GetNew.RaiseProgress()
        SavePolozky = 0
    End Function
    ''' <summary>
    ''' Like SaveToDB, takes an ID from NewID and then fills that row with an UPDATE. Returns -1 on
    ''' failure; on success the return value is never assigned, so the Integer default 0 is
    ''' returned, which SavePolozky accepts because it checks only for -1.
    ''' </summary>
    Private Function SavePolozka(Item As Polozka, IDVypis As Integer) As Integer
        Dim cmd As New SqlCommand
        cmd.Connection = Connection
        Dim NewIDPolozka As Integer

        Try
            NewIDPolozka = NewID("BANKA_Vypisy_Polozky")

            ' For a debit accounting code the amount is stored as minus its absolute value, so 250
            ' and -250 both become -250, while credits keep their sign. The numeric counterparty
            ' column gets 0 when the account contains any letter, otherwise its digits:
            ' "19-2000145399" becomes 192000145399. PopisZarazeni is filled from DetailyPlatby_1,
            ' and ID_Kontakt comes from a contains-search on the counterparty account.
            cmd.CommandText = "UPDATE BANKA_Vypisy_Polozky SET " & _
            "ID_Vypis=" & IDVypis & ", " & _
            "ID_TypTransakce=" & Item.IDTypTransakce & ", " & _
            "ID_UcetniKod=" & CInt(Item.IDUcetniKod) & ", " & _
            "ID_Mena=" & Item.Mena.ID & ", " & _
            "ID_TypUveru=" & CInt(Item.IDTypUveru) & ", " & _
            "CisloUctu='" & CorrectSQLString(Item.UcetCislo, 80) & "', " & _
            "RefCisloPrikazu='" & CorrectSQLString(Item.ReferencePrikazu, 80) & "', " & _
            "RefCisloiBanky='" & CorrectSQLString(Item.ReferenceBanky, 80) & "', " & _
            "Datum_Splatnost=" & cSQLDat(Item.DatumSplatnost) & ", " & _
            "Castka=" & cSQLnum(IIf(Item.IDUcetniKod = Polozka.UcetniKod.Debet, Math.Abs(Item.Castka) * -1, Item.Castka)) & ", " & _
            "PredCisloUctuProtistrany='" & CorrectSQLString(Item.UctuProtistranaPredcisli, 70) & "', " & _
            "ZaklCisloUctuProtistrany='" & CorrectSQLString(Item.UcetProtistranaCislo, 70) & "', " & _
            "ZaklCisloUctuProtistrany_Cislo=" & cSQLnum(Val(GetOnlyNumbers(IIf(ContainsLetters(Item.UcetProtistranaCislo), "0", Item.UcetProtistranaCislo))), 0) & ", " & _
            "KodBankyProtistrany='" & CorrectSQLString(Item.UcetProtistranaKodBanky, 50) & "', " & _
            "KonstSymbol='" & CorrectSQLString(Item.SymbolKonstantni, 18) & "', " & _
            "VarSymbol='" & CorrectSQLString(Item.SymbolVariabilni, 18) & "', " & _
            "SpecSymbol='" & CorrectSQLString(Item.SymbolSpecificky, 18) & "', " & _
            "NazevPlatce='" & CorrectSQLString(Item.NazevPlatce, 50) & "', " & _
            "ZpravaPrijemce_1='" & CorrectSQLString(Item.ZpravaPrijemci_1, 250) & "', " & _
            "ZpravaPrijemce_2='" & CorrectSQLString(Item.ZpravaPrijemci_2, 250) & "', " & _
            "ZpravaPrijemce_3='" & CorrectSQLString(Item.ZpravaPrijemci_3, 250) & "', " & _
            "ZpravaPrijemce_4='" & CorrectSQLString(Item.ZpravaPrijemci_4, 250) & "', " & _
            "CisloUctuProtistrany='" & CorrectSQLString(Item.UcetProtistranaCislo, 50) & "', " & _
            "NazevAdresaPlatce_1='" & CorrectSQLString(Item.NazevAdresaPlatce_1, 200) & "', " & _
            "NazevAdresaPlatce_2='" & CorrectSQLString(Item.NazevAdresaPlatce_2, 200) & "', " & _
            "NazevAdresaPlatce_3='" & CorrectSQLString(Item.NazevAdresaPlatce_3, 200) & "', " & _
            "NazevAdresaPlatce_4='" & CorrectSQLString(Item.NazevAdresaPlatce_4, 200) & "', " & _
            "NazevAdresaBankyPlatce_1='" & CorrectSQLString(Item.NazevAdresaBankyPlatce_1, 200) & "', " & _
            "NazevAdresaBankyPlatce_2='" & CorrectSQLString(Item.NazevAdresaBankyPlatce_2, 200) & "', " & _
            "NazevAdresaBankyPlatce_3='" & CorrectSQLString(Item.NazevAdresaBankyPlatce_3, 200) & "', " & _
            "NazevAdresaBankyPlatce_4='" & CorrectSQLString(Item.NazevAdresaBankyPlatce_4, 200) & "', " & _
            "DetailyPlatby_1='" & CorrectSQLString(Item.DetailyPlatby_1, 200) & "', " & _
            "DetailyPlatby_2='" & CorrectSQLString(Item.DetailyPlatby_2, 200) & "', " & _
            "DetailyPlatby_3='" & CorrectSQLString(Item.DetailyPlatby_3, 200) & "', " & _
            "DetailyPlatby_4='" & CorrectSQLString(Item.DetailyPlatby_4, 200) & "', " & _
            "PopisZarazeni='" & CorrectSQLString(Item.DetailyPlatby_1, 200) & "', " & _
            "Poplatky=" & cSQLnum(Item.Poplatky) & ", " & _
            "ID_Avizo=" & CInt(Item.IDTypAviza) & ", " & _
            "PlatebniTitul='" & CorrectSQLString(Item.PlatebniTitul, 50) & "' , " & _
            "Kurz=" & cSQLnum(Item.Kurz) & ", " & _
            "CastkaVeMenePlatby=" & cSQLnum(IIf(Item.IDUcetniKod = Polozka.UcetniKod.Debet, Item.CastkaVeMenePlatby * -1, Item.CastkaVeMenePlatby)) & ", " & _
            "CisloUveru='" & CorrectSQLString(Item.CisloUveru, 50) & "', " & _
            "CisloTD='" & CorrectSQLString(Item.CisloTD, 50) & "', " & _
            "PocetDniTD=" & Val(Item.PocetDniTD) & ", " & _
            "UrokovaSazba=" & cSysnum(Item.UrokovaSazba) & ", " & _
            "IBAN='" & CorrectSQLString(Item.IBAN, 30) & "', " & _
            "IBANProtistrana='" & CorrectSQLString(Item.IBANProtistrana, 30) & "', " & _
            "Swift='" & CorrectSQLString(Item.Swift, 11) & "', " & _
            "SwiftProtistrana='" & CorrectSQLString(Item.SwiftProtistrana, 11) & "', " & _
            "ID_Kontakt=" & NETCore.Partneri.Partner.SearchByBankAccount(Item.UcetProtistranaCislo.ToString, Core.Enums.MetodaHledani.Obsahuje) & " " & _
            "WHERE ID=" & NewIDPolozka
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' Sets -1 for the caller; Finally still closes the command.
            SavePolozka = -1
        Finally
            Close(cmd)
        End Try
    End Function

    ''' <summary>
    ''' Keeps only the characters for which Char.IsDigit is True, in their order: "12-34/0100" gives
    ''' "12340100". Input with no digits gives "", which Val in SavePolozka reads as 0.
    ''' </summary>
    Private Function GetOnlyNumbers(ByVal input As String) As String
        Dim result As String = ""
        For Each ch As Char In input
            If Char.IsDigit(ch) Then result &= ch
        Next
        Return result
    End Function
    ''' <summary>
    ''' Returns True at the first letter. Returning Nothing from a Boolean function yields False, so
    ''' an empty string or a string without letters gives False.
    ''' </summary>
    Private Function ContainsLetters(ByVal Input As String) As Boolean
        For Each ch As Char In Input
            If Char.IsLetter(ch) Then Return True
        Next
        Return Nothing
    End Function

    Public Property UcetCislo() As String
        Get
            Return iUcetCislo
        End Get
        Set(ByVal value As String)
            iUcetCislo = value
        End Set
    End Property

    Public Property UcetNazev() As String
        Get
            Return iUcetNazev
        End Get
        Set(ByVal value As String)
            iUcetNazev = value
        End Set
    End Property
    Public Property Mena() As NETCore.WorldRegions.Currency.CurrencyInfo
        Get
            Return iMena
        End Get
        Set(ByVal value As NETCore.WorldRegions.Currency.CurrencyInfo)
            iMena = value
        End Set
    End Property
    Public Property DatumPocatek() As Date
        Get
            Return iDatumPocatek
        End Get
        Set(ByVal value As Date)
            iDatumPocatek = value
        End Set
    End Property
    Public Property DatumKonec() As Date
        Get
            Return iDatumKonec
        End Get
        Set(ByVal value As Date)
            iDatumKonec = value
        End Set
    End Property
    Public Property ZustatekPocatek() As Double
        Get
            Return iZustatekPocatek
        End Get
        Set(ByVal value As Double)
            iZustatekPocatek = value
        End Set
    End Property
    Public Property ZustatekKonec() As Double
        Get
            Return iZustatekKonec
        End Get
        Set(ByVal value As Double)
            iZustatekKonec = value
        End Set
    End Property
    Public Property ZustatekPocatekZnak() As String
        Get
            Return iZustatekPocatekZnak
        End Get
        Set(ByVal value As String)
            iZustatekPocatekZnak = value
        End Set
    End Property
    Public Property ZustatekKonecZnak() As String
        Get
            Return iZustatekKonecZnak
        End Get
        Set(ByVal value As String)
            iZustatekKonecZnak = value
        End Set
    End Property
    Public Property ObratDebet() As Double
        Get
            Return iObratDebet
        End Get
        Set(ByVal value As Double)
            iObratDebet = value
        End Set
    End Property
    Public Property ObratKredit() As Double
        Get
            Return iObratKredit
        End Get
        Set(ByVal value As Double)
            iObratKredit = value
        End Set
    End Property
    Public Property ObratDebetPocetPolozek() As Integer
        Get
            Return iObratDebetPocetPolozek
        End Get
        Set(ByVal value As Integer)
            iObratDebetPocetPolozek = value
        End Set
    End Property
    Public Property ObratKreditPocetPolozek() As Integer
        Get
            Return iObratKreditPocetPolozek
        End Get
        Set(ByVal value As Integer)
            iObratKreditPocetPolozek = value
        End Set
    End Property
    Public Property Zustatek() As Double
        Get
            Return iZustatek
        End Get
        Set(ByVal value As Double)
            iZustatek = value
        End Set
    End Property
    Public Property IBAN() As String
        Get
            Return iIBAN
        End Get
        Set(ByVal value As String)
            iIBAN = value
        End Set
    End Property
    Public Property Swift() As String
        Get
            Return iSwift
        End Get
        Set(ByVal value As String)
            iSwift = value
        End Set
    End Property
    Public Property ReferencePrikazu() As String
        Get
            Return iReferencePrikazu
        End Get
        Set(ByVal value As String)
            iReferencePrikazu = value
        End Set
    End Property
    ''' <summary>
    ''' Parsers add items through this property, so replacing the collection after construction
    ''' drops the parsed items.
    ''' </summary>
    Public Property Polozky() As Polozky
        Get
            Return iPolozky
        End Get
        Set(ByVal value As Polozky)
            iPolozky = value
        End Set
    End Property

    ''' <summary>
    ''' Runs the checks in order and returns the first failing code, or OK when all pass.
    ''' </summary>
    Public Function Validate() As e_Validate
        ' A date must both pass IsDateTime in dd.MM.yyyy form and be later than 01.01.1950
        ' 00:00:01; the initial DateTime.MinValue fails the second test.
        If Core.DateTime.mdDateTime.IsDateTime(Format(Me.DatumPocatek, "dd.MM.yyyy")) = False Or Me.DatumPocatek < "01.01.1950 00:00:01" Then
            Return e_Validate.HlavickaObsahujeChyby_DatumZacatek
        End If
        If Core.DateTime.mdDateTime.IsDateTime(Format(Me.DatumKonec, "dd.MM.yyyy")) = False Or Me.DatumKonec < "01.01.1950 00:00:01" Then
            Return e_Validate.HlavickaObsahujeChyby_DatumKonec
        End If
        ' The account check fails only when UcetCislo yields no digits and IBAN is empty as well,
        ' so either one alone is enough.
        If Len(Core.Utils.UtilsString.ExtractNumbers(Me.UcetCislo, False)) < 1 And Len(Me.IBAN) < 1 Then
            Return e_Validate.HlavickaObsahujeChyby_CisloUctu
        End If
        ' A currency ID below 1 counts as missing.
        If Me.Mena.ID < 1 Then
            Return e_Validate.HlavickaObsahujeChyby_Mena
        End If
        ' Worked case: 3 debit items plus 2 credit items in the header require Polozky.Pocet to be
        ' exactly 5.
        If Me.ObratDebetPocetPolozek + Me.ObratKreditPocetPolozek <> Polozky.Pocet Then
            Return e_Validate.NesouhlasiPocetPolozek
        End If
        Return e_Validate.OK
    End Function

    ''' <summary>
    ''' Returns True when Global_BankovniUcty has at least one row whose CisloUctu_System equals the
    ''' given number exactly; single quotes are doubled before they go into the query.
    ''' </summary>
    Public Function ValidateCisloUctu(ByVal CisloUctu As String) As Boolean
        Dim rs As New ADODB.Recordset
        ' A keyset cursor is used because it makes RecordCount report the real number of rows,
        ' which a forward-only cursor does not.
        rs.Open("SELECT * from Global_BankovniUcty  WHERE  CisloUctu_System='" & Replace(CisloUctu, "'", "''") & "'", Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
        If rs.RecordCount > 0 Then
            rs.Close() : Return True
        End If

        rs.Close() : Return False
    End Function
End Class
