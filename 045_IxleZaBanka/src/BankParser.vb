Imports Core.NETCore

Partial Public Class BankParser

    ''' <summary>
    ''' Codes are kept as four-character strings so that leading zeros such as "0200" still match.
    ''' </summary>
    Public Shared kodyBankSk As List(Of String) = New List(Of String)(New String() {"0200", "0720", "0900", "1030", "1100", "1111", "3000", "3100", "5200", "5600", "5900", "6500", "7300", "7500", "7930", "8020", "8050", "8100", "8120", "8130", "8160", "8170", "8180", "8191", "8300", "8320", "8330", "8340", "8350", "8360", "8370", "8380", "8400", "8410", "8420", "9550", "9951", "9952"})

#Region "GetVypis_CitiBank_CZ_csv_Ver0"

    Public Shared Function GetVypis_CitiBank_CZ_csv_Ver0(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode
        Try
            Dim IdxRadku As Integer
            Dim IdxVety As Integer

            Dim Radek As String
            Dim ZpracovanyRadek As String

            Radek = ""
            ZpracovanyRadek = ""

            IdxRadku = 1
            IdxVety = 1

            FileOpen(1, Soubor, OpenMode.Input)

            ' Input reads one comma-delimited field per call, not a whole line. IdxRadku therefore
            ' counts fields, and the header is fields 1 to 15.
            Do While Not EOF(1)

                'nacte radek, do radek se nacita na konci kazdeho pruchodu (Radek = ""), aby se do nej nic nenabalilo
                Input(1, Radek)

                'chci menit "veta = radek" (v mem pripade ctu po radcich celeho souboru), pokud nebudu cist
                '       po radcich, pak budu muset menit soubor "radek = veta", pokud cetnost veta je jine, nez
                '       cetnost radek. Nemuzu vycitat do Vety na radku 1000001, pokud bych cetnost Vety mel stanovit
                '       na 2 a chtel budovat Vetu = RadekA | RadekB | RadekC... 
                'Pokud bych chtel postupovat stylem "Vety", pak bych vycital na radku 2000001... tzn.: Veta = RadekA | RadekB
                'U Citi je to vazane na radek - jeden vypis
                '       U Poz je to vazane na radek - jedna polozka

                Select Case IdxRadku

                    ' Fields 1 to 14 are joined with "|" so that one Split gives indexes 0 to 14
                    ' for field 15. Any field that itself contains "|" shifts every later index.
                    Case 1 To 14 'postupne vsechny hodnoty na radku 1~14 v aktualnim skupine radku
                        ZpracovanyRadek = ZpracovanyRadek & Radek & "|"

                    ' The header is parsed only once, at field 15. Later fields are read to EOF
                    ' but ignored. A file with fewer than 15 fields leaves Vypis unchanged and
                    ' returns Chyba.
                    Case 15
                        ZpracovanyRadek = ZpracovanyRadek & Radek

                        ' Pridam retezec na radek 15
                        ZpracovanyRadek = Trim(ZpracovanyRadek)
                        If Len(ZpracovanyRadek) > 0 Then
                            Dim veta As Object
                            veta = Split(ZpracovanyRadek, "|")

                            With Vypis
                                .DatumPocatek = GetDatum1(Trim(veta(4)))
                                .DatumKonec = GetDatum1(Trim(veta(5)))                              ' S platnosti do
                                .ZustatekPocatek = cSysnum(Trim(veta(10)))                 'Pocatecni zustatek
                                .ZustatekKonec = cSysnum(Trim(veta(12)))                   'Konecny zustatek
                                .UcetCislo = Trim(veta(1))                                          'Cislo uctu
                                .UcetNazev = Trim(veta(2))                                          'Nazev uctu
                                ' This must follow the UcetCislo assignment, because the currency
                                ' is looked up from the account number.
                                .Mena = WorldRegions.Currency.Currency(BankovniUcty.InterniUcty.IDMena(.UcetCislo))

                                ' A zero balance gets an empty sign, not "+".
                                If .ZustatekPocatek > 0 Then
                                    .ZustatekPocatekZnak = "+"
                                ElseIf .ZustatekPocatek < 0 Then
                                    .ZustatekPocatekZnak = "-"
                                Else
                                    .ZustatekPocatekZnak = ""
                                End If

                                If .ZustatekKonec > 0 Then
                                    .ZustatekKonecZnak = "+"
                                ElseIf .ZustatekKonec < 0 Then
                                    .ZustatekKonecZnak = "-"
                                Else
                                    .ZustatekKonecZnak = ""
                                End If

                                ' Turnover amounts are not taken from the file; only the item
                                ' counts in veta(11) and veta(13) are.
                                .ObratDebet = 0
                                ' Val reads up to the first non-numeric character, always uses "."
                                ' as the decimal point, and yields 0 for text.
                                .ObratDebetPocetPolozek = Val(Trim(veta(11)))           '0.00 CZK (0.00 EUR) celkovych 0
                                .ObratKredit = 0
                                .ObratKreditPocetPolozek = Val(Trim(veta(13)))
                                .Zustatek = cSysnum(Val(Trim(veta(14))))                'Vypis neobsahuje netto vypocet ke dni k poslednimu dni vypisu (nemame jej, tak z prev. radku)

                            End With

                        End If

                End Select

                IdxRadku += 1
                Radek = "" 'vymazat radek
            Loop

            FileClose(1)
            If IdxRadku <= 15 Then Return ErrRetCode.Chyba
            Return ErrRetCode.Nacten

        Catch ex As Exception
            ' Any failure closes file number 1 and is reported only as Chyba; the exception itself
            ' is dropped.
            FileClose(1)
            Return ErrRetCode.Chyba
        End Try
    End Function

#End Region

#Region "GetPolozky_CitiBank_CZ_csv_Ver0"

    ''' <summary>
    ''' Polozka.Mena is copied from vypis.Mena, so GetVypis_CitiBank_CZ_csv_Ver0 must already have
    ''' filled vypis. Both functions use file number 1, so they cannot be open at the same time.
    ''' </summary>
    Public Shared Function GetPolozky_CitiBank_CZ_csv_Ver0(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal vypis As Vypis) As ErrRetCode
        Try
            Dim IdxRadku As Integer
            Dim IdxVety As Integer

            Dim Radek As String
            Dim ZpracovaneRadky As String
            Dim ZpracovanyRadek As String

            Radek = ""
            ZpracovaneRadky = ""
            ZpracovanyRadek = ""

            IdxRadku = 1
            IdxVety = 1

            FileOpen(1, Soubor, OpenMode.Input)

            Do While Not EOF(1)

                'nacte radek, do radek se nacita na konci kazdeho pruchodu (Radek = ""), aby se do nej nic nenabalilo
                Input(1, Radek)

                'chci menit "veta = radek" (v mem pripade ctu po radcich celeho souboru), pokud nebudu cist
                '       po radcich, pak budu muset menit soubor "radek = veta", pokud cetnost veta je jine, nez
                '       cetnost radek. Nemuzu vycitat do Vety na radku 1000001, pokud bych cetnost Vety mel stanovit
                '       na 2 a chtel budovat Vetu = RadekA | RadekB | RadekC... 
                'Pokud bych chtel postupovat stylem "Vety", pak bych vycital na radku 2000001... tzn.: Veta = RadekA | RadekB
                'U Citi je to vazane na radek - jeden vypis
                '       U Poz je to vazane na radek - jedna polozka

                Select Case IdxRadku

                    Case 1 To 14 'postupne vsechny hodnoty na radku 1~14 v aktualnim skupine radku
                        ZpracovaneRadky = ZpracovaneRadky & Radek & "|"

                    ' Field 15 matches no case and is skipped. Item fields start at field 16, with
                    ' IdxVety = 1.
                    Case Is > 15

                        ' Each item has 45 fields. IdxVety 1 to 44 are joined with vbNullChar, and
                        ' IdxVety 45 completes the record. For example, the first item is fields
                        ' 16 to 60, and the second is fields 61 to 105.
                        Select Case IdxVety Mod (45) 'skakat od hlavicky k hlavicce
                            Case 0 'zo-zbiera radok puvodneho suboru po radku hlavicky
                                ZpracovanyRadek = ZpracovanyRadek & Radek

                                Dim veta As Array
                                ' veta holds indexes 0 to 44. Index 0 and indexes 19 and 20 are
                                ' not copied into Polozka.
                                veta = Split(ZpracovanyRadek, vbNullChar)

                                Dim Polozka As New Polozka
                                With Polozka
                                    .IDTypTransakce = Val(Trim(veta(1) & ""))
                                    .UcetCislo = Trim(veta(2) & "")
                                    .ReferencePrikazu = Trim(veta(3) & "")
                                    .ReferenceBanky = Trim(veta(4) & "")
                                    .DatumSplatnost = GetDatum1(Trim(veta(5) & ""))
                                    .Castka = cSysnum(Val(Trim(veta(6) & "")))
                                    .IDUcetniKod = Val(Trim(veta(7) & ""))
                                    .UctuProtistranaPredcisli = Trim(veta(8) & "")
                                    .UcetProtistranaCislo = Trim(veta(9) & "")
                                    .UcetProtistranaKodBanky = Trim(veta(10) & "")
                                    .SymbolKonstantni = Val(veta(11) & "")
                                    .SymbolVariabilni = Val(Trim(veta(12) & ""))
                                    .SymbolSpecificky = Val(veta(13) & "")
                                    .NazevPlatce = Trim(veta(14) & "")
                                    .ZpravaPrijemci_1 = Trim(veta(15) & "")
                                    .ZpravaPrijemci_2 = Trim(veta(16) & "")
                                    .ZpravaPrijemci_3 = Trim(veta(17) & "")
                                    .ZpravaPrijemci_4 = Trim(veta(18) & "")
                                    ' The currency comes from the statement header, not from the
                                    ' item fields.
                                    .Mena = vypis.Mena
                                    .NazevAdresaPlatce_1 = Trim(veta(21) & "")
                                    .NazevAdresaPlatce_2 = Trim(veta(22) & "")
                                    .NazevAdresaPlatce_3 = Trim(veta(23) & "")
                                    .NazevAdresaPlatce_4 = Trim(veta(24) & "")
                                    .NazevAdresaBankyPlatce_1 = Trim(veta(25) & "")
                                    .NazevAdresaBankyPlatce_2 = Trim(veta(26) & "")
                                    .NazevAdresaBankyPlatce_3 = Trim(veta(27) & "")
                                    .NazevAdresaBankyPlatce_4 = Trim(veta(28) & "")
                                    .DetailyPlatby_1 = Trim(veta(29) & "")
                                    .DetailyPlatby_2 = Trim(veta(30) & "")
                                    .DetailyPlatby_3 = Trim(veta(31) & "")
                                    .DetailyPlatby_4 = Trim(veta(32) & "")
                                    .Poplatky = cSysnum(Trim(veta(33) & ""))
                                    .IDTypAviza = Val(Trim(veta(34) & ""))
                                    .PlatebniTitul = Trim(veta(35) & "")
                                    .Kurz = cSysnum(Val(Trim(veta(36) & "")))
                                    .CastkaVeMenePlatby = cSysnum(Val(Trim(veta(37) & "")))
                                    .CisloUveru = Trim(veta(38) & "")     ' Cislo uveru
                                    .IDTypUveru = Val(Trim(veta(39) & "")) ' Typ uveru
                                    .CisloTD = Trim(veta(40) & "")
                                    .DatumZalozeniTD = GetDatum1(Trim(veta(41)) & "")
                                    .DatumUkonceniTD = GetDatum1(Trim(veta(42)) & "")
                                    .PocetDniTD = Val(Trim(veta(43)) & "")           ' Pocet dni
                                    .UrokovaSazba = cSysnum(Trim(veta(44)) & "")     ' Urokova sazba
                                End With
                                Polozky.Add(Polozka)
                                ' The buffer is cleared so that the next item starts empty. If the
                                ' file ends partway through an item, the fields read so far are
                                ' discarded and no Polozka is added.
                                ZpracovanyRadek = ""
                            Case Else
                                ZpracovanyRadek = ZpracovanyRadek & Radek & vbNullChar 'postupne nabaluj na string
                        End Select

                        'zapisuje riadok 15 + n.45. Vzdy je v riadku 3 stringu ID

                        IdxVety += 1

                End Select

                IdxRadku += 1
                ' Radek is cleared before the next Input call so that no earlier value carries
                ' over.
                Radek = "" 'vymazat radek
            Loop

            FileClose(1)

            Return ErrRetCode.Nacten

        Catch ex As Exception
            FileClose(1)
            Return ErrRetCode.Chyba
        End Try
    End Function

#End Region
End Class
