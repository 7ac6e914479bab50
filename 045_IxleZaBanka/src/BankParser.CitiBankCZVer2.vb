' Reads a comma-separated statement export in two passes over the same file: one function fills a
' Vypis header from the first 15 fields, and the other turns every later group of 45 fields into a
' Polozka added to a Polozky collection. Both read field by field with the VB file functions on
' file number 1, so they must not run while that number is open elsewhere. The item pass takes its
' currency from the Vypis it is given, so the header pass has to fill that Vypis first. Each
' function reports ErrRetCode.Nacten or ErrRetCode.Chyba instead of throwing.
Imports Core.NETCore.Database
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.BankovniUcty

Partial Public Class BankParser


#Region "Ceska Sporitelna - CitiBank CZ formatu .csv 2"

    'Formát výpisu CEE_UniAccount_Statement_MT940 
    'uloženého ve formátu .csv, polozky jsou oddělovány čárkou.
    Public Shared Function GetVypis_CitiBank_CZ_csv_Ver2(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode
        ' Any exception, such as a missing file or an unparsable field, lands in the Catch, which
        ' returns Chyba and closes file number 1.
        Try
            Dim Radek As String = ""
            'sem se načtou jednotlivé položky včetně polôžkového rozdělovače
            Dim ObsahPolozky As String = ""

            ' Index counts fields read, starting at 1, so after the loop it is one more than the
            ' number of fields.
            Dim Index As Integer = 1
            Dim IndexPolozky As Integer = 1

            FileOpen(1, Soubor, OpenMode.Input)

            ' Input reads one comma-separated field per call, not a whole line, so each pass of
            ' the loop handles one field.
            While Not EOF(1)
                'načtení jednoho řádku.
                Input(1, Radek)

                ' The header is built as one "|"-joined string; fields after the 15th are read but
                ' ignored here.
                If (Index < 15) Then
                    'Hlavičkové položky, které jsou na řádcích 1 - 14.
                    'Postupně sbírám položky, které jsou oddělovány čárkou.
                    ObsahPolozky = ObsahPolozky & Radek & "|"
                ElseIf (Index = 15) Then
                    'Řádek 15 je poslední řádek hlavičky.
                    'Načtení "hlavičky"
                    ObsahPolozky = ObsahPolozky & Radek

                    ' Trim removes spaces only at the ends of the joined string; each field is
                    ' trimmed again below.
                    ObsahPolozky = Trim(ObsahPolozky)

                    ' With fewer than 15 fields this block never runs; Vypis stays as it was
                    ' passed in and the function returns Chyba.
                    If Len(ObsahPolozky) > 0 Then
                        ' Split yields elements 0 to 14, so Polozky(n) holds field n+1; for
                        ' example Polozky(4) is field 5, the start date, and Polozky(14) is field
                        ' 15.
                        Dim Polozky As Object = Split(ObsahPolozky, "|")
                        'Naplnění hlavičky
                        With Vypis
                            .DatumPocatek = GetDatum1(Trim(Polozky(4)))
                            .DatumKonec = GetDatum1(Trim(Polozky(5)))
                            .ZustatekPocatek = cSysnum(Trim(Polozky(10)))
                            .ZustatekKonec = cSysnum(Trim(Polozky(12)))
                            .UcetCislo = Trim(Polozky(1))
                            .UcetNazev = Trim(Polozky(2))

                            ' The currency is looked up from the account number through
                            ' InterniUcty, not read from the file.
                            .Mena = Currency.Currency(InterniUcty.IDMena(.UcetCislo))

                            ' The sign characters follow the parsed balances: -250 gives "-", and
                            ' 0 gives an empty string.
                            If (.ZustatekPocatek > 0) Then
                                .ZustatekPocatekZnak = "+"
                            ElseIf (.ZustatekPocatek < 0) Then
                                .ZustatekPocatekZnak = "-"
                            Else
                                .ZustatekPocatekZnak = ""
                            End If

                            If (.ZustatekKonec > 0) Then
                                .ZustatekKonecZnak = "+"
                            ElseIf (.ZustatekKonec < 0) Then
                                .ZustatekKonecZnak = "-"
                            Else
                                .ZustatekKonecZnak = ""
                            End If

                            ' Turnover amounts are set to zero; only the item counts come from
                            ' fields 12 and 14 via Val, which yields 0 for an empty or non-numeric
                            ' field.
                            .ObratDebet = 0
                            .ObratDebetPocetPolozek = Val(Trim(Polozky(11)))
                            .ObratKredit = 0
                            .ObratKreditPocetPolozek = Val(Trim(Polozky(13)))

                            ' Field 15 goes through Val before cSysnum, unlike the opening and
                            ' closing balances, which pass their trimmed text directly.
                            .Zustatek = cSysnum(Val(Trim(Polozky(14))))

                        End With
                    End If
                End If

                Index = Index + 1
                Radek = ""
            End While

            FileClose(1)
            ' Example: a file with exactly 15 fields ends with Index 16 and returns Nacten; 14
            ' fields leave Index at 15 and return Chyba.
            If Index <= 15 Then
                GetVypis_CitiBank_CZ_csv_Ver2 = ErrRetCode.Chyba
            Else
                GetVypis_CitiBank_CZ_csv_Ver2 = ErrRetCode.Nacten
            End If
        Catch ex As Exception
            GetVypis_CitiBank_CZ_csv_Ver2 = ErrRetCode.Chyba
            FileClose(1)
        End Try
    End Function


    ''' <summary>
    ''' Expects vypis to be filled already, normally by GetVypis_CitiBank_CZ_csv_Ver2, because each
    ''' item takes its currency from vypis.Mena. New items are appended to Polozky; nothing is
    ''' cleared first.
    ''' </summary>
    Public Shared Function GetPolozky_CitiBank_CZ_csv_Ver2(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal vypis As Vypis) As ErrRetCode
        Try
            Dim Radek As String = ""
            'sem se načtou položky včetně rozdělovače
            Dim ObsahPolozky As String = ""
            Dim TempVstup As String = ""

            ' Index counts every field in the file, while IndexPolozky counts only item fields
            ' from field 16 on, so IndexPolozky Mod 45 = 0 marks the last field of each item.
            Dim Index As Integer = 1
            Dim IndexPolozky As Integer = 1

            FileOpen(1, Soubor, OpenMode.Input)

            While Not EOF(1)
                Dim TempPolozka As Array
                'načtení jednoho řádku.
                Input(1, Radek)

                If (Index < 15) Then
                    'Hlavičkové položky, které jsou na řádcích 1 - 14.
                    'Postupně sbírám položky, které jsou oddělovány čárkou.
                    ObsahPolozky = ObsahPolozky & Radek & "|"
                ElseIf (Index = 15) Then
                    'Ignorování hlavičky..
                ElseIf ((Index > 15)) Then
                    'od 16ti řádku se nachází položky. 

                    'Každá položka má 45 elementů, každý na vlastním řádku.
                    'Na začátek se přidá elementový separátor, aby elementy začínaly indexem 1.
                    If (IndexPolozky Mod 45) = 0 Then
                        ' Example: fields 16 to 59 are joined with vbNullChar after each, then
                        ' field 60 is added without one and completes the first item; field 61
                        ' starts the second item with IndexPolozky 46.
                        TempVstup = TempVstup & Radek
                        ' The leading separator leaves TempPolozka(0) empty, so TempPolozka(k) is the
                        ' k-th element, e.g. element 6 is the amount; elements 19, 20 and 45 are
                        ' not read.
                        TempPolozka = Split(vbNullChar & TempVstup, vbNullChar)

                        'Create Item
                        Dim Polozka As New Polozka

                        With Polozka
                            ' Appending "" makes each element a String before Trim and Val.
                            .IDTypTransakce = Val(Trim(TempPolozka(1) & ""))
                            .UcetCislo = Trim(TempPolozka(2) & "")
                            .ReferencePrikazu = Trim(TempPolozka(3) & "")
                            .ReferenceBanky = Trim(TempPolozka(4) & "")
                            .DatumSplatnost = GetDatum1(Trim(TempPolozka(5) & ""))
                            .Castka = cSysnum(Val(Trim(TempPolozka(6) & "")))
                            .IDUcetniKod = Val(Trim(TempPolozka(7) & ""))
                            .UctuProtistranaPredcisli = Trim(TempPolozka(8) & "")
                            .UcetProtistranaCislo = Trim(TempPolozka(9) & "")
                            .UcetProtistranaKodBanky = Trim(TempPolozka(10) & "")
                            ' Val skips spaces on its own, so leaving out Trim here does not
                            ' change the parsed symbol.
                            .SymbolKonstantni = Val(TempPolozka(11) & "")
                            .SymbolVariabilni = Val(Trim(TempPolozka(12) & ""))
                            .SymbolSpecificky = Val(TempPolozka(13) & "")
                            .NazevPlatce = Trim(TempPolozka(14) & "")
                            .ZpravaPrijemci_1 = Trim(TempPolozka(15) & "")
                            .ZpravaPrijemci_2 = Trim(TempPolozka(16) & "")
                            .ZpravaPrijemci_3 = Trim(TempPolozka(17) & "")
                            .ZpravaPrijemci_4 = Trim(TempPolozka(18) & "")

                            ' The item currency comes from the header, not from any item field.
                            .Mena = vypis.Mena
                            .NazevAdresaPlatce_1 = Trim(TempPolozka(21) & "")
                            .NazevAdresaPlatce_2 = Trim(TempPolozka(22) & "")
                            .NazevAdresaPlatce_3 = Trim(TempPolozka(23) & "")
                            .NazevAdresaPlatce_4 = Trim(TempPolozka(24) & "")

                            .NazevAdresaBankyPlatce_1 = Trim(TempPolozka(25) & "")
                            .NazevAdresaBankyPlatce_2 = Trim(TempPolozka(26) & "")
                            .NazevAdresaBankyPlatce_3 = Trim(TempPolozka(27) & "")
                            .NazevAdresaBankyPlatce_4 = Trim(TempPolozka(28) & "")

                            .DetailyPlatby_1 = Trim(TempPolozka(29) & "")
                            .DetailyPlatby_2 = Trim(TempPolozka(30) & "")
                            .DetailyPlatby_3 = Trim(TempPolozka(31) & "")
                            .DetailyPlatby_4 = Trim(TempPolozka(32) & "")

                            .Poplatky = cSysnum(Trim(TempPolozka(33) & ""))
                            .IDTypAviza = Val(Trim(TempPolozka(34) & ""))
                            .PlatebniTitul = Trim(TempPolozka(35) & "")
                            .Kurz = cSysnum(Val(Trim(TempPolozka(36) & "")))
                            .CastkaVeMenePlatby = cSysnum(Val(Trim(TempPolozka(37) & "")))
                            .CisloUveru = Trim(TempPolozka(38) & "")
                            .IDTypUveru = Val(Trim(TempPolozka(39) & ""))
                            .CisloTD = Trim(TempPolozka(40) & "")
                            .DatumZalozeniTD = GetDatum1(Trim(TempPolozka(41)) + "")                             'date
                            .DatumUkonceniTD = GetDatum1(Trim(TempPolozka(42)) + "")
                            .PocetDniTD = Val(Trim(TempPolozka(43)) + "")
                            .UrokovaSazba = cSysnum(Trim(TempPolozka(44)) + "")
                        End With

                        ' Each completed group adds exactly one Polozka; if the file ends partway
                        ' through a group, the collected fields stay in TempVstup and no item is
                        ' added for them.
                        Polozky.Add(Polozka)

                        'Promazání položky
                        TempVstup = ""
                    Else
                        'Zde se skládají jednotlivé elementy položky, jejichž počet je 45.
                        TempVstup = TempVstup & Radek & vbNullChar
                    End If

                    'ITerační index, který odpovídá aktuální hodnotě.
                    IndexPolozky = IndexPolozky + 1

                End If

                Index = Index + 1
                Radek = ""
            End While

            FileClose(1)
            ' Nacten is returned even when the file holds only the header and no item was added.
            GetPolozky_CitiBank_CZ_csv_Ver2 = ErrRetCode.Nacten
        Catch ex As Exception
            ' Items added before the failure remain in Polozky.
            GetPolozky_CitiBank_CZ_csv_Ver2 = ErrRetCode.Chyba
            FileClose(1)
        End Try
    End Function
#End Region

End Class
