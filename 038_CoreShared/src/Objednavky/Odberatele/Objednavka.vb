Imports Core.[Shared].Partneri
Imports Core.[Shared].WorldRegions
Imports Core.[Shared].Sidla
Imports InterfaceDefinition.Enums
Imports System.ComponentModel
Imports InterfaceDefinition.RALMETEC


Namespace Objednavky.Odberatele
Public Class Objednavka
    Public Shared Function PrintOrder(ByVal IDStredisko As Integer) As InterfaceDefinition.RALMETEC.OrderCreatingParams
        Dim Server As New IxlezaSQLCommand
        Dim clsParams As New InterfaceDefinition.RALMETEC.OrderCreatingParams
        Dim dr As SqlClient.SqlDataReader

        Try
            Server.CommandText = "SELECT * from PROVOZOVNY_CIS_Strediska with (nolock) WHERE ID=" & IDStredisko
            Server.Connection = Connection
            dr = Server.ExecuteReader

            If dr.Read Then

                If Not (IsDBNull(dr.Item("PrintOrder"))) Then
                    clsParams.iExpedice = IIf(CInt(dr.Item("PrintOrder")) = 0, False, True)
                Else : clsParams.iExpedice = False

                End If

                If Val(dr.Item("TypExpedice") & "") = 0 Then
                    clsParams.iExpediceTyp = OrderCreatingParams.TypExpedice.Expedice
                Else
                    clsParams.iExpediceTyp = OrderCreatingParams.TypExpedice.Predexpedice
                End If
                If Not (IsDBNull(dr.Item("PrintVS"))) Then
                    clsParams.iPrintOnVirtualServer = IIf(CInt(dr.Item("PrintVS")) = 0, False, True)
                Else : clsParams.iPrintOnVirtualServer = False

                End If

                clsParams.iExpediceIDTiskopis = Val(dr.Item("Print_IDReport") & "")
                clsParams.iExpediceTiskarna = Trim(dr.Item("Print_PrinterName") & "")
                clsParams.iVirtualServerName = Trim(dr.Item("Print_VSName") & "")
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Close(dr, Server)
        End Try
        Return clsParams
    End Function

    Public Shared Function Create(ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal IDDoprava As Integer, ByVal IDPripad As Integer, ByVal Poznamka As String, ByVal Expedice As Enums.ExpedicniMoment) As Integer
        Return Objednavka.Create(IDKontakt, IDPrijemce, IDDoprava, IDPripad, Poznamka, Expedice, -1, -1)
    End Function

    Public Shared Function Create(ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal IDDoprava As Integer, ByVal IDPripad As Integer, ByVal Poznamka As String, ByVal Expedice As Enums.ExpedicniMoment, ByVal IDSklad As Integer, ByVal IDStredisko As Integer) As Integer
        Return Create(IDKontakt, IDPrijemce, IDDoprava, IDPripad, Poznamka, Expedice, IDSklad, IDStredisko, DruhObjednavky.Reservation)
    End Function

    Public Shared Function Create(ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal IDDoprava As Integer, ByVal IDPripad As Integer, ByVal Poznamka As String, ByVal Expedice As Enums.ExpedicniMoment, ByVal IDSklad As Integer, ByVal IDStredisko As Integer, orderType As DruhObjednavky) As Integer
        '**** Vytvoreni nove Objednavky
        Dim InsertSQL As String
        Dim Server As IxlezaSQLCommand
        Dim NewID As Integer
        Dim ExchangeRate_ID As Double
        Dim HlavniMena As Integer
        Dim MenaOBJ As Integer
        Dim CisloObj As String
        '--------------------------------------------------
        Try
            NewID = Database.NewID("OBJEDNAVKY")
            CisloObj = "WOBJ" & Format(Now(), "yyyy") & NewID.ToString.PadLeft(5, "0")
            HlavniMena = Setting.SettingForMenaKurz.HlavniObchodniMena
            MenaOBJ = Partner.IDCurrency(IDKontakt)
            ExchangeRate_ID = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.SellInvoice, Partner.IDCurrencyPriceList(IDKontakt), IDKontakt).exRate
            If IDStredisko = -1 Then
                IDStredisko = Partner.IDStredisko(IDKontakt)
            End If
            If IDSklad = -1 Then
                IDSklad = Partner.IDSklad(IDKontakt)
            End If
            InsertSQL = "UPDATE     OBJEDNAVKY SET                               ID_Typ=" & 1 & _
                    ",            Datum=GetDate() ,            Cislo_Objednavky='" & CisloObj & _
                    "',            ID_Kontakt=" & IDKontakt & _
                    ",            ID_Objednatel=" & IDKontakt & _
                    ",            ID_Prijemce=" & IDPrijemce & _
                    ",            ID_Sklad=" & IDSklad & _
                    ",            ID_Stredisko=" & IDStredisko & _
                    ",            Cislo_Objednavky_Odberatele= '' ,            ID_Mena=" & HlavniMena & _
                    ",            ID_MenaCizi=" & MenaOBJ & _
                    ", " & vbTab & vbTab & vbTab & "Kurz=" & cSQLnum(ExchangeRate_ID) & _
                    ",            Poznamka='" & CorrectSQLString(Poznamka, 600) & _
                    "',            ID_Doprava=" & IDDoprava & _
                    ",            Termin=GetDate(),            Odeslani=" & CInt(Expedice) & _
                    " ,            Je_Vyrizeno=0 , " & vbTab & vbTab & vbTab & "ID_Uzivatel= -61, " & vbTab & vbTab & vbTab & "ID_OdeslaniZpusob=" & orderType & _
                    " WHERE      ID=" & NewID
            Server = New IxlezaSQLCommand(InsertSQL, Connection)
            Try
                Server.ExecuteNonQuery(10)
            Finally
                Close(Server)
            End Try

            Create = NewID

            ImportInfoDodavatel(NewID, IDKontakt, HlavniMena)
            ImportInfoOdberatel(NewID, IDKontakt)
            ImportInfoPrijemce(NewID, IDPrijemce, Partner.IDCurrency(IDKontakt))

        Catch ex As Exception
            Throw
        End Try


    End Function

    Public Shared Function Create_Eshop(lockReleaseOnNewOrder As Boolean, maloobchod As Boolean, IDPartner As Integer, IDPrijemce As Integer, IDSklad As Integer, IDStredisko As Integer, _
        IDSkupinaDoprav As Integer, IDMena As Integer, IDMenaCizi As Integer, IDTypUhrady As InterfaceDefinition.RALMETECPartners.PartnerPaymentType, _
        Adresa_ODB_Nazev As String, Adresa_ODB_Ulice As String, Adresa_ODB_Mesto As String, Adresa_ODB_PSC As String, Adresa_ODB_Stat As String, Adresa_ODB_ICO As String, Adresa_ODB_DIC As String, Adresa_ODB_tel As String, _
        Adresa_PRJ_Nazev As String, Adresa_PRJ_Ulice As String, Adresa_PRJ_Mesto As String, Adresa_PRJ_PSC As String, Adresa_PRJ_Stat As String, _
        Poznamka As String, _
        druhObjednavky As InterfaceDefinition.Enums.DruhObjednavky, _
        termin As Nullable(Of DateTime), platba As InterfaceDefinition.Enums.ObjednavkaPlatba, objednavkaZpusobPlatby As Boolean, Optional IDZasilkovna As Integer = -1, Optional WaitForNextOrder As Boolean = False, Optional CustomOrderID As String = "") As Integer
        '**** Vytvoreni nove Objednavky
        Dim InsertSQL As String
        Dim Server As IxlezaSQLCommand
        Dim ExchangeRate_ID As Double
        Dim NewID As Integer
        Dim NewIDSeparate As Integer = -1
        Dim finalDocumentType As Integer
        Dim finalDocumentSeparate As Integer

        Dim IDParent As Integer = Partner.GetParentPartner(IDPartner)

        If IDParent > 0 Then
            NewIDSeparate = IDPartner
            IDPartner = IDParent
        End If

        finalDocumentType = Nothing
        finalDocumentSeparate = Nothing

        If objednavkaZpusobPlatby = True And platba <> InterfaceDefinition.Enums.ObjednavkaPlatba.Bez Then
            If IDTypUhrady = InterfaceDefinition.RALMETECPartners.PartnerPaymentType.Credit Then
                If platba = InterfaceDefinition.Enums.ObjednavkaPlatba.Karta Then
                    finalDocumentType = InterfaceDefinition.PaymentDocTypes.Invoice
                ElseIf platba = 2 Then
                    finalDocumentType = InterfaceDefinition.PaymentDocTypes.CreditCardInvoice
                End If
            ElseIf IDTypUhrady = InterfaceDefinition.RALMETECPartners.PartnerPaymentType.NeedCreateInvoice Then
                If platba = InterfaceDefinition.Enums.ObjednavkaPlatba.Karta Then
                    finalDocumentType = InterfaceDefinition.PaymentDocTypes.Invoice
                ElseIf platba = InterfaceDefinition.Enums.ObjednavkaPlatba.Hotovost Then
                    finalDocumentType = InterfaceDefinition.PaymentDocTypes.Pokladni_doklad
                ElseIf platba = 2 Then
                    finalDocumentType = InterfaceDefinition.PaymentDocTypes.CreditCardInvoice
                ElseIf platba = InterfaceDefinition.Enums.ObjednavkaPlatba.OnLine_Uhrada Then
                    finalDocumentType = InterfaceDefinition.PaymentDocTypes.Bankomat
                End If
            End If


            finalDocumentSeparate = 1
        End If

        If IDPrijemce = -1 Then IDPrijemce = IDPartner
        IDSklad = IIf(IDSklad = -1, Partner.IDSklad(IDPrijemce), IDSklad)
        IDStredisko = IIf(IDStredisko = -1, Partner.IDStredisko(IDPrijemce), IDStredisko)
        ExchangeRate_ID = 1

        If IDMena <> IDMenaCizi Then
            ExchangeRate_ID = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.SellInvoice, IDMenaCizi, IDPartner).exRateSell
        End If

        Dim termin_string As String = String.Empty
        If termin.HasValue Then
            termin_string = String.Format("dateadd(ss, 1, dateadd(mm, ({0} - 1900) * 12 + {1} - 1 , {2} - 1))", termin.Value.Year, termin.Value.Month, termin.Value.Day)
        Else
            termin_string = "GETDATE()"
        End If

        '--------------------------------------------------'
        InsertSQL = ""
        NewID = Database.NewID("OBJEDNAVKY")
        InsertSQL = "UPDATE OBJEDNAVKY SET               ID_Typ=" & 1 & ", " & _
                    "           ID_Kontakt=" & IDPartner & ", " & _
                    "           ID_Objednatel=" & IDPartner & ", " & _
                    "           ID_Prijemce=" & IDPrijemce & ", " & _
                    "           ID_Stredisko=" & IDStredisko & ", " & _
                    "           ID_Sklad=" & IDSklad & ", " & _
                    "           ID_Doprava=" & IDSkupinaDoprav & ", " & _
                    "           ID_Mena=" & IDMena & ", " & _
                    "           ID_MenaCizi=" & IDMenaCizi & ", " & _
                    vbTab & vbTab & vbTab & "Kurz=" & Database.cSQLnum(ExchangeRate_ID) & ", " & _
                    "           Cislo_Objednavky='" & IIf(maloobchod, "MOBJ", "WOBJ") & Format(Now(), "yyyy") & NewID.ToString.PadLeft(5, "0") & "', " & _
                    "           Datum=GetDate(), " & _
                    "           Termin=" & termin_string & ", " & _
                    "           Poznamka='" & Database.CorrectSQLString(Poznamka, 300) & "', " & _
                    "           ID_Uzivatel=" & IIf(maloobchod, -155, -55) & ", " & _
                    vbTab & vbTab & vbTab & "Castka=NULL, " & _
                    vbTab & vbTab & vbTab & "Castka_Cizi=NULL, " & _
                    "           ID_FormaUhrady=" & IDTypUhrady & ", " & _
                    "           Adresa_ODB_Nazev='" & Database.CorrectSQLString(Adresa_ODB_Nazev, 140) & "' , " & _
                    "           Adresa_ODB_Ulice='" & Database.CorrectSQLString(Adresa_ODB_Ulice, 100) & "' , " & _
                    "           Adresa_ODB_Mesto='" & Database.CorrectSQLString(Adresa_ODB_Mesto, 140) & "' , " & _
                    "           Adresa_ODB_PSC='" & Database.CorrectSQLString(Adresa_ODB_PSC, 10) & "' , " & _
                    "           Adresa_ODB_Stat='" & Database.CorrectSQLString(Adresa_ODB_Stat, 50) & "' , " & _
                    "           Adresa_ODB_ICO='" & Database.CorrectSQLString(Adresa_ODB_ICO, 20) & "' , " & _
                    "           Adresa_ODB_DIC='" & Database.CorrectSQLString(Adresa_ODB_DIC, 20) & "' , " & _
                    "           Adresa_ODB_tel='" & Database.CorrectSQLString(Adresa_ODB_tel, 50) & "' ,  " & _
                    "           Adresa_PRJ_Nazev='" & Database.CorrectSQLString(Adresa_PRJ_Nazev, 140) & "' , " & _
                    "           Adresa_PRJ_Ulice='" & Database.CorrectSQLString(Adresa_PRJ_Ulice, 100) & "' , " & _
                    "           Adresa_PRJ_Mesto='" & Database.CorrectSQLString(Adresa_PRJ_Mesto, 140) & "' , " & _
                    "           Adresa_PRJ_PSC='" & Database.CorrectSQLString(Adresa_PRJ_PSC, 10) & "' , " & _
                    "           Adresa_PRJ_Stat='" & Database.CorrectSQLString(Adresa_PRJ_Stat, 50) & "',  " & _
                    vbTab & vbTab & vbTab & "ID_OdeslaniZpusob=" & druhObjednavky & ", ID_Podrizeny=" & NewIDSeparate & ", " & _
                    "           FinalDocumentSeparate = " & finalDocumentSeparate & ", " & _
                    "           FinalDocumentType = " & finalDocumentType & ", " & _
                    "           ID_Doprava_Poddoprava = " & IIf(Not IDZasilkovna = -1, String.Concat(IDZasilkovna.ToString, ", "), " NULL, ") & _
                    "           LockRelease = " & IIf(lockReleaseOnNewOrder = True, 1, 0) & ", " & _
                    "           WaitForNextOrder = " & IIf(WaitForNextOrder = True, 1, 0) & ", " & _
                    "          Cislo_Objednavky_Odberatele = '" & Replace(CustomOrderID, "'", "''") & "' " & _
                    "WHERE      ID=" & NewID

        Server = New IxlezaSQLCommand(InsertSQL, Connection)
        Try
            Server.ExecuteNonQuery(10)
        Finally
            Close(Server)
        End Try

        Create_Eshop = NewID


    End Function


    Public Shared Sub ImportInfoDodavatel(ByVal ID As Integer, ByVal idKontakt As Integer, ByVal IDMena As Integer)
        Dim Server As IxlezaSQLCommand
        Try
            With Sidlo.AdresaSidla


                Server = New IxlezaSQLCommand("UPDATE     OBJEDNAVKY SET        Adresa_DOD_Nazev='" & CorrectSQLString(.Nazev, 140) & _
                                              "',        Adresa_DOD_Ulice='" & CorrectSQLString(.AdrUlice, 100) & _
                                              "',        Adresa_DOD_Mesto='" & CorrectSQLString(.AdrMesto, 140) & _
                                              "',        Adresa_DOD_PSC='" & CorrectSQLString(.AdrPSC, 10) & _
                                              "',        Adresa_DOD_Okres='" & CorrectSQLString(.AdrOkres, 50) & _
                                              "',        Adresa_DOD_Kraj='" & CorrectSQLString(.AdrKraj, 30) & _
                                              "',        Adresa_DOD_Stat='" & CorrectSQLString(.AdrStat, 50) & _
                                              "',        Adresa_DOD_ICO='" & CorrectSQLString(.ICO, 20) & _
                                              "',        Adresa_DOD_DIC='" & CorrectSQLString(.DIC, 20) & _
                                              "',        Adresa_DOD_ICDPH='" & CorrectSQLString(.DIC2, 20) & _
                                              "',        DOD_Telefon='" & CorrectSQLString(.AdrTelefon, 30) & _
                                              "',        DOD_Fax='" & CorrectSQLString(.AdrFax, 30) & _
                                              "',        DOD_Mobil='" & CorrectSQLString(.AdrMobil, 30) & _
                                              "',        DOD_Email='" & CorrectSQLString(.AdrEmail, 60) & _
                                              "',        DOD_Www='" & CorrectSQLString(.AdrWww, 50) & _
                                              "',        DOD_Banka_Nazev='" & CorrectSQLString(Setting.SettingForBankaPokladnaUhrady.BankovniUcet(idKontakt, IDMena).NazevBanky, 120) & _
                                              "',        DOD_Banka_Ucet='" & CorrectSQLString(Setting.SettingForBankaPokladnaUhrady.BankovniUcet(idKontakt, IDMena).CisloUctuProTisk, 50) & _
                                              "' FROM   OBJEDNAVKY WHERE      ID=" & ID, Connection)
                Server.ExecuteNonQuery(10)
                Close(Server)
            End With
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Shared Sub ImportInfoOdberatel(ByVal ID As Integer, ByVal IDOdberatel As Integer)
        Dim Server As IxlezaSQLCommand
        Try
            With Partner.PartnerInfo(IDOdberatel, False)
                Server = New IxlezaSQLCommand("UPDATE     OBJEDNAVKY SET        Adresa_ODB_Nazev='" & CorrectSQLString(.NazevFirmy, 120) & "', Adresa_ODB_Ulice='" & CorrectSQLString(.Adresa_Ulice, 100) & _
                                                   "', Adresa_ODB_Mesto='" & CorrectSQLString(.Adresa_Mesto, 140) & "', Adresa_ODB_PSC='" & CorrectSQLString(.Adesa_PSC, 10) & _
                                                   "', Adresa_ODB_Okres='" & CorrectSQLString(.Adresa_Okres, 50) & "', Adresa_ODB_Kraj='" & CorrectSQLString(.Adresa_Kraj, 30) & _
                                                   "', Adresa_ODB_Stat='" & CorrectSQLString(.Adresa_Stat, 50) & "', Adresa_ODB_ICO='" & CorrectSQLString(.nums_ICO, 20) & _
                                                   "', Adresa_ODB_DIC='" & CorrectSQLString(.nums_DIC, 20) & "', Adresa_ODB_ICDPH='" & CorrectSQLString(.nums_DIC2, 20) & "', ODB_Telefon='" & CorrectSQLString(.kontakt_Telefon, 30) & _
                                                   "', ODB_Fax='" & CorrectSQLString(.kontakt_Fax, 30) & "', ODB_Mobil='" & CorrectSQLString(.kontakt_Mobil, 30) & "', ODB_Email='" & CorrectSQLString(.kontakt_Email, 60) & _
                                                   "', ODB_Www='" & CorrectSQLString(.kontakt_Www, 50) & _
                                                   "' FROM       OBJEDNAVKY WHERE      ID=" & ID, Connection)
                Server.ExecuteNonQuery(10)
                Close(Server)
            End With
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    Public Shared Sub ImportInfoPrijemce(ByVal ID As Integer, ByVal IDPrijemce As Integer, ByVal IDMena As Integer)
        Dim Server As IxlezaSQLCommand
        Try
            With Partner.PartnerInfo(IDPrijemce, False)
                Server = New IxlezaSQLCommand("UPDATE     OBJEDNAVKY SET        Adresa_PRJ_Nazev='" & CorrectSQLString(.NazevFirmy, 120) & "', Adresa_PRJ_Ulice='" & CorrectSQLString(.Adresa_Ulice, 100) & _
                                              "', Adresa_PRJ_Mesto='" & CorrectSQLString(.Adresa_Mesto, 140) & "', Adresa_PRJ_PSC='" & CorrectSQLString(.Adesa_PSC, 10) & _
                                              "', Adresa_PRJ_Okres='" & CorrectSQLString(.Adresa_Okres, 50) & "', Adresa_PRJ_Kraj='" & CorrectSQLString(.Adresa_Kraj, 30) & _
                                              "', Adresa_PRJ_Stat='" & CorrectSQLString(.Adresa_Stat, 50) & "', Adresa_PRJ_ICO='" & CorrectSQLString(.nums_ICO, 20) & _
                                              "', Adresa_PRJ_DIC='" & CorrectSQLString(.nums_DIC, 20) & _
                                              "', PRJ_Telefon='" & CorrectSQLString(.kontakt_Telefon, 30) & _
                                              "', PRJ_Fax='" & CorrectSQLString(.kontakt_Fax, 30) & "', PRJ_Mobil='" & CorrectSQLString(.kontakt_Mobil, 30) & _
                                              "', PRJ_Email='" & CorrectSQLString(.kontakt_Email, 60) & _
                                              "', PRJ_Www='" & CorrectSQLString(.kontakt_Www, 50) & _
                                              "' FROM       OBJEDNAVKY WHERE      ID=" & ID, Connection)
                Server.ExecuteNonQuery(10)
                Close(Server)
            End With
        Catch ex As Exception
            MsgBox("Error in: " & System.Reflection.MethodBase.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation)
        End Try
    End Sub

    Shared Property DistributedInfo(ByVal IDObjednavka As Integer) As String
        Get
            Dim Server As New IxlezaSQLCommand("SELECT DistributedPartnerInfo FROM OBJEDNAVKY with (nolock) WHERE ID=" & IDObjednavka, Database.Connection)
            DistributedInfo = Trim(Server.ExecuteScalar & "")
            Close(Server)
        End Get
        Set(ByVal value As String)
            Dim Server As New IxlezaSQLCommand("UPDATE OBJEDNAVKY SET DistributedPartnerInfo='" & Database.CorrectSQLString(value, 150) & "' WHERE ID=" & IDObjednavka, Database.Connection)
            Server.ExecuteNonQuery(10)
            Close(Server)
        End Set
    End Property


    Shared Property Tisknuto(ByVal ID As Integer) As Boolean
        Get
            Dim Server As New IxlezaSQLCommand("SELECT Printed FROM OBJEDNAVKY with (nolock) WHERE ID=" & ID, Database.Connection)
            Tisknuto = IIf(Val(Server.ExecuteScalar & "") = 1, True, False)
            Close(Server)
        End Get
        Set(ByVal value As Boolean)
            Dim Server As IxlezaSQLCommand
            Server = New IxlezaSQLCommand("UPDATE OBJEDNAVKY SET Printed=" & IIf(value = True, 1, 0) & "  WHERE ID=" & ID, Database.Connection)
            Server.ExecuteNonQuery(10)
            Close(Server)
        End Set
    End Property

    Shared ReadOnly Property IDMena(ByVal ID As Integer) As Integer
        Get
            Dim Server As New IxlezaSQLCommand("SELECT ID_Mena FROM OBJEDNAVKY with (nolock) WHERE ID=" & ID, Database.Connection)
            IDMena = Val(Server.ExecuteScalar & "")
            Close(Server)

            If IDMena = 0 Then Return Currency.MainCurrency.ID
            Return IDMena
        End Get
    End Property

    Shared ReadOnly Property IDMenaCizi(ByVal ID As Integer) As Integer
        Get
            Dim Server As New IxlezaSQLCommand("SELECT ID_MenaCizi FROM OBJEDNAVKY with (nolock) WHERE ID=" & ID, Database.Connection)
            IDMenaCizi = Val(Server.ExecuteScalar & "")
            Close(Server)
            If IDMenaCizi = 0 Then Return Currency.MainCurrency.ID
            Return IDMenaCizi
        End Get
    End Property

    Public Shared Function CreateItem_NEW(ByVal IDOrder As Integer, ByVal IDProdukt As Integer, ByVal IDSkladKarta As Integer, ByVal IDMJednotka As Integer, ByVal Produkt_Text As String, ByVal Mnozstvi As Double, ByVal Mnozstvi_Expedovat As Double, _
    ByVal Mnozstvi_Zrusit As Double, ByVal CenaMJCizi As Double, ByVal CenaMJCizi2 As Double, _
    ByVal CenaMJPoSleveCizi As Double, ByVal CenaMJPoSleveCizi2 As Double, ByVal SlevaProcenta As Double, _
    ByVal KodPolozkyVyrobce As String, ByVal NazevPolozkyVyrobce As String, ByVal Poznamka As String, _
    DistributedOrder As Boolean, HistoryInfo As InterfaceDefinition.RALMETEC.SearchHistoryItemDescriptor, _
    Neobjednavat As Boolean, Optional idVozidlo As Integer = -1, Optional AkcniCena As Boolean = False, Optional CustomerBranch As String = "", _
    Optional ByVal pausedItemIsAlowed As Boolean = False) As Integer
        Dim InsertSQL As String
        Dim Server As IxlezaSQLCommand
        Dim CenaMJ As Double
        Dim CenaMJ2 As Double
        Dim CenaMJPoSleve As Double
        Dim CenaMJPoSleve2 As Double
        Dim PolozkaTable As String = IIf(DistributedOrder = False, "OBJEDNAVKY_Polozky", "OBJEDNAVKY_Polozky_Distributors")

        Dim NewID As Integer
        Dim ExchangeRate_ID As Double
        Dim Rate_Divide As Boolean
        Dim idCurrency As Integer


        '--------------------------------------------------'
        InsertSQL = ""
        NewID = Database.NewID(PolozkaTable)


        Rate_Divide = Setting.SettingForMenaKurz.RateDivide
        idCurrency = Objednavka.IDMenaCizi(IDOrder)
        ExchangeRate_ID = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.SellInvoice, idCurrency, -1).exRate

        'prepocty ceny pro hlavni a cizi menu

        CenaMJ = 0
        CenaMJ2 = 0

        CenaMJPoSleve = 0
        CenaMJPoSleve2 = 0

        If Rate_Divide = False Then
            CenaMJ = CenaMJCizi * ExchangeRate_ID
            CenaMJ2 = CenaMJCizi2 * ExchangeRate_ID

            CenaMJPoSleve = CenaMJPoSleveCizi * ExchangeRate_ID
            CenaMJPoSleve2 = CenaMJPoSleveCizi2 * ExchangeRate_ID

        Else
            CenaMJ = CenaMJCizi / ExchangeRate_ID
            CenaMJ2 = CenaMJCizi2 / ExchangeRate_ID

            CenaMJPoSleve = CenaMJPoSleveCizi / ExchangeRate_ID
            CenaMJPoSleve2 = CenaMJPoSleveCizi2 / ExchangeRate_ID
        End If
        '----------------
        InsertSQL = "UPDATE  " & PolozkaTable & " SET    " & _
                    "           ID_Objednavka=" & IDOrder & " , " & _
                    "           ID_Produkt=" & IDProdukt & " , " & _
                    "           ID_MJednotka=" & IDMJednotka & " , " & _
                    "           ID_SkladKarta=" & IDSkladKarta & " , " & _
                    "           Cizi_Kod='" & CorrectSQLString(KodPolozkyVyrobce, 30) & "' , " & _
                    "           Cizi_Nazev='" & CorrectSQLString(NazevPolozkyVyrobce, 150) & "' , " & _
                    "           Mnozstvi=" & cSQLnum(Mnozstvi) & " , " & _
                    "           Mnozstvi_Dodano=0 , " & _
                    "           Mnozstvi_Zruseno=" & cSQLnum(Mnozstvi_Zrusit) & " , " & _
                    vbTab & vbTab & vbTab & "ID_Mena=" & cSQLnum(idCurrency) & ", " & _
                    vbTab & vbTab & vbTab & "Kurz=" & cSQLnum(ExchangeRate_ID) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_MJ=" & cSQLnum(CenaMJ) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_MJ2=" & cSQLnum(CenaMJ2) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_MJ_Cizi=" & cSQLnum(CenaMJCizi) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_MJ_Cizi2=" & cSQLnum(CenaMJCizi2) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_Celkem=" & cSQLnum(CenaMJ * Mnozstvi) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_Celkem2=" & cSQLnum(CenaMJ2 * Mnozstvi) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_Celkem_Cizi=" & cSQLnum(CenaMJCizi * Mnozstvi) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_Celkem_Cizi2=" & cSQLnum(CenaMJCizi2 * Mnozstvi) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_MJ_PoSleve=" & cSQLnum(CenaMJPoSleve) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_MJ_PoSleve2=" & cSQLnum(CenaMJPoSleve2) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_MJ_PoSleve_Cizi=" & cSQLnum(CenaMJPoSleveCizi) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_MJ_PoSleve_Cizi2=" & cSQLnum(CenaMJPoSleveCizi2) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_Celkem_PoSleve=" & cSQLnum(CenaMJPoSleve * Mnozstvi) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_Celkem_PoSleve2=" & cSQLnum(CenaMJPoSleve2 * Mnozstvi) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_Celkem_PoSleve_Cizi=" & cSQLnum(CenaMJPoSleveCizi * Mnozstvi) & ", " & _
                    vbTab & vbTab & vbTab & "Cena_Celkem_PoSleve_Cizi2=" & cSQLnum(CenaMJPoSleveCizi2 * Mnozstvi) & ", " & _
                    vbTab & vbTab & vbTab & "Sleva_Procenta=" & cSQLnum(SlevaProcenta) & ", " & _
                    vbTab & vbTab & vbTab & "Sleva_Castka=" & cSQLnum((CenaMJ * Mnozstvi) - (CenaMJPoSleve * Mnozstvi)) & ", " & _
                    vbTab & vbTab & vbTab & "Sleva_Castka2=" & cSQLnum((CenaMJ2 * Mnozstvi) - (CenaMJPoSleve2 * Mnozstvi)) & ", " & _
                    vbTab & vbTab & vbTab & "Sleva_Castka_Cizi=" & cSQLnum((CenaMJCizi * Mnozstvi) - (CenaMJPoSleveCizi * Mnozstvi)) & ", " & _
                    vbTab & vbTab & vbTab & "Sleva_Castka_Cizi2=" & cSQLnum((CenaMJCizi2 * Mnozstvi) - (CenaMJPoSleveCizi2 * Mnozstvi)) & ", " & _
                    "           ID_TypPolozky=1 , " & _
                    "           ID_Pripad=-1 , " & _
                    "           Mnozstvi_Expedovat=" & cSQLnum(Mnozstvi_Expedovat) & " , " & _
                    "           Polozka_Text='" & CorrectSQLString(Produkt_Text, 450) & "', " & _
                    "           HistoryInfo='" & CorrectSQLString(HistoryInfo.SerializedItem, 300) & "', " & _
                    vbTab & vbTab & vbTab & "Nerezervovat=0, " & _
                    "           Neobjednavat=" & IIf(Neobjednavat = True, 1, 0) & ", " & _
                    "           Vychystano=" & IIf(Mnozstvi > 0 And Neobjednavat = True, 1, 0) & ", " & _
                    "           workstateID=" & IIf(pausedItemIsAlowed = True And Neobjednavat = False, "-2", "0") & ", " & _
                    "           ID_Vozidlo=" & idVozidlo & ", ActionPrice=" & IIf(AkcniCena = True, "1", "0") & ", " & _
                    "CustomerInfo1='" & Left(CustomerBranch.Replace("'", ""), 50) & "' " & _
                    "WHERE      ID=" & NewID


        Server = New IxlezaSQLCommand(InsertSQL, Database.Connection)
        Try
            Server.ExecuteNonQuery(10)
        Finally
            Close(Server)
        End Try

        Return NewID

    End Function

    Public Shared Function OrderToDeliveryNote(ByVal IDOrder As Integer, ByVal IDSklad As Integer, ByVal IDStredisko As Integer) As InterfaceDefinition.RALMETECInformation.DeliveryNote
        Dim newID As Integer = NETCore.Sklad.Vydejka.CreateFromOrder(IDOrder, IDSklad, IDStredisko)
        Return DeliveryNotes.GetDeliveryNoteByID(newID)
    End Function


    Shared ReadOnly Property IDSklad(ByVal ID As Integer) As Integer
        Get
            Dim Server As New IxlezaSQLCommand
            Dim NewID As Integer
            Server.Connection = Connection
            Try
                Server.CommandText = "SELECT ID_Sklad FROM OBJEDNAVKY with (nolock) WHERE ID=" & ID
                NewID = Val(Server.ExecuteScalar & "")
                If NewID = 0 Then
                    Return -1
                End If
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                Close(Server)
            End Try

            Return NewID
        End Get
    End Property

    Shared ReadOnly Property IDStredisko(ByVal ID As Integer) As Integer
        Get
            Dim Server As New IxlezaSQLCommand
            Dim NewID As Integer
            Server.Connection = Connection
            Try
                '--------------------------------------------------
                Server.CommandText = "SELECT ID_Stredisko FROM OBJEDNAVKY with (nolock) WHERE ID=" & ID
                NewID = Val(Server.ExecuteScalar & "")
                If NewID = 0 Then
                    Return -1
                End If
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                Close(Server)
            End Try
            Return NewID
        End Get
    End Property


    Shared Property IDDruh(ByVal ID As Integer) As DruhObjednavky
        Get
            Dim Server As New IxlezaSQLCommand
            Server.Connection = Connection
            Try
                '--------------------------------------------------
                Server.CommandText = "SELECT ID_OdeslaniZpusob FROM OBJEDNAVKY with (nolock) WHERE ID=" & ID
                Return Val(Server.ExecuteScalar & "")
            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Return Nothing
            Finally
                Close(Server)
            End Try
        End Get
        Set(ByVal value As DruhObjednavky)
            Dim Server As New IxlezaSQLCommand
            Server.Connection = Connection
            Try
                Server.CommandText = "UPDATE" & vbTab & "OBJEDNAVKY SET ID_OdeslaniZpusob=" & value & " WHERE ID=" & ID
                Server.ExecuteNonQuery(10)

            Catch ex As Exception
                ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                Close(Server)
            End Try
        End Set
    End Property


    Shared Property Nerezervovat(ByVal IDPolozka As Integer) As Boolean
        Get
            Dim Server As New IxlezaSQLCommand("SELECT Nerezervovat FROM OBJEDNAVKY_Polozky with (nolock) WHERE ID=" & IDPolozka, Database.Connection)
            Nerezervovat = IIf(Val(Server.ExecuteScalar & "") = 0, False, True)
            Close(Server)
        End Get
        Set(ByVal value As Boolean)
            Dim Server As IxlezaSQLCommand
            Server = New IxlezaSQLCommand("UPDATE OBJEDNAVKY_Polozky SET Nerezervovat=" & IIf(value = True, 1, 0) & " WHERE ID=" & IDPolozka, Database.Connection)
            Server.ExecuteNonQuery(10)
            Close(Server)
        End Set
    End Property

    Public Shared Function AddToFastRelease(ByVal ID As Integer) As Boolean
        Dim Server As New IxlezaSQLCommand
        Server.Connection = Connection
        Try
            Dim IDStredisko As Integer
            Dim skladID As Integer
            Dim druh As DruhObjednavky
            IDStredisko = Objednavka.IDStredisko(ID)
            skladID = Objednavka.IDSklad(ID)
            druh = Objednavka.IDDruh(ID)
            If Core.[Shared].Setting.SettingForSkladProdukty.UvolneniObjednavky(druh, skladID) = Setting.SettingForSkladProdukty.OrderReleaseInterval.Immediate Then

                With Server
                    .CommandText = "INSERT INTO" & vbTab & "OBJEDNAVKY_FastRelease " & _
                                                     StrDup(6, vbTab) & "(" & _
                                                     StrDup(6, vbTab) & "IDSklad, " & _
                                                     StrDup(6, vbTab) & "IDStredisko, " & _
                                                     StrDup(6, vbTab) & "IDObjednavka, " & _
                                                     StrDup(6, vbTab) & "DateCreated, " & _
                                                     StrDup(6, vbTab) & "Commited " & _
                                                     StrDup(6, vbTab) & ") SELECT" & StrDup(3, vbTab) & skladID & " , " & _
                                                     StrDup(6, vbTab) & IDStredisko & " , " & _
                                                     StrDup(6, vbTab) & ID & " , " & _
                                                     StrDup(6, vbTab) & "GetDate() , " & _
                                                     StrDup(6, vbTab) & "0  "
                    .ExecuteNonQuery(10)
                    AddToFastRelease = True
                End With

            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Close(Server)
        End Try
    End Function

    Public Structure CreateOrderResponse
        Dim NewOrderID As Integer
        Dim NewOrderIDDistributed As Integer
    End Structure

End Class

End Namespace
