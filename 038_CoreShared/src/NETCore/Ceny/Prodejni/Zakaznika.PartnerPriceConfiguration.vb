Imports System.Data.SqlClient
Imports Core.Shared.NETCore.Ceny
Imports Core.Shared.WorldRegions
Imports Core.Shared.Setting

Namespace NETCore.Ceny.Prodejni
    Partial Public Class Zakaznika
        ''' <summary>
        ''' Vrací hodnoty nutné pro nastavení kalkulace cen pro daného zákazníka.
        ''' </summary>
        ''' <remarks></remarks>
        Public Class PartnerPriceConfiguration

            Public Sub New(IDPartner As Integer, IDPrijemce As Integer)
                ' The system default currency is captured at construction and later compared with
                ' the partner's currency.
                Me.IDCurrencyDefault = Currency.MainCurrency.ID
                Me.IDPartner = IDPartner
                ' A receiver ID below 1 means no branch was given, so the partner itself is
                ' treated as the branch and the second query resolves to the partner's own record.
                If IDPrijemce < 1 Then IDPrijemce = IDPartner
                IDPartnerBranch = IDPrijemce

                Dim tmpCmd As New SqlClient.SqlCommand
                Dim rdr As SqlClient.SqlDataReader = Nothing

                tmpCmd.Connection = Database.Connection
                Try


                    '1) ziska info o zakaznikovi, jako PARTNER
                    tmpCmd.CommandText = " SELECT " &
                                        " 	ISNULL(ID_Materska, -1) as IDParent ,			" &
                                        " 	isnull(CenovaSkupina,0) as CenovaSkupina, 			" &
                                        " 	isnull(ID_Area,-1) as IDArea, 			" &
                                        " 	isnull(Price_RCLevel,0) as RCLevel, 			" &
                                        " 	isnull(Stat,0) as IDStat, 			" &
                                        " 	(SELECT isnull(ID_Mena,-1) FROM SYSTEM_Kontakty with (nolock) WHERE ID=@IDPartner) as IDMena, 			" &
                                        " 	isnull(Price_CustomerMode,0) as Price_CustomerMode 			" &
                                        "				" &
                                        "			" &
                                        "			" &
                                        "				FROM	" &
                                        "			SYSTEM_Kontakty with (nolock) WHERE	" &
                                        "			ID=@IDPartner "
                    ' The command object is reused, so parameters from the previous query have to
                    ' be removed first.
                    tmpCmd.Parameters.Clear()
                    tmpCmd.Parameters.AddWithValue("@IDPartner", IDPartner)

                    rdr = tmpCmd.ExecuteReader
                    ' If the partner record is missing, IDPartnerParent and IDPartnerSubordinate
                    ' stay -1 and IDPartner keeps the passed value.
                    If rdr.Read = True Then
                        Me.IDPartnerSubordinate = IDPartner
                        Me.IDPartnerParent = CInt(rdr("IDParent"))
                        If Me.IDPartnerParent <> -1 Then
                            ' From here on IDPartner holds the parent company, and the second
                            ' query runs against it. The originally passed ID stays in
                            ' IDPartnerSubordinate.
                            Me.IDPartner = Me.IDPartnerParent
                        End If
                    End If
                    ' The reader must be closed before the same command and connection run the
                    ' second query, because a connection allows only one open reader here.
                    rdr.Close()

                    '2) ziska info o provozovne ---- protoze zakaznik je provozovna, 
                    '   a zakaznik nema vlastni ceny kvuli off-contract

                    tmpCmd.CommandText = " SELECT " &
                                        " 	ISNULL(ID_Materska, -1) as IDParent ,			" &
                                        " 	isnull(CenovaSkupina,0) as CenovaSkupina, 			" &
                                        " 	isnull(ID_Area,-1) as IDArea, 			" &
                                        " 	isnull(Price_RCLevel,0) as RCLevel, 			" &
                                        " 	isnull(Stat,0) as IDStat, 			" &
                                        " 	(SELECT isnull(ID_Mena,-1) FROM SYSTEM_Kontakty with (nolock) WHERE ID=@IDPartner) as IDMena, 			" &
                                        " 	isnull(Price_CustomerMode,0) as Price_CustomerMode, 			" &
                                        " 	isnull(Price_EnableCustom,0) as Price_EnableCustom 			" &
                                        "				" &
                                        "			" &
                                        "			" &
                                        "				FROM	" &
                                        "			SYSTEM_Kontakty with (nolock) WHERE	" &
                                        "			ID=(SELECT CASE WHEN isnull(Price_EnableCustom,0)=0 OR isnull(Je_Provozovna,0)=0 THEN @IDPartner ELSE ID END  FROM SYSTEM_Kontakty with (nolock) WHERE ID=@IDPrijemce) "
                    tmpCmd.Parameters.Clear()
                    ' This is the parent when one exists. The branch row is used only if the
                    ' branch has Price_EnableCustom set and is marked Je_Provozovna. Otherwise the
                    ' partner's row is read. The currency always comes from this partner, even
                    ' when the branch row is chosen.
                    tmpCmd.Parameters.AddWithValue("@IDPartner", Me.IDPartner)
                    tmpCmd.Parameters.AddWithValue("@IDPrijemce", IDPrijemce)

                    rdr = tmpCmd.ExecuteReader
                    ' If the receiver ID matches no record, the inner select returns NULL, no row
                    ' matches, and every property below keeps its default.
                    If rdr.Read = True Then
                        ' A missing price group reads as 0, a missing area as -1 and a missing
                        ' country as 0, because of the ISNULL defaults in the query.
                        Me.IDPriceLevel = CInt(rdr("CenovaSkupina"))
                        Me.IDPriceArea = CInt(rdr("IDArea"))
                        Me.RCLevel = CType(CInt(rdr("RCLevel")), Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel)
                        Me.IDPartnerCountry = CInt(rdr("IDStat"))

                        Me.PriceType = CType(CInt(rdr("Price_CustomerMode")), Partneri.Partner.CenovyRezimZakaznika)

                        Me.IDCurrencyPartner = CInt(rdr("IDMena"))
                        ' This is the flag of whichever row was selected. If the partner row was
                        ' used, it is the partner's own setting.
                        Me.BranchCustomPrices = CBool(IIf(rdr("Price_EnableCustom") = 1, True, False))


                        '3) untenahle bude v IDCurrencyPrice normalni cena, te mena v jake je zobrazeny "soupiska"(to co je v SettingForMenaKurz.IDMenaCurrency)
                        '   a v IDCurrencyAlternative bude ulozena cena altermativy(kterou si v nastaveni jednotne_mly cenotovce definujeme),
                        '   pokud existuje IDCurrencyAlternative tak se v kalukalaci(v rowbind.vb) vyjde z toho.
                        '   Jinak v IDCurrencyPrice bude soupiskova(kerou si definujeme pri vytvareni cen) a tato se pak postupne preconvertuje pres baseMena
                        If Me.IDCurrencyDefault <> Me.IDCurrencyPartner Then
                            Me.IDCurrencyPrice = Me.IDCurrencyPartner
                        Else
                            Me.IDCurrencyAlternative = SettingForMenaKurz.BasePriceCurrencyAlternative
                        End If


                    End If
                    rdr.Close()

                Catch ex As Exception
                    Throw ex
                Finally
                    ' This runs on both success and failure, so the reader and command are
                    ' released even if a query throws.
                    Database.Close(rdr, tmpCmd)
                End Try

            End Sub

            ''' <summary>
            ''' ID zakaznika ,
            ''' Pokud uvedem vetev, pak se jedna o vetev(provozovnu) a ID je pak nadrazeyi ZAKAZNIK/PARTNER
            ''' </summary>
            ''' <remarks></remarks>
            Public Property IDPartner As Integer = -1
            ''' <summary>
            ''' ID konkretni provozovny
            ''' </summary>
            ''' <remarks></remarks>
            Public Property IDPartnerBranch As Integer = -1 'ID konkretni provozovny
            Public Property BranchCustomPrices As Boolean = False 'Zda má provozovani vlastni ceny, nebo se pravidli nadrazeny zakaznik

            ''' <summary>
            ''' This stays -1 when the partner has no parent company.
            ''' </summary>
            Public Property IDPartnerParent As Integer = -1
            Public Property IDPartnerSubordinate As Integer = -1

            ''' <summary>
            ''' Nothing on an Integer is 0, which is the same value the query gives for a missing
            ''' price group.
            ''' </summary>
            Public Property IDPriceLevel As Integer = Nothing

            Public Property IDPriceArea As Integer = -1

            ''' <summary>
            ''' This default remains when no pricing record is found for the customer.
            ''' </summary>
            Public Property PriceType As Partneri.Partner.CenovyRezimZakaznika = Partneri.Partner.CenovyRezimZakaznika.Rabat_z_MOC
            Public Property IDPartnerCountry As Integer = -1

            Public Property RCLevel As Enums.RefferencePriceLevel = Enums.RefferencePriceLevel.SystemDefault

            'MENA
            Public Property IDCurrencyDefault As Integer = -1
            Public Property IDCurrencyPartner As Integer = -1
            '
            Public Property IDCurrencyPrice As Integer = -1
            Public Property IDCurrencyAlternative As Integer = -1
            '
        End Class

        ''' <summary>
        ''' Definuje aktuálně platnou akci na daný produkt. Pokud nemá žádnou akci platnou k nějaké části já obsahuje i datum platnosti na které se hodnota vztahuje.
        ''' </summary>
        ''' <remarks></remarks>
        Public Structure AkceNaProdukt
            ''' <summary>
            ''' Id akce na produkt.
            ''' </summary>
            ''' <remarks></remarks>
            Public IDAkce As Integer

            ''' <summary>
            ''' Určuje jestli na produkt je nebo není aktivní akce.
            ''' </summary>
            ''' <remarks></remarks>
            Public JevAkci As Boolean

            ''' <summary>
            ''' Název akce
            ''' </summary>
            ''' <remarks></remarks>
            Public NazevAkce As String

            ''' <summary>
            ''' Cena na akce
            ''' </summary>
            ''' <remarks></remarks>
            Public AkcniCena As Double
        End Structure


        ''' <summary>
        ''' Definuje možné stavy akce jako, jestli to je povolené k použití nebo je to jen dočasná akce, kterou je možné použít pouze s vymazátkem.
        ''' Akce zakázaná nemají omezenou platnost.
        ''' </summary>
        ''' <remarks></remarks>
        Public Enum StavAkce
            ''' <summary>
            ''' Akci nelze použít ani přes vymazátko.
            ''' </summary>
            ''' <remarks></remarks>
            _NA = -1
            ''' <summary>
            ''' Akce je platná.
            ''' </summary>
            ''' <remarks></remarks>
            Povoleno = 1
            ''' <summary>
            ''' Akci lze použít pouze přes vymazátko
            ''' </summary>
            ''' <remarks></remarks>
            Zakazano = 2
        End Enum

        Public Enum StanoveniZakladniSlevy
            ''' <summary>
            ''' Definise zakladni slevu na produkt. Tato sleva se uvodne bere jako zakladni a da se pozmenit v 
            ''' pozdějšim měnění u dané objednávky
            ''' </summary>
            ''' <remarks></remarks>
            SlevaProdavanehoProduktu = 1

            SlevaRidicihoProduktu = 2
            Ne = 1
            Ano = 2
        End Enum

        Public Enum StanoveniDodatecneSlevy

            SlevaProdavanehoProduktu = 1

            SlevaRidicihoProduktu = 2
            Ne = 1
            Ano = 2
        End Enum
    End Class


End Namespace
