Imports Ixleza.Controls.TSaver

Public Class Translator

    Public Shared ReadOnly Property LocalizedStringByKey(ByVal IDString As String) As String
        Get
            Dim ID As Integer = Val(Replace$(Replace$(IDString, "<LS:", ""), "#>", ""))
            Return IIf(Trim(LocalizedString(ID) & "").Length > 0, LocalizedString(ID), "<nolabel:" & ActiveLanguage.ToString & ">")
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString(ByVal IDString As Integer) As String
        Get
            Return IIf(Trim(LocalizedString2(IDString) & "").Length > 0, LocalizedString2(IDString), "<nolabel:" & ActiveLanguage.ToString & ">")
        End Get
    End Property

    Public Shared ReadOnly Property LocalizedString2(ByVal IDString As Integer) As String
        Get
            Select Case IDString
#Region "PrintBalik"

                Case 1  'Tisk
                    Return New String() {"Tisk",
                                          "Drukuj", "", "", "", "", "", ""}(ActiveLanguage)
                Case 2  'Tiskopis :
                    Return New String() {"Tiskopis :",
                                          "Wydruk:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 3  'Tiskárna :
                    Return New String() {"Tiskárna :",
                                          "Drukarka:", "", "", "", "", "", ""}(ActiveLanguage)

                Case 4  'Nastavení
                    Return New String() {"Nastavení",
                                          "Ustawienia", "", "", "", "", "", ""}(ActiveLanguage)
                Case 5  'Kopie :
                    Return New String() {"Kopie :",
                                          "Kopii:", "", "", "", "", "", ""}(ActiveLanguage)

                Case 6  'Kvalita :
                    Return New String() {"Kvalita :",
                                          "Jakość:", "", "", "", "", "", ""}(ActiveLanguage)

                Case 7  'Zdroj papíru :
                    Return New String() {"Zdroj papíru :",
                                          "Źródło papieru:", "", "", "", "", "", ""}(ActiveLanguage)

                Case 8  'Tisk
                    Return New String() {"Tisk",
                                          "Drukuj", "", "", "", "", "", ""}(ActiveLanguage)

                Case 9  'Náhled
                    Return New String() {"Náhled",
                                          "Podgląd", "", "", "", "", "", ""}(ActiveLanguage)

                Case 10  'Zavřít
                    Return New String() {"Zavřít",
                                          "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)
#End Region
#Region "Zásilka k dodavateli"
                Case 11  'Zásilka dodavateli
                    Return New String() {"Zásilka dodavateli",
                                          "Przesyłka do dostawcy", "", "", "", "", "", ""}(ActiveLanguage)

                Case 12  'Dodavatel
                    Return New String() {"Dodavatel",
                                          "Dostawca", "", "", "", "", "", ""}(ActiveLanguage)

                Case 13  'Interní číslo :
                    Return New String() {"Interní číslo :",
                                          "Numer wewnętrzny:", "", "", "", "", "", ""}(ActiveLanguage)

                Case 14  'Datum zavedení :
                    Return New String() {"Datum zavedení :",
                                          "Data rejestracji:", "", "", "", "", "", ""}(ActiveLanguage)

                Case 15  'Číslo dodavatele :
                    Return New String() {"Číslo dodavatele :",
                                          "Numer dostawcy:", "", "", "", "", "", ""}(ActiveLanguage)

                Case 16  'Počet balíků :
                    Return New String() {"Počet balíků :",
                                          "Ilość opakowań:", "", "", "", "", "", ""}(ActiveLanguage)

                Case 17  'Středisko :
                    Return New String() {"Středisko :",
                                          "Lokalizacja:", "", "", "", "", "", ""}(ActiveLanguage)

                Case 18  'Založil :
                    Return New String() {"Založil :",
                                          "Założył:", "", "", "", "", "", ""}(ActiveLanguage)

                Case 19  'Odeslání
                    Return New String() {"Odeslání",
                                          "Wysyłka", "", "", "", "", "", ""}(ActiveLanguage)

                Case 20  'Odeslal :
                    Return New String() {"Odeslal :",
                                          "Wysłał", "", "", "", "", "", ""}(ActiveLanguage)
                Case 21  'Datum odeslání :
                    Return New String() {"Datum odeslání :",
                                          "Data wysyłki:", "", "", "", "", "", ""}(ActiveLanguage)

                Case 22  'Tisk
                    Return New String() {"Tisk",
                                          "Drukuj", "", "", "", "", "", ""}(ActiveLanguage)

                Case 23  'Uložit
                    Return New String() {"Uložit",
                                          "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)

                Case 24  'Zavřít
                    Return New String() {"Zavřít",
                                          "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)
#End Region

#Region "Návrh Zásilky"

                Case 25  'Návrh zásilky - volba dodavatele
                    Return New String() {"Návrh zásilky - volba dodavatele",
                                          "Propozycja wysyłki - wybór dostawcy", "", "", "", "", "", ""}(ActiveLanguage)
                Case 26  'Dodavatel
                    Return New String() {"Dodavatel",
                                          "Dostawca", "", "", "", "", "", ""}(ActiveLanguage)

                Case 27  'Uložit
                    Return New String() {"Uložit",
                                          "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 28  'Zavřít
                    Return New String() {"Zavřít",
                                          "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)
#End Region

#Region "Zásilka Položky"
                Case 29  'Návrhář zásilky k dodavateli
                    Return New String() {"Návrhář zásilky k dodavateli",
                                          "Projektant przesyłki do dostawcy", "", "", "", "", "", ""}(ActiveLanguage)

                Case 30  'Položky zásilky
                    Return New String() {"Položky zásilky",
                                          "Pozycje przesyłki", "", "", "", "", "", ""}(ActiveLanguage)

                Case 31  'Uložit
                    Return New String() {"Uložit",
                                          "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 32  'Zavřít
                    Return New String() {"Zavřít",
                                          "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)
#End Region

#Region "Položka Zásilky"
                Case 33  'Položka zásilky dodavateli
                    Return New String() {"Položka zásilky dodavateli",
                                          "Pozycja przesyłki do dostawcy", "", "", "", "", "", ""}(ActiveLanguage)
                Case 34  'Položka
                    Return New String() {"Položka",
                                          "Pozycja", "", "", "", "", "", ""}(ActiveLanguage)
                Case 35  'Důvod
                    Return New String() {"Důvod",
                                          "Powód", "", "", "", "", "", ""}(ActiveLanguage)
                Case 36  'Vrácení bez udání důvodu
                    Return New String() {"Vrácení bez udání důvodu",
                                          "Zwrot bez podania powodu", "", "", "", "", "", ""}(ActiveLanguage)
                Case 37  'Číslo balíku :
                    Return New String() {"Číslo balíku :",
                                          "Numer paczki:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 38  'Zboží nebylo objednáno
                    Return New String() {"Zboží nebylo objednáno",
                                          "Towar nie był zamówiony", "", "", "", "", "", ""}(ActiveLanguage)
                Case 39  'Zboží navíc v dodávce
                    Return New String() {"Zboží navíc v dodávce",
                                          "Nadwyżka towaru w dostawie", "", "", "", "", "", ""}(ActiveLanguage)
                Case 40  'Zboží v jiné ceně
                    Return New String() {"Zboží v jiné ceně",
                                          "Towar w innej cenie", "", "", "", "", "", ""}(ActiveLanguage)
                Case 41  'Zboží dodáno poškozené
                    Return New String() {"Zboží dodáno poškozené",
                                          "Towar uszkodzony", "", "", "", "", "", ""}(ActiveLanguage)
                Case 42  'Zboží reklamováno odběratelem
                    Return New String() {"Zboží reklamováno odběratelem",
                                          "Towar reklamowany przez klienta", "", "", "", "", "", ""}(ActiveLanguage)
                Case 43  'Reklamace odb. :
                    Return New String() {"Reklamace odb. :",
                                          "Reklamacja klienta:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 44  'Popis závady :
                    Return New String() {"Popis závady :",
                                          "Opis uszkodzenia:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 45  'Doklad o nákupu :
                    Return New String() {"Doklad o nákupu :",
                                          "Dokument zakupu:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 46  'Poznámka
                    Return New String() {"Poznámka",
                                          "Uwaga", "", "", "", "", "", ""}(ActiveLanguage)
                Case 47  'Uložit
                    Return New String() {"Uložit",
                                          "Zapisz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 48  'Zavřít
                    Return New String() {"Zavřít",
                                          "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)
#End Region

#Region "Buttony"
                Case 49  'Nová
                    Return New String() {"Nová",
                                          "Nowa", "", "", "", "", "", ""}(ActiveLanguage)
                Case 50  'Otevřít
                    Return New String() {"Otevřít",
                                          "Otwórz", "", "", "", "", "", ""}(ActiveLanguage)
                Case 51  'Odstranit
                    Return New String() {"Odstranit",
                                          "Usuń", "", "", "", "", "", ""}(ActiveLanguage)
                Case 52  'Export
                    Return New String() {"Export",
                                          "Eksportuj", "", "", "", "", "", ""}(ActiveLanguage)
                Case 53  'Skladové
                    Return New String() {"Skladové",
                                          "Magazynowy", "", "", "", "", "", ""}(ActiveLanguage)
                Case 54  'číslo 
                    Return New String() {"číslo",
                                          "Numer", "", "", "", "", "", ""}(ActiveLanguage)
                Case 55  'Název
                    Return New String() {"Název",
                                          "Nazwa", "", "", "", "", "", ""}(ActiveLanguage)
                Case 56  'Cizí
                    Return New String() {"Cizí",
                                          "Obcy", "", "", "", "", "", ""}(ActiveLanguage)
                Case 57  'kód 
                    Return New String() {"kód",
                                          "Kod", "", "", "", "", "", ""}(ActiveLanguage)
                Case 58  'Cizí
                    Return New String() {"Cizí",
                                          "Obca", "", "", "", "", "", ""}(ActiveLanguage)
                Case 59  'název 
                    Return New String() {"název",
                                          "Nazwa", "", "", "", "", "", ""}(ActiveLanguage)
                Case 60  'Množství
                    Return New String() {"Množství",
                                          "Ilość", "", "", "", "", "", ""}(ActiveLanguage)
                Case 61  'MJ
                    Return New String() {"MJ",
                                          "JM", "", "", "", "", "", ""}(ActiveLanguage)
                Case 62  'Důvod 
                    Return New String() {"Důvod",
                                          "Powód", "", "", "", "", "", ""}(ActiveLanguage)
                Case 63  'vrácení 
                    Return New String() {"vrácení",
                                          "zwrotu", "", "", "", "", "", ""}(ActiveLanguage)
                Case 64  'Číslo 
                    Return New String() {"Číslo",
                                          "Numer", "", "", "", "", "", ""}(ActiveLanguage)
                Case 65  'balíku 
                    Return New String() {"balíku",
                                          "paczki", "", "", "", "", "", ""}(ActiveLanguage)
                Case 66  'Poznámka
                    Return New String() {"Poznámka",
                                          "Uwaga", "", "", "", "", "", ""}(ActiveLanguage)
                Case 67  'Doklad
                    Return New String() {"Doklad",
                                          "Dokument", "", "", "", "", "", ""}(ActiveLanguage)
                Case 68  'o nákupu
                    Return New String() {"o nákupu",
                                          "Zakupu", "", "", "", "", "", ""}(ActiveLanguage)
                Case 69  'ze dne 
                    Return New String() {"Ze dne",
                                          "Z dnia", "", "", "", "", "", ""}(ActiveLanguage)
                Case 70  'Odeslání zásilky dodavateli
                    Return New String() {"Odeslání zásilky dodavateli",
                                          "Wysyłka do dostawcy", "", "", "", "", "", ""}(ActiveLanguage)
                Case 71  'Doklad je uzamčen
                    Return New String() {"Doklad je uzamčen",
                                          "Dokument zamknięty", "", "", "", "", "", ""}(ActiveLanguage)
                Case 72  'Uživatel :
                    Return New String() {"Uživatel :",
                                          "Użytkownik:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 73  'Datum :
                    Return New String() {"Datum :",
                                          "Data:", "", "", "", "", "", ""}(ActiveLanguage)
                Case 74  'Potvrdit
                    Return New String() {"Potvrdit",
                                          "Potwierdź", "", "", "", "", "", ""}(ActiveLanguage)
                Case 75  'Zrušit
                    Return New String() {"Zrušit",
                                          "Anuluj", "", "", "", "", "", ""}(ActiveLanguage)
                Case 76  'Zavřít
                    Return New String() {"Zavřít",
                                          "Zamknij", "", "", "", "", "", ""}(ActiveLanguage)

#End Region

#Region "Manage moves Form"
                Case 77  'Seznam reklamací u dodavatelů
                    Return New String() {"Seznam reklamací u dodavatelů",
                                          "Zestawienie reklamacji u dostawcy", "", "", "", "", "", ""}(ActiveLanguage)

                Case 78  'Nová
                    Return New String() {"Nová",
                                          "Nowa", "", "", "", "", "", ""}(ActiveLanguage)

                Case 79  'Otevřít
                    Return New String() {"Otevřít",
                                          "Otwórz", "", "", "", "", "", ""}(ActiveLanguage)

                Case 80  'Odstranit
                    Return New String() {"Odstranit",
                                          "Usuń", "", "", "", "", "", ""}(ActiveLanguage)

                Case 81  'Export
                    Return New String() {"Export",
                                          "Eksportuj", "", "", "", "", "", ""}(ActiveLanguage)

                Case 82  'Archiv
                    Return New String() {"Archiv",
                                          "Archiwizuj", "", "", "", "", "", ""}(ActiveLanguage)
                Case 83  'Datum
                    Return New String() {"Datum",
                                          "Data", "", "", "", "", "", ""}(ActiveLanguage)

                Case 84  'zavedení
                    Return New String() {"zavedení",
                                          "rejestracji", "", "", "", "", "", ""}(ActiveLanguage)

                Case 85  'Číslo
                    Return New String() {"Číslo",
                                          "Numer", "", "", "", "", "", ""}(ActiveLanguage)
                Case 86  'zásilky
                    Return New String() {"zásilky",
                                          "przesyłki", "", "", "", "", "", ""}(ActiveLanguage)
                Case 87  'Dodavatel
                    Return New String() {"Dodavatel",
                                          "Dostawca", "", "", "", "", "", ""}(ActiveLanguage)
                Case 88  'Odesláno
                    Return New String() {"Odesláno",
                                          "Wysłano do", "", "", "", "", "", ""}(ActiveLanguage)
                Case 89  'dodavateli
                    Return New String() {"dodavateli",
                                          "dostawcy", "", "", "", "", "", ""}(ActiveLanguage)
                Case 90  'Datum
                    Return New String() {"Datum",
                                          "Data", "", "", "", "", "", ""}(ActiveLanguage)
                Case 91  'odeslání
                    Return New String() {"odeslání",
                                          "wysłania", "", "", "", "", "", ""}(ActiveLanguage)
                Case 92  'Číslo
                    Return New String() {"Číslo",
                                          "Numer", "", "", "", "", "", ""}(ActiveLanguage)
                Case 93  'dodavatele
                    Return New String() {"dodavatele",
                                          "dostawcy", "", "", "", "", "", ""}(ActiveLanguage)
                Case 94  'Chyba při aktualizaci zásilky v přejímacím protokolu : 
                    Return New String() {"Chyba při aktualizaci zásilky v přejímacím protokolu : ",
                                          "Błąd przy aktualizacji przesyłki w protokole przekazania:", "", "", "", "", "", ""}(ActiveLanguage)

                Case 95  'Chyba při aktualizaci zásilky v reklamaci : 
                    Return New String() {"Chyba při aktualizaci zásilky v reklamaci : ",
                                          "Błąd przy aktualizacji przesyłki w reklamacjach", "", "", "", "", "", ""}(ActiveLanguage)

                Case 96  'Chyba při generování náhledu : 
                    Return New String() {"Chyba při generování náhledu : ",
                                          "Błąd przy generowaniu podglądu", "", "", "", "", "", ""}(ActiveLanguage)

                Case 97  'Dodavatel musí být určen.
                    Return New String() {"Dodavatel musí být určen.",
                                          "Dostawca musi zostać określony", "", "", "", "", "", ""}(ActiveLanguage)

                Case 98  'Oprávnění k odemknutí má pouze člen skupiny SUPERVISOR.
                    Return New String() {"Oprávnění k odemknutí má pouze člen skupiny SUPERVISOR.",
                                          "Uprawnienia do odblokowania ma członek grupy SUPERVISOR", "", "", "", "", "", ""}(ActiveLanguage)

                Case 99  'Není zvolen dodavatel.
                    Return New String() {"Není zvolen dodavatel.",
                                          "Nie wybrano dostawcy", "", "", "", "", "", ""}(ActiveLanguage)

                Case 100  'Skladové číslo je povinný údaj.
                    Return New String() {"Skladové číslo je povinný údaj.",
                                          "Numer magazynowy jest wymagany", "", "", "", "", "", ""}(ActiveLanguage)

                Case 101  'Kód dodavatele (objednací číslo) je povinný údaj.
                    Return New String() {"Kód dodavatele (objednací číslo) je povinný údaj.",
                                          "Kod dostawcy (indeks do zamówienia) jest wymagany", "", "", "", "", "", ""}(ActiveLanguage)

                Case 102
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 103
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 104
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 105
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 106
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 107
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 108
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 109
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 110
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 111
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 112
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 113
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 114
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

                Case 115
                    Return New String() {"",
                                          "", "", "", "", "", "", ""}(ActiveLanguage)

#End Region

                Case Else
                    Return ""
            End Select
        End Get
    End Property


    ''' <summary>
    ''' Překlad obsahu kontrolek.
    '''   !!! Pokud budou vlastnosti tag již někde použity a musel bych je kvůli tomu měnit, 
    '''        tak provedu změnu označení textů v tagu. Mohlo by se stát, že se někdo zamilujem do KEY textu.
    ''' </summary>
    Public Shared Sub TranslateContainer(ByVal container As System.Windows.Forms.Control)
        ' Pokud má nějaký tag, a začíná <LS: - tak zkusím hledat překlad.
        For Each ctrl As System.Windows.Forms.Control In container.Controls
            If TypeOf ctrl Is Ixleza.Controls.ILabel Then
                CType(ctrl, Ixleza.Controls.ILabel).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
            End If
            If TypeOf ctrl Is Ixleza.Controls.IStandardButton Then
                CType(ctrl, Ixleza.Controls.IStandardButton).Appearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
            End If
            If Not ctrl.Tag Is Nothing AndAlso ctrl.Tag.Contains("<LS:") Then
                ctrl.Text = LocalizedStringByKey(ctrl.Tag)
            End If
            If ctrl.Controls.Count > 0 Then
                TranslateContainer(ctrl)
            End If
        Next
    End Sub
    Public Shared Sub TranslateContainer(ByVal toolbar As Ixleza.Controls.IToolbar)
        For Each tlbr As Infragistics.Win.UltraWinToolbars.ToolBase In CType(toolbar, Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).Tools
            If Not tlbr.SharedProps.Tag Is Nothing AndAlso tlbr.SharedProps.Tag.contains("<LS:") Then
                tlbr.SharedProps.Caption = LocalizedStringByKey(tlbr.SharedProps.Tag)
            End If

        Next
    End Sub
End Class
