' Converts a shop's settings between a WEB2Configuration object and encrypted XML in which every
' setting is one attribute of a single Configuration element under an Ixleza.Web2 root. Load
' decrypts through CryptoGraphy.DecryptXMLSetting, parses the text and copies attributes into a
' new WEB2Configuration, wrapping most reads in their own Try so that a missing or malformed
' attribute gives a default instead of a failure. Save builds the same element from a
' WEB2Configuration and passes its XML to CryptoGraphy.EncryptXMLSetting. The two methods share no
' state and agree only through identical attribute names and value formats, so a setting that is
' added or renamed must change in both.
Imports System.Web
Imports System.Xml

''' <summary>
''' Has no fields and both methods are Shared, so it is used without creating an instance. Load and
''' Save are a matched pair: each attribute Save writes is read back by Load under the same name,
''' and the text format Save picks for a value (Boolean text, a number, or an enum member name) is
''' the one Load's parser for that attribute accepts.
''' </summary>
Public Class Web2ConfigurationLoader


    ''' <summary>
    ''' Returns a filled WEB2Configuration, or Nothing when anything outside the inner Try blocks
    ''' throws. Attributes fall into three kinds. A few are read with no guard, so if one is absent
    ''' the whole load fails. Most sit in their own Try and fall back to a fixed default. Some share
    ''' one Try, so a failure in any of them resets the whole group. The file argument goes only to
    ''' DecryptXMLSetting, and no key or IV is passed on this side.
    ''' </summary>
    Public Shared Function Load(ByVal file As String) As WEB2Configuration
        ' This outer Try turns any exception the inner blocks do not catch (bad decryption output,
        ' malformed XML, the wrong element path, or a missing required attribute) into a Nothing
        ' return, so callers must check the result before using it.
        Try
            Dim doc As New XmlDocument
            ' With no resolver, XmlDocument does not fetch external DTDs or entities that the
            ' decrypted text refers to while it parses. It has to be set before LoadXml, because
            ' resolution takes place during parsing.
            doc.XmlResolver = Nothing
            ' LoadXml parses a string, so DecryptXMLSetting must hand back the XML text itself. If
            ' the decrypted text is not well-formed XML, LoadXml throws and the outer Catch
            ' returns Nothing.
            doc.LoadXml(CryptoGraphy.DecryptXMLSetting(file))
            ' The element names must match those Save writes: "Ixleza.Web2", then
            ' "Configuration". If either element is absent, SelectSingleNode gives Nothing and the
            ' next member access throws, again yielding Nothing.
            Dim configNode As XmlNode = doc.SelectSingleNode("Ixleza.Web2").SelectSingleNode("Configuration")
            ' The new instance starts with whatever values WEB2Configuration gives it. Reads whose
            ' Catch is empty, such as ConnectionString2 and AllstarID, leave those starting values
            ' in place when their attribute is missing.
            Dim result As New WEB2Configuration()
            ' This read has no guard, so ConnectorType is required. Converting a string to an enum
            ' with CType goes through numeric conversion, so the text must be a number. Save
            ' writes CInt of the value, which fits. A missing attribute makes Attributes return
            ' Nothing, .Value then throws, and Load returns Nothing.
            result.ConnectorType = CType(configNode.Attributes("ConnectorType").Value, ConnectorTypes)
            Try
                ' MarketType is optional. Text that is missing or not numeric throws inside CType,
                ' and the Catch falls back to B2B.
                result.MarketType = CType(configNode.Attributes("MarketType").Value, Enums.MarketTypes)
            Catch ex As Exception
                result.MarketType = Enums.MarketTypes.B2B
            End Try
            Try
                ' Save writes Booleans as the text "True" or "False", which CBool reads back. A
                ' missing attribute gives False here.
                result.ShopAsCatalog = CBool(configNode.Attributes("ShopAsCatalog").Value)
            Catch ex As Exception
                result.ShopAsCatalog = False
            End Try
            ' Like ConnectorType this read is unguarded, so a file without a ConnectionString
            ' attribute fails to load at all.
            result.DatabaseConnectionString = configNode.Attributes("ConnectionString").Value
            Try
                ' The Catch is empty, so a missing ConnectionString2 leaves the property at the
                ' new instance's starting value and does not set it to an empty string.
                result.DatabaseConnectionString2 = configNode.Attributes("ConnectionString2").Value
            Catch ex As Exception

            End Try
            Try
                ' Takes the service connection string from the file first and, if the attribute is
                ' absent, from the application's configuration entry named serviceCS. If neither
                ' exists, the inner empty Catch swallows the second failure and the property keeps
                ' its starting value.
                result.DatabaseConnectionStringService = configNode.Attributes("ConnectionStringService").Value
            Catch ex As Exception
                Try
                    ' ConnectionStrings returns Nothing for an unknown name, so .ConnectionString
                    ' throws in that case. That exception is what the inner empty Catch absorbs.
                    result.DatabaseConnectionStringService = System.Configuration.ConfigurationManager.ConnectionStrings("serviceCS").ConnectionString
                Catch
                End Try
            End Try
            ' This and the next three reads are unguarded, so all four attributes are required.
            ' The trailing & String.Empty cannot protect against absence, because .Value is read
            ' from Nothing before the concatenation runs. An empty value is accepted, since
            ' Val("") returns 0.
            result.DatabaseDistributedConnectionString = configNode.Attributes("ConnectionStringDistributed").Value
            ' Only text whose numeric value is exactly 1 gives True. For example "1" gives True,
            ' while "0", "-1", "True" and "" all give False because Val reads them as 0 or -1.
            ' Save writes 1 or 0 to match.
            result.UseDistribution = IIf(Val(configNode.Attributes("UseDistribution").Value & String.Empty) = 1, True, False)
            ' Val reads the leading number and ignores the rest, so "12abc" gives 12 and "abc"
            ' gives 0.
            result.DistributedPartnerID = Val(configNode.Attributes("DistributedPartnerID").Value & String.Empty)
            ' CInt rounds to even on the Double from Val: "2.5" gives 2, "3.5" gives 4 and "2.7"
            ' gives 3.
            result.DistributionLevel = CInt(Val(configNode.Attributes("DistributionLevel").Value & String.Empty))
            Try
                result.SendExceptionToEmail = CBool(configNode.Attributes("SendExceptionToEmail").Value)
            Catch ex As Exception
                result.SendExceptionToEmail = False
            End Try
            Try
                ' Every unusable ID ends up as -1. "15" stays 15. "0", "-3" and "abc" (Val gives
                ' 0) become -1 through the check below, and a missing attribute becomes -1 through
                ' the Catch. Code that tests for -1 therefore covers all of these cases.
                result.EshopID = CInt(Val(configNode.Attributes("EshopID").Value & String.Empty))
                If (result.EshopID <= 0) Then result.EshopID = -1
            Catch ex As Exception
                result.EshopID = -1
            End Try

            Try
                ' Follows the same normalisation as EshopID: anything not above zero, and a
                ' missing attribute, become -1.
                result.EshopMainBranchID = CInt(Val(configNode.Attributes("EshopMainBranchID").Value & String.Empty))
                If (result.EshopMainBranchID <= 0) Then result.EshopMainBranchID = -1
            Catch ex As Exception
                result.EshopMainBranchID = -1
            End Try

            Try
                ' The & String.Empty turns the attribute value into a String. An empty attribute
                ' stays empty, and only a missing one reaches the Catch.
                result.EshopCustomName = configNode.Attributes("EshopCustomName").Value & String.Empty
            Catch ex As Exception
                result.EshopCustomName = String.Empty
            End Try

            Try
                ' Val never throws on bad text, so "abc" gives 0 and the enum member with value 0,
                ' not the Running default. Running applies only when the attribute is missing.
                ' CType does not check that the number names a defined member, so "99" is stored
                ' as 99.
                result.EshopMode = CType(Val(configNode.Attributes("EshopMode").Value & String.Empty), Enums.EshopMode)
            Catch ex As Exception
                result.EshopMode = Enums.EshopMode.Running
            End Try
            Try
                ' Unlike EshopMode, the raw string goes straight to CType, so text that is not
                ' numeric throws here and gives NotMobile.
                result.EshopMobile = CType(configNode.Attributes("EshopMobile").Value, Enums.EshopMobile)
            Catch ex As Exception
                result.EshopMobile = Enums.EshopMobile.NotMobile
            End Try
            Try
                ' 0 means "not set" and becomes 7, which covers "0", "" and text that is not
                ' numeric. Negative numbers such as "-2" are kept as they are, because only zero
                ' is tested.
                result.EshopVersion = CInt(Val(configNode.Attributes("EshopVersion").Value & String.Empty))
                If result.EshopVersion = 0 Then result.EshopVersion = 7
            Catch ex As Exception
                result.EshopVersion = 7
            End Try
            Try
                result.EshopVersionsAllow = CBool(configNode.Attributes("EshopVersionsAllow").Value)
            Catch ex As Exception
                result.EshopVersionsAllow = False
            End Try
            ' The fixed default is applied in three places: up front, in the Catch when the
            ' attribute is missing, and in the check below when it is present but empty. Text made
            ' only of spaces passes IsNullOrEmpty and is kept.
            result.SupervisorPwd = "SUPERVISOR_PASSWORD"
            Try
                result.SupervisorPwd = configNode.Attributes("SupervisorPwd").Value & String.Empty
            Catch ex As Exception
                result.SupervisorPwd = "SUPERVISOR_PASSWORD"
            End Try
            If String.IsNullOrEmpty(result.SupervisorPwd) Then
                result.SupervisorPwd = "SUPERVISOR_PASSWORD"
            End If
            Try
                ' Trim strips spaces at both ends, so " AB " is stored as "AB". Save writes the
                ' trimmed value back, so the spaces do not return.
                result.PreferredMark = (configNode.Attributes("PreferredMark").Value & String.Empty).Trim
            Catch ex As Exception
                result.PreferredMark = String.Empty
            End Try

            Try
                result.SeoReadyVersion = CBool(configNode.Attributes("SeoReadyVersion").Value)
            Catch ex As Exception
                result.SeoReadyVersion = False
            End Try

            Try
                ' Uses the same rule as EshopID: zero, negative or unreadable values and a missing
                ' attribute all become -1.
                result.SpecialApsiRrpPartnerID = CInt(Val(configNode.Attributes("SpecialApsiRrpPartnerID").Value & String.Empty))
                If (result.SpecialApsiRrpPartnerID <= 0) Then result.SpecialApsiRrpPartnerID = -1
            Catch ex As Exception
                result.SpecialApsiRrpPartnerID = -1
            End Try
            Try
                result.IgnoreAPSiTransportPrice = CBool(configNode.Attributes("IgnoreAPSiTransportPrice").Value)
            Catch ex As Exception
                result.IgnoreAPSiTransportPrice = False
            End Try
            ' The pre-assignment and the Catch set the same False, so the property is False unless
            ' the attribute parses.
            result.EnableChildContacts = False
            Try
                result.EnableChildContacts = CBool(configNode.Attributes("EnableChildContacts").Value)
            Catch ex As Exception
                result.EnableChildContacts = False
            End Try
            result.LoginPrefix = String.Empty
            Try
                ' A missing attribute gives an empty prefix. Present text is taken unchanged,
                ' spaces included.
                result.LoginPrefix = configNode.Attributes("LoginPrefix").Value & String.Empty
            Catch ex As Exception
                result.LoginPrefix = String.Empty
            End Try
            Try
                ' CBool accepts "True" or "False" and numeric text, where any nonzero number is
                ' True. "1", "-1" and "True" give True; "0" and "False" give False, and "" or other
                ' text falls to False in the Catch.
                result.EshopDeliveryTimeAddVIN = CBool(configNode.Attributes("EshopDeliveryTimeAddVIN").Value & String.Empty)
            Catch ex As Exception
                result.EshopDeliveryTimeAddVIN = False
            End Try
            Try
                ' The footer defaults in these three Catch blocks apply only when the attribute is
                ' missing. An attribute that is present but empty gives an empty string, not the
                ' default, so clearing a value in the file does not bring back the built-in link.
                result.EshopFooterLinkTitle = configNode.Attributes("EshopFooterLinkTitle").Value & String.Empty
            Catch ex As Exception
                result.EshopFooterLinkTitle = "vendor.example"
            End Try
            Try
                result.EshopFooterLinkValue = configNode.Attributes("EshopFooterLinkValue").Value & String.Empty
            Catch ex As Exception
                result.EshopFooterLinkValue = "http://www.vendor.example"
            End Try
            Try
                result.EshopFooterTDLinkValue = configNode.Attributes("EshopFooterTDLinkValue").Value & String.Empty
            Catch ex As Exception
                result.EshopFooterTDLinkValue = "http://www.vendor.example/tecdoc"
            End Try

            Try
                ' Like EshopMode, a missing attribute gives Both, while text that is not numeric
                ' gives the member with value 0, because Val returns 0 rather than throwing.
                result.SearchBoxType = CType(Val(configNode.Attributes("SearchBoxType").Value & String.Empty), Enums.SearchBoxTypes)
            Catch ex As Exception
                result.SearchBoxType = Enums.SearchBoxTypes.Both
            End Try

            Try
                ' The order-related flags that follow are independent. Each has its own Try, so
                ' one bad value does not reset the others, and each defaults to False.
                result.FullTextSearch = CBool(configNode.Attributes("FullTextSearch").Value)
            Catch ex As Exception
                result.FullTextSearch = False
            End Try

            Try
                result.AllOrderTypes = CBool(configNode.Attributes("AllOrderTypes").Value)
            Catch ex As Exception
                result.AllOrderTypes = False
            End Try
            Try
                result.MustSelectOrderType = CBool(configNode.Attributes("MustSelectOrderType").Value)
            Catch ex As Exception
                result.MustSelectOrderType = False
            End Try

            Try
                result.OrderTypeDefaultOrdinary = CBool(configNode.Attributes("OrderTypeDefaultOrdinary").Value)
            Catch ex As Exception
                result.OrderTypeDefaultOrdinary = False
            End Try
            Try
                result.SuppressDatabaseOrders = CBool(configNode.Attributes("SuppressDatabaseOrders").Value)
            Catch ex As Exception
                result.SuppressDatabaseOrders = False
            End Try
            Try
                ' There is no & String.Empty here, but an existing attribute's Value is a string,
                ' so the result is the same. A missing attribute gives an empty text code.
                result.FinishOrderButtonTextCode = configNode.Attributes("FinishOrderButtonTextCode").Value
            Catch ex As Exception
                result.FinishOrderButtonTextCode = String.Empty
            End Try
            Try
                ' One of the flags whose default is True: a file without this attribute enables a
                ' different delivery address, while an explicit "False" disables it.
                result.DifferentDeliveryAddressEnabled = CBool(configNode.Attributes("DifferentDeliveryAddressEnabled").Value)
            Catch ex As Exception
                result.DifferentDeliveryAddressEnabled = True
            End Try
            Try
                result.ZboziKonverzeKod = configNode.Attributes("ZboziKonverzeKod").Value & String.Empty
            Catch ex As Exception
                result.ZboziKonverzeKod = String.Empty
            End Try

            Try
                ' The code and the position share one Try. If the position attribute is missing or
                ' its value does not fit the property, the Catch also clears a code that was
                ' already read, for example a present code with no position ends up empty at
                ' Bottom.
                result.EshopTopListCode = configNode.Attributes("EshopTopListCode").Value & String.Empty
                ' Val converts the text to a Double, which is narrowed to the TopListPosition
                ' enum. Save writes CInt of the position, so the value round-trips as a whole
                ' number.
                result.EshopTopListPosition = Val(configNode.Attributes("EshopTopListPosition").Value & String.Empty)
            Catch ex As Exception
                result.EshopTopListCode = String.Empty
                result.EshopTopListPosition = WEB2Configuration.TopListPosition.Bottom
            End Try
            Try
                ' This run of flags keeps to one pattern. Save writes "True" or "False", CBool
                ' reads it back, and a missing or unreadable attribute gives the value in the
                ' matching Catch, which is False except where that Catch says True.
                result.IxlezaZpetneListy = CBool(configNode.Attributes("IxlezaZpetneListy").Value)
            Catch ex As Exception
                result.IxlezaZpetneListy = False
            End Try
            Try
                result.IxlezaZpetneListyZobrazitDodavatele = CBool(configNode.Attributes("IxlezaZpetneListyZobrazitDodavatele").Value)
            Catch ex As Exception
                result.IxlezaZpetneListyZobrazitDodavatele = False
            End Try
            Try
                result.PouzitiMarze = CBool(configNode.Attributes("PouzitiMarze").Value)
            Catch ex As Exception
                result.PouzitiMarze = False
            End Try
            Try
                result.NepouzivatCenaCizi = CBool(configNode.Attributes("NepouzivatCenaCizi").Value)
            Catch ex As Exception
                result.NepouzivatCenaCizi = False
            End Try
            Try
                result.ZobrazeniKoduProduktu = CBool(configNode.Attributes("ZobrazeniKoduProduktu").Value)
            Catch ex As Exception
                result.ZobrazeniKoduProduktu = False
            End Try


            Try
                result.VystrahaNeuhrazenychFaktur = CBool(configNode.Attributes("VystrahaNeuhrazenychFaktur").Value)
            Catch ex As Exception
                result.VystrahaNeuhrazenychFaktur = False
            End Try

            Try
                result.Kredity = CBool(configNode.Attributes("Kredity").Value)
            Catch ex As Exception
                result.Kredity = False
            End Try
            Try
                result.ExportKosiku = CBool(configNode.Attributes("ExportKosiku").Value)
            Catch ex As Exception
                result.ExportKosiku = False
            End Try
            Try
                result.ObjednavkaZpusobPlatby = CBool(configNode.Attributes("ObjednavkaZpusobPlatby").Value)
            Catch ex As Exception
                result.ObjednavkaZpusobPlatby = False
            End Try
            Try
                result.ObjednavkaVzdyVybiratDopravu = CBool(configNode.Attributes("ObjednavkaVzdyVybiratDopravu").Value)
            Catch ex As Exception
                result.ObjednavkaVzdyVybiratDopravu = False
            End Try
            Try
                result.ModulZavolameVam = CBool(configNode.Attributes("ModulZavolameVam").Value)
            Catch ex As Exception
                ' Defaults to True when the attribute is missing, so older files turn this module
                ' on.
                result.ModulZavolameVam = True
            End Try
            Try
                result.IxlezaDokladyVynechatNulove = CBool(configNode.Attributes("IxlezaDokladyVynechatNulove").Value)
            Catch ex As Exception
                result.IxlezaDokladyVynechatNulove = False
            End Try

            Try
                result.IxlezaTerminVyrizeni = CBool(configNode.Attributes("IxlezaTerminVyrizeni").Value)
            Catch ex As Exception
                ' Also defaults to True when the attribute is missing.
                result.IxlezaTerminVyrizeni = True
            End Try

            Try
                ' Val keeps bad text from throwing, so NotSet is reached only when the attribute
                ' is missing. Text such as "x" gives the member with value 0.
                result.IxlezaCreditBoxMode = CType(Val(configNode.Attributes("IxlezaCreditBoxMode").Value), Enums.EshopCreditBoxMode)
            Catch ex As Exception
                result.IxlezaCreditBoxMode = Enums.EshopCreditBoxMode.NotSet
            End Try

            Try
                result.NezobrazovatMOC = CBool(configNode.Attributes("NezobrazovatMOC").Value)
            Catch ex As Exception
                result.NezobrazovatMOC = False
            End Try
            Try
                result.TwoStatesDeliveryTimes = CBool(configNode.Attributes("TwoStatesDeliveryTimes").Value)
            Catch ex As Exception
                result.TwoStatesDeliveryTimes = False
            End Try
            Try
                ' Both of these TecDoc display flags default to True, so they show unless the file
                ' explicitly stores "False".
                result.ShowTecDocCarTypeSelector = CBool(configNode.Attributes("ShowTecDocCarTypeSelector").Value)
            Catch ex As Exception
                result.ShowTecDocCarTypeSelector = True
            End Try
            Try
                result.ShowTecDocVehicleDetails = CBool(configNode.Attributes("ShowTecDocVehicleDetails").Value)
            Catch ex As Exception
                result.ShowTecDocVehicleDetails = True
            End Try

            Try
                result.BasketOnLeftSide = CBool(configNode.Attributes("BasketOnLeftSide").Value)
            Catch ex As Exception
                result.BasketOnLeftSide = False
            End Try
            Try
                result.ShortcutsOnTop = CBool(configNode.Attributes("ShortcutsOnTop").Value)
            Catch ex As Exception
                result.ShortcutsOnTop = False
            End Try
            Try
                ' The two stock switches default to True, unlike most flags in this method.
                result.ShowOnStockOnlySwitch = CBool(configNode.Attributes("ShowOnStockOnlySwitch").Value)
            Catch ex As Exception
                result.ShowOnStockOnlySwitch = True
            End Try
            Try
                result.ShowNotOnStockOrderSwitch = CBool(configNode.Attributes("ShowNotOnStockOrderSwitch").Value)
            Catch ex As Exception
                result.ShowNotOnStockOrderSwitch = True
            End Try
            Try
                result.MultiplePrices = CBool(configNode.Attributes("MultiplePrices").Value)
            Catch ex As Exception
                result.MultiplePrices = False
            End Try
            Try
                result.ShowReturnFormAPSi = CBool(configNode.Attributes("ShowReturnFormAPSi").Value)
            Catch ex As Exception
                result.ShowReturnFormAPSi = False
            End Try

            Try
                result.ShowClaimFormAPSi = CBool(configNode.Attributes("ShowClaimFormAPSi").Value)
            Catch ex As Exception
                result.ShowClaimFormAPSi = False
            End Try
            Try
                result.ApsiStocksManyOn = CBool(configNode.Attributes("ApsiStocksManyOn").Value)
            Catch ex As Exception
                result.ApsiStocksManyOn = False
            End Try

            Try
                ' The raw attribute text is stored. A missing attribute gives an empty string, and
                ' there is no further check on its content.
                result.SendDistRegistrationToEmail = configNode.Attributes("SendDistRegistrationToEmail").Value
            Catch ex As Exception
                result.SendDistRegistrationToEmail = ""
            End Try
            Try
                ' CInt on the raw string is stricter than the Val-based reads: "abc" throws and
                ' gives 1, and "2.5" rounds to 2 instead of being cut at the first non-digit.
                result.DefaultIDStockGroup = CInt(configNode.Attributes("DefaultIDStockGroup").Value)
            Catch ex As Exception
                result.DefaultIDStockGroup = 1
            End Try
            Try
                ' Uses the same strict CInt parse. A missing or non-numeric value gives -1.
                result.DefaultParta = CInt(configNode.Attributes("DefaultParta").Value)
            Catch ex As Exception
                result.DefaultParta = -1
            End Try

            Try
                result.PrirazeniMenyPoRegistraci = CBool(configNode.Attributes("PrirazeniMenyPoRegistraci").Value)
            Catch ex As Exception
                result.PrirazeniMenyPoRegistraci = False
            End Try
            Try
                result.ShowRegistrationMargin = CBool(configNode.Attributes("ShowRegistrationMargin").Value)
            Catch ex As Exception
                result.ShowRegistrationMargin = False
            End Try
            Try
                result.FavoredAsPrioritized = CBool(configNode.Attributes("FavoredAsPrioritized").Value)
            Catch ex As Exception
                result.FavoredAsPrioritized = False
            End Try
            Try
                result.MultiBaskets = CBool(configNode.Attributes("MultiBaskets").Value)
            Catch ex As Exception
                result.MultiBaskets = False
            End Try
            Try
                ' CType from a string needs numeric text, which Save provides with CInt. Anything
                ' else falls back to Vychozi.
                result.DefaultGridSortMode = CType(configNode.Attributes("DefaultGridSortMode").Value, InterfaceDefinition.RALMETEC.WebCatalogResult.WebCatalogItemSortMode)
            Catch ex As Exception
                result.DefaultGridSortMode = RALMETEC.WebCatalogResult.WebCatalogItemSortMode.Vychozi
            End Try
            Try
                ' Defaults to True when the attribute is missing.
                result.ShowItemsCountPreview = CBool(configNode.Attributes("ShowItemsCountPreview").Value)
            Catch ex As Exception
                result.ShowItemsCountPreview = True
            End Try
            Try
                result.ShowOnlyOnStockStocks = CBool(configNode.Attributes("ShowOnlyOnStockStocks").Value)
            Catch ex As Exception
                result.ShowOnlyOnStockStocks = False
            End Try
            Try
                result.ShowChildMOC = CBool(configNode.Attributes("ShowChildMOC").Value)
            Catch ex As Exception
                result.ShowChildMOC = False
            End Try
            Try
                ' The stock tooltip defaults to True, while the neighbouring stock display flags
                ' default to False.
                result.ShowStockTooltip = CBool(configNode.Attributes("ShowStockTooltip").Value)
            Catch ex As Exception
                result.ShowStockTooltip = True
            End Try
            Try
                result.ShowTotalDSInDeliveryTimes = CBool(configNode.Attributes("ShowTotalDSInDeliveryTimes").Value)
            Catch ex As Exception
                result.ShowTotalDSInDeliveryTimes = False
            End Try
            Try
                result.ShowOnlyOnStockDefault = CBool(configNode.Attributes("ShowOnlyOnStockDefault").Value)
            Catch ex As Exception
                result.ShowOnlyOnStockDefault = False
            End Try
            Try
                ' Both of these order-PDF and info-list flags default to True.
                result.ShowMarkInItemDescriptionOrderPDF = CBool(configNode.Attributes("ShowMarkInItemDescriptionOrderPDF").Value)
            Catch ex As Exception
                result.ShowMarkInItemDescriptionOrderPDF = True
            End Try
            Try
                result.ShowInfoList = CBool(configNode.Attributes("ShowInfoList").Value)
            Catch ex As Exception
                result.ShowInfoList = True
            End Try
            Try
                result.ShowCompanyInfoInOrderPDF = CBool(configNode.Attributes("ShowCompanyInfoInOrderPDF").Value)
            Catch ex As Exception
                result.ShowCompanyInfoInOrderPDF = False
            End Try

            Try
                result.ShowDeliveryAddressSelect = CBool(configNode.Attributes("ShowDeliveryAddressSelect").Value)
            Catch ex As Exception
                result.ShowDeliveryAddressSelect = False
            End Try

            Try
                result.ShowCopyCodeButton = CBool(configNode.Attributes("ShowCopyCodeButton").Value)
            Catch ex As Exception
                result.ShowCopyCodeButton = False
            End Try
            Try
                result.ShowSystemSearchReplacementsDirect = CBool(configNode.Attributes("ShowSystemSearchReplacementsDirect").Value)
            Catch ex As Exception
                result.ShowSystemSearchReplacementsDirect = False
            End Try
            Try
                result.EnableZasilkovnaDelivery = CBool(configNode.Attributes("EnableZasilkovnaDelivery").Value)
            Catch ex As Exception
                result.EnableZasilkovnaDelivery = False
            End Try

            Try
                result.ShowDiscountDiffInPrice = CBool(configNode.Attributes("ShowDiscountDiffInPrice").Value)
            Catch ex As Exception
                result.ShowDiscountDiffInPrice = False
            End Try

            Try
                result.ShowAdditionalPaymentInGridPrice = CBool(configNode.Attributes("ShowAdditionalPaymentInGridPrice").Value)
            Catch ex As Exception
                ' Defaults to True. The next flag does too, and the flags around them default to
                ' False.
                result.ShowAdditionalPaymentInGridPrice = True
            End Try

            Try
                result.ShowSystemItemsAfterSelectSpecificGroup = CBool(configNode.Attributes("ShowSystemItemsAfterSelectSpecificGroup").Value)
            Catch ex As Exception
                result.ShowSystemItemsAfterSelectSpecificGroup = True
            End Try
            Try
                result.ShowModuleNotFoundContact = CBool(configNode.Attributes("ShowModuleNotFoundContact").Value)
            Catch ex As Exception
                result.ShowModuleNotFoundContact = False
            End Try
            Try
                ' Defaults to True when the attribute is missing.
                result.UseSystemNamesDefault = CBool(configNode.Attributes("UseSystemNamesDefault").Value)
            Catch ex As Exception
                result.UseSystemNamesDefault = True
            End Try
            Try
                ' The value is stored as an Enums.Languages member parsed from numeric text. Save
                ' writes it with CInt, and a missing or non-numeric value gives _NA.
                result.HideUniPartsAndService = CType(configNode.Attributes("HideUniPartsAndService").Value, Enums.Languages)
            Catch ex As Exception
                result.HideUniPartsAndService = Enums.Languages._NA
            End Try
            Try
                result.ShowButtonHidePrices = CBool(configNode.Attributes("ShowButtonHidePrices").Value)
            Catch ex As Exception
                result.ShowButtonHidePrices = False
            End Try
            Try
                result.ShowInfoMessageAboutePriceInGridAndDetail = CBool(configNode.Attributes("ShowInfoMessageAboutePriceInGridAndDetail").Value)
            Catch ex As Exception
                result.ShowInfoMessageAboutePriceInGridAndDetail = False
            End Try
            Try
                ' The brand list is kept as raw text with no splitting or trimming. How it is
                ' parsed depends on the code that reads ShowOnlyThisBrands.
                result.ShowOnlyThisBrands = (configNode.Attributes("ShowOnlyThisBrands").Value & String.Empty)
            Catch ex As Exception
                result.ShowOnlyThisBrands = String.Empty
            End Try
            Try
                result.ProtechnicTree = CBool(configNode.Attributes("ProtechnicTree").Value)
            Catch ex As Exception
                result.ProtechnicTree = False
            End Try
            Try
                ' Missing gives empty. Present text, including an empty string, is stored as it
                ' is.
                result.LogoClickURL = configNode.Attributes("LogoClickURL").Value & String.Empty
            Catch ex As Exception
                result.LogoClickURL = String.Empty
            End Try

            Try
                ' Appending String.Empty turns a missing attribute into a NullReferenceException
                ' first. An empty attribute becomes "", which CBool rejects, so both cases give
                ' False.
                result.ShowNameExportToCSV = CBool(configNode.Attributes("ShowNameExportToCSV").Value & String.Empty)
            Catch ex As Exception
                result.ShowNameExportToCSV = False
            End Try

            Try
                result.LogoByLang = CBool(configNode.Attributes("LogoByLang").Value & String.Empty)
            Catch ex As Exception
                result.LogoByLang = False
            End Try

            Try
                result.NotOnStockItemNotAdded = CBool(configNode.Attributes("NotOnStockItemNotAdded").Value)
            Catch ex As Exception
                result.NotOnStockItemNotAdded = False
            End Try
            Try
                result.SecuredBrowserMode = CBool(configNode.Attributes("SecuredBrowserMode").Value)
            Catch ex As Exception
                result.SecuredBrowserMode = False
            End Try
            Try
                ' CInt on the raw text is strict, so a value that is missing or not an integer
                ' gives -1.
                result.DefaultRegistrationChildParent = CInt(configNode.Attributes("DefaultRegistrationChildParent").Value)
            Catch ex As Exception
                result.DefaultRegistrationChildParent = -1
            End Try
            Try
                result.ViewTypePricesForChild = CBool(configNode.Attributes("ViewTypePricesForChild").Value)
            Catch ex As Exception
                result.ViewTypePricesForChild = False
            End Try

            Try
                result.CustomChildEshop = CBool(configNode.Attributes("CustomChildEshop").Value)
            Catch ex As Exception
                result.CustomChildEshop = False
            End Try

            Try
                result.WaitForNextOrder = CBool(configNode.Attributes("WaitForNextOrder").Value)
            Catch ex As Exception
                result.WaitForNextOrder = False
            End Try
            Try
                result.ShowAdrInHeader = CBool(configNode.Attributes("ShowAdrInHeader").Value)
            Catch ex As Exception
                result.ShowAdrInHeader = False
            End Try
            Try
                result.ShowStockControl = CBool(configNode.Attributes("ShowStockControl").Value)
            Catch ex As Exception
                result.ShowStockControl = False
            End Try
            Try
                result.FakturyShowDatumSplatnosti = CBool(configNode.Attributes("FakturyShowDatumSplatnosti").Value)
            Catch ex As Exception
                result.FakturyShowDatumSplatnosti = False
            End Try

            Try
                ' Trading-terms confirmation and the brand filter by dates both default to True.
                result.ShowOrderConfirmTradingTerms = CBool(configNode.Attributes("ShowOrderConfirmTradingTerms").Value)
            Catch ex As Exception
                result.ShowOrderConfirmTradingTerms = True
            End Try
            Try
                result.ShowBrandFiltrByDates = CBool(configNode.Attributes("ShowBrandFiltrByDates").Value)
            Catch ex As Exception
                result.ShowBrandFiltrByDates = True
            End Try
            Try
                result.HidePDFDownloadInvoice = CBool(configNode.Attributes("HidePDFDownloadInvoice").Value)
            Catch ex As Exception
                result.HidePDFDownloadInvoice = False
            End Try
            Try
                result.AutoConfirmRegistration = CBool(configNode.Attributes("AutoConfirmRegistration").Value)
            Catch ex As Exception
                result.AutoConfirmRegistration = False
            End Try

            Try
                result.EshopHideBonusSystemInHome = CBool(configNode.Attributes("EshopHideBonusSystemInHome").Value)
            Catch ex As Exception
                result.EshopHideBonusSystemInHome = False
            End Try
            Try
                result.CustomOrderID = CBool(configNode.Attributes("CustomOrderID").Value)
            Catch ex As Exception
                result.CustomOrderID = False
            End Try

            Try
                ' HeadCode, BodyCode and ConversionCode hold arbitrary markup text. XmlDocument
                ' escapes characters such as < and & when Save serialises them and restores them
                ' when this method parses, so the snippets come back with the same text.
                result.HeadCode = configNode.Attributes("HeadCode").Value
            Catch ex As Exception
                result.HeadCode = ""
            End Try

            Try
                result.BodyCode = configNode.Attributes("BodyCode").Value
            Catch ex As Exception
                result.BodyCode = ""
            End Try

            Try
                result.ConversionCode = configNode.Attributes("ConversionCode").Value
            Catch ex As Exception
                result.ConversionCode = ""
            End Try


            Try
                ' The meta texts are stored untrimmed. A missing attribute gives an empty string.
                result.MetaDescription = configNode.Attributes("MetaDescription").Value
            Catch ex As Exception
                result.MetaDescription = ""
            End Try

            Try
                result.MetaKeywords = configNode.Attributes("MetaKeywords").Value
            Catch ex As Exception
                result.MetaKeywords = ""
            End Try

            Try
                ' The payment settings are read one by one, so enabling the gateway does not
                ' depend on the merchant number or URL being present.
                result.EnableGPWebpay = CBool(configNode.Attributes("EnableGPWebpay").Value)
            Catch ex As Exception
                result.EnableGPWebpay = False
            End Try

            Try
                ' CInt on the raw text: a missing or non-integer value gives -1.
                result.GPMerchantNumber = CInt(configNode.Attributes("GPMerchantNumber").Value)
            Catch ex As Exception
                result.GPMerchantNumber = -1
            End Try

            Try
                result.GPRequestURL = configNode.Attributes("GPRequestURL").Value
            Catch ex As Exception
                result.GPRequestURL = ""
            End Try

            Try
                ' All four provider settings share one Try. If any of them, for example
                ' TecDocCountryGroup, is missing, the Catch resets all four, so a file with a
                ' provider but no country group loses the provider too.
                result.TecDocProvider = CInt(Val(configNode.Attributes("TecDocProvider").Value & String.Empty))
                ' Trim removes spaces around the language and country codes, so " cs " is stored
                ' as "cs".
                result.TecDocLang = Trim(configNode.Attributes("TecDocLang").Value & String.Empty)
                result.TecDocCountry = Trim(configNode.Attributes("TecDocCountry").Value & String.Empty)
                result.TecDocCountryGroup = Trim(configNode.Attributes("TecDocCountryGroup").Value & String.Empty)

            Catch ex As Exception
                result.TecDocProvider = -1
                result.TecDocLang = String.Empty
                result.TecDocCountry = String.Empty

                result.TecDocCountryGroup = String.Empty
            End Try
            Try
                ' A flag is True only when its text is numerically 1, which matches Save's "1" or
                ' "0". The seven flags share one Try, so one missing flag sets all seven to False.
                result.TecDocCountryCZ = CBool(IIf(Val(configNode.Attributes("TecDocCountryCZ").Value & String.Empty) = 1, True, False))
                result.TecDocCountrySK = CBool(IIf(Val(configNode.Attributes("TecDocCountrySK").Value & String.Empty) = 1, True, False))
                result.TecDocCountryPL = CBool(IIf(Val(configNode.Attributes("TecDocCountryPL").Value & String.Empty) = 1, True, False))
                result.TecDocCountryGB = CBool(IIf(Val(configNode.Attributes("TecDocCountryGB").Value & String.Empty) = 1, True, False))
                result.TecDocCountryFR = CBool(IIf(Val(configNode.Attributes("TecDocCountryFR").Value & String.Empty) = 1, True, False))
                result.TecDocCountryDE = CBool(IIf(Val(configNode.Attributes("TecDocCountryDE").Value & String.Empty) = 1, True, False))
                result.TecDocCountryNL = CBool(IIf(Val(configNode.Attributes("TecDocCountryNL").Value & String.Empty) = 1, True, False))
            Catch ex As Exception
                result.TecDocCountryCZ = False
                result.TecDocCountrySK = False
                result.TecDocCountryPL = False
                result.TecDocCountryGB = False
                result.TecDocCountryFR = False
                result.TecDocCountryDE = False
                result.TecDocCountryNL = False
            End Try

            Try
                ' The property is filled from an attribute named CustomTecDocURL, and Save writes
                ' it under the same name. Both sides must be renamed together.
                result.TecDocURL = Trim(configNode.Attributes("CustomTecDocURL").Value & String.Empty)
            Catch ex As Exception
                result.TecDocURL = String.Empty
            End Try
            Try
                ' A missing or non-Boolean value gives False.
                result.CountryGroupFlag = CBool(configNode.Attributes("CountryGroupFlag").Value)
            Catch ex As Exception
                result.CountryGroupFlag = False
            End Try


            ' Builds LanguageSetting in three steps. First the default catalogue language and the
            ' optional HU, RU, EE, LV and LT pairs are read with their own guards. Then the
            ' constructor runs with the six core languages, which have no guard. Then the later
            ' languages, AR to UA, are applied. Any exception in the second or third step reaches
            ' the Catch below, which replaces the whole setting with a fixed default.
            Try
                ' This is the default catalogue language passed to the language settings, parsed
                ' from the "DefaultTecDocLang" attribute text. Enum.Parse accepts either a member name or
                ' a number. An absent or unknown value keeps cs and does not affect the rest of
                ' the block.
                Dim EE_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.cs
                Try
                    EE_TD = CType([Enum].Parse(GetType(Enums.TecDocLanguages), configNode.Attributes("DefaultTecDocLang").Value.ToString()), Enums.TecDocLanguages)
                Catch ex As Exception
                End Try


                ' Each optional language starts switched off with its own catalogue language, and
                ' these values go to the constructor unless the matching attributes override them.
                Dim etTD_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.et
                Dim etTD_isSet As Boolean = False

                Dim lvTD As Enums.TecDocLanguages = Enums.TecDocLanguages.lv
                Dim lvTD_isSet As Boolean = False

                Dim ltTD_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.lt
                Dim ltTD_isSet As Boolean = False

                Dim huTD_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.hu
                Dim huTD_isSet As Boolean = False
                Dim ruTD_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.ru
                Dim ruTD_isSet As Boolean = False

                ' The ten optional attributes share one Try and are read in the order RU, EE, LV,
                ' LT, HU. The first bad value ends the block, so RU="abc" leaves EE, LV, LT and HU
                ' at their starting values, while the constructor still runs with what was
                ' gathered.
                Try
                    ' The IsNot Nothing checks make these attributes optional: a file without them
                    ' does not throw here and keeps the starting values.
                    If configNode.Attributes("RU") IsNot Nothing Then
                        ruTD_isSet = CBool(configNode.Attributes("RU").Value)
                    End If
                    If configNode.Attributes("RU_TD") IsNot Nothing Then
                        ruTD_TD = CType(configNode.Attributes("RU_TD").Value, Enums.TecDocLanguages)
                    End If

                    ' The attributes named EE and EE_TD feed the et pair. Save writes
                    ' LanguageSetting.ET and ET_TD under these same EE names, so the names must
                    ' match on both sides.
                    If configNode.Attributes("EE") IsNot Nothing Then
                        etTD_isSet = CBool(configNode.Attributes("EE").Value)
                    End If
                    If configNode.Attributes("EE_TD") IsNot Nothing Then
                        ' CType from the raw string needs numeric text. Save writes the _TD values
                        ' with CInt.
                        etTD_TD = CType(configNode.Attributes("EE_TD").Value, Enums.TecDocLanguages)
                    End If

                    If configNode.Attributes("LV") IsNot Nothing Then
                        lvTD_isSet = CBool(configNode.Attributes("LV").Value)
                    End If
                    If configNode.Attributes("LV_TD") IsNot Nothing Then
                        lvTD = CType(configNode.Attributes("LV_TD").Value, Enums.TecDocLanguages)
                    End If
                    If configNode.Attributes("LT") IsNot Nothing Then
                        ltTD_isSet = CBool(configNode.Attributes("LT").Value)
                    End If
                    If configNode.Attributes("LT_TD") IsNot Nothing Then
                        ltTD_TD = CType(configNode.Attributes("LT_TD").Value, Enums.TecDocLanguages)
                    End If
                    If configNode.Attributes("HU") IsNot Nothing Then
                        huTD_isSet = CBool(configNode.Attributes("HU").Value)
                    End If
                    If configNode.Attributes("HU_TD") IsNot Nothing Then
                        huTD_TD = CType(configNode.Attributes("HU_TD").Value, Enums.TecDocLanguages)
                    End If
                Catch ex As Exception
                End Try
                ' The arguments go in this order: the default site language, the default catalogue
                ' language, UserCanChange, then a flag and catalogue-language pair for CZ, PL, EN,
                ' DE, SK and NL, then the pairs for HU, RU, ET, LV and LT. The core attributes are
                ' read here without IsNot Nothing checks, so if any one is missing the Catch
                ' default replaces the whole setting.
                result.LanguageSetting = New GlobalSettingClass.LanguagesSetting(
                            CType(Val(configNode.Attributes("DefaultLang").Value & String.Empty), Enums.Languages),
                            EE_TD,
                            CBool(configNode.Attributes("UserCanChange").Value),
                            CBool(configNode.Attributes("CZ").Value), CType(configNode.Attributes("CZ_TD").Value, Enums.TecDocLanguages),
                            CBool(configNode.Attributes("PL").Value), CType(configNode.Attributes("PL_TD").Value, Enums.TecDocLanguages),
                            CBool(configNode.Attributes("EN").Value), CType(configNode.Attributes("EN_TD").Value, Enums.TecDocLanguages),
                            CBool(configNode.Attributes("DE").Value), CType(configNode.Attributes("DE_TD").Value, Enums.TecDocLanguages),
                            CBool(configNode.Attributes("SK").Value), CType(configNode.Attributes("SK_TD").Value, Enums.TecDocLanguages),
                            CBool(configNode.Attributes("NL").Value), CType(configNode.Attributes("NL_TD").Value, Enums.TecDocLanguages),
                            huTD_isSet, huTD_TD, ruTD_isSet, ruTD_TD, etTD_isSet, etTD_TD, lvTD_isSet, lvTD, ltTD_isSet, ltTD_TD)
                ' The later languages are set after construction through properties. A bad value
                ' here, for example FR="x", throws into the outer Catch, which discards the
                ' LanguageSetting that was just built and puts in the default.
                If configNode.Attributes("AR") IsNot Nothing Then result.LanguageSetting.AR = CBool(configNode.Attributes("AR").Value)
                If configNode.Attributes("AR_TD") IsNot Nothing Then result.LanguageSetting.AR_TD = CType(configNode.Attributes("AR_TD").Value, Enums.TecDocLanguages)

                If configNode.Attributes("FR") IsNot Nothing Then result.LanguageSetting.FR = CBool(configNode.Attributes("FR").Value)
                If configNode.Attributes("FR_TD") IsNot Nothing Then result.LanguageSetting.FR_TD = CType(configNode.Attributes("FR_TD").Value, Enums.TecDocLanguages)

                If configNode.Attributes("IT") IsNot Nothing Then result.LanguageSetting.IT = CBool(configNode.Attributes("IT").Value)
                If configNode.Attributes("IT_TD") IsNot Nothing Then result.LanguageSetting.IT_TD = CType(configNode.Attributes("IT_TD").Value, Enums.TecDocLanguages)

                If configNode.Attributes("PT") IsNot Nothing Then result.LanguageSetting.PT = CBool(configNode.Attributes("PT").Value)
                If configNode.Attributes("PT_TD") IsNot Nothing Then result.LanguageSetting.PT_TD = CType(configNode.Attributes("PT_TD").Value, Enums.TecDocLanguages)

                If configNode.Attributes("RO") IsNot Nothing Then result.LanguageSetting.RO = CBool(configNode.Attributes("RO").Value)
                If configNode.Attributes("RO_TD") IsNot Nothing Then result.LanguageSetting.RO_TD = CType(configNode.Attributes("RO_TD").Value, Enums.TecDocLanguages)

                If configNode.Attributes("ES") IsNot Nothing Then result.LanguageSetting.ES = CBool(configNode.Attributes("ES").Value)
                If configNode.Attributes("ES_TD") IsNot Nothing Then result.LanguageSetting.ES_TD = CType(configNode.Attributes("ES_TD").Value, Enums.TecDocLanguages)

                If configNode.Attributes("TR") IsNot Nothing Then result.LanguageSetting.TR = CBool(configNode.Attributes("TR").Value)
                If configNode.Attributes("TR_TD") IsNot Nothing Then result.LanguageSetting.TR_TD = CType(configNode.Attributes("TR_TD").Value, Enums.TecDocLanguages)

                ' UA is set through setUA and setUA_TD rather than properties, and Save reads it
                ' back through getUA and getUA_TD.
                If configNode.Attributes("UA") IsNot Nothing Then result.LanguageSetting.setUA(CBool(configNode.Attributes("UA").Value))
                If configNode.Attributes("UA_TD") IsNot Nothing Then result.LanguageSetting.setUA_TD(CType(configNode.Attributes("UA_TD").Value, Enums.TecDocLanguages))

            Catch ex As Exception
                ' The default has CZ as the site language, cs as the catalogue language, and
                ' UserCanChange True, and every language flag passed to the constructor is False.
                ' It is used whenever any step of the block above throws.
                result.LanguageSetting = New GlobalSettingClass.LanguagesSetting(Enums.Languages.CZ, Enums.TecDocLanguages.cs,
                                                                    True,
                                                                     False, Enums.TecDocLanguages.cs,
                                                                     False, Enums.TecDocLanguages.pl,
                                                                     False, Enums.TecDocLanguages.en,
                                                                     False, Enums.TecDocLanguages.de,
                                                                     False, Enums.TecDocLanguages.cs, False, Enums.TecDocLanguages.nl, False, Enums.TecDocLanguages.hu, False, Enums.TecDocLanguages.et, False, Enums.TecDocLanguages.et, False, Enums.TecDocLanguages.lv, False, Enums.TecDocLanguages.lt)

                ' The constructor takes no parameters for the later languages, so after the
                ' default is built each one gets its own catalogue language here. Their on or off
                ' flags keep whatever the new instance starts with.
                result.LanguageSetting.AR_TD = Enums.TecDocLanguages.ar
                result.LanguageSetting.FR_TD = Enums.TecDocLanguages.fr
                result.LanguageSetting.IT_TD = Enums.TecDocLanguages.it
                result.LanguageSetting.PT_TD = Enums.TecDocLanguages.pt
                result.LanguageSetting.RO_TD = Enums.TecDocLanguages.ro
                result.LanguageSetting.ES_TD = Enums.TecDocLanguages.es
                result.LanguageSetting.TR_TD = Enums.TecDocLanguages.tr
                result.LanguageSetting.setUA_TD(Enums.TecDocLanguages.ua)
            End Try

            Try
                ' Val keeps bad text from throwing, so PartsWithTecDoc applies only when the
                ' attribute is missing. Text that is not numeric gives the member with value 0.
                result.EShopType = CType(Val(configNode.Attributes("EshopType").Value & String.Empty), WEB2Configuration.EshopTypes)
            Catch ex As Exception
                result.EShopType = WEB2Configuration.EshopTypes.PartsWithTecDoc
            End Try

            result.CatalogAllstarSource = False
            Try
                ' Save writes this flag through Val, which produces number text. CBool reads that
                ' back, and a missing attribute gives False.
                result.CatalogAllstarSource = CBool(configNode.Attributes("CatalogAllstarSource").Value)
            Catch ex As Exception
                result.CatalogAllstarSource = False
            End Try
            result.CatalogAllstarBrands = String.Empty
            Try
                ' Appending "" has the same effect as the & String.Empty used elsewhere: it turns
                ' the value into a String.
                result.CatalogAllstarBrands = configNode.Attributes("CatalogAllstarBrands").Value & ""
            Catch ex As Exception
                result.CatalogAllstarBrands = String.Empty
            End Try
            result.CatalogAllstarAvailability = Enums.ModuleAvailability.Nobody
            Try
                ' Availability, login and password are read in one Try, so a missing login or
                ' password attribute resets all four Allstar settings in the Catch, including any
                ' availability that was already parsed.
                result.CatalogAllstarAvailability = CType(configNode.Attributes("AllstarCatalogueAvailability").Value, Enums.ModuleAvailability)
                result.CatalogAllstarLogin = configNode.Attributes("AllstarWebServiceLogin").Value
                result.CatalogAllstarPassword = configNode.Attributes("AllstarWebServicePassword").Value
                Try
                    ' The brand ID has its own empty Catch. A bad or missing AllstarID keeps the
                    ' instance's starting value and does not cancel the availability.
                    result.CatalogAllstarBrandID = CInt(configNode.Attributes("AllstarID").Value)
                Catch ex As Exception
                End Try
                ' Or evaluates both sides. If either credential is empty, availability is forced
                ' to Nobody, even when the file names a wider audience, so the catalogue cannot be
                ' offered without both credentials.
                If String.IsNullOrEmpty(result.CatalogAllstarLogin) Or
                String.IsNullOrEmpty(result.CatalogAllstarPassword) Then
                    result.CatalogAllstarAvailability = Enums.ModuleAvailability.Nobody
                End If
            Catch ex As Exception
                result.CatalogAllstarAvailability = Enums.ModuleAvailability.Nobody
                result.CatalogAllstarLogin = String.Empty
                result.CatalogAllstarPassword = String.Empty
                result.CatalogAllstarBrandID = -1
            End Try
            result.CatalogACIAvailability = Enums.ModuleAvailability.Nobody
            Try
                ' Enum.Parse accepts a member name or a number. Save writes CInt of the value, so
                ' the number form is what normally comes back. A missing attribute or an unknown
                ' name gives Nobody.
                result.CatalogACIAvailability = CType([Enum].Parse(GetType(Enums.ModuleAvailability), configNode.Attributes("CatalogACIAvailability").Value), Enums.ModuleAvailability)
            Catch ex As Exception
                result.CatalogACIAvailability = Enums.ModuleAvailability.Nobody
            End Try

            Try
                ' This runs after the availability parse above so that it can override it. A
                ' missing credential attribute reaches the Catch, and an empty credential reaches
                ' the If. Both set availability to Nobody.
                result.CatalogACILogin = configNode.Attributes("ACIWebServiceLogin").Value
                result.CatalogACIPassword = configNode.Attributes("ACIWebServicePassword").Value
                If String.IsNullOrEmpty(result.CatalogACILogin) Or
                String.IsNullOrEmpty(result.CatalogACIPassword) Then
                    result.CatalogACIAvailability = Enums.ModuleAvailability.Nobody
                End If
            Catch ex As Exception
                result.CatalogACILogin = String.Empty
                result.CatalogACIPassword = String.Empty
                result.CatalogACIAvailability = Enums.ModuleAvailability.Nobody
            End Try

            Try
                ' Val makes text that is not numeric give 0, not -1. Only a missing attribute
                ' reaches the -1 default.
                result.CatalogACISupplierID = Val(configNode.Attributes("ACISupplierID").Value)
            Catch ex As Exception
                result.CatalogACISupplierID = -1
            End Try

            Try
                result.CatalogACIHideReplacements = CBool(configNode.Attributes("CatalogACIHideReplacements").Value)
            Catch ex As Exception
                result.CatalogACIHideReplacements = False
            End Try
            result.TrostStockEnabled = False
            result.TrostStockPartnerID = -1
            Try
                ' The enable flag and the partner ID share one Try, so a present "True" with a
                ' missing or non-integer TrostID is reset to disabled with ID -1.
                result.TrostStockEnabled = CBool(configNode.Attributes("AllowTrostStock").Value)
                result.TrostStockPartnerID = CInt(configNode.Attributes("TrostID").Value)
            Catch ex As Exception
                result.TrostStockEnabled = False
                result.TrostStockPartnerID = -1
            End Try

            result.HartStockEnabled = False
            result.HartID = -1
            result.HartWebServiceLogin = String.Empty
            result.HartWebServicePassword = String.Empty

            result.HartStockTitle = "HART"
            Try
                ' The four Hart settings share one Try. A missing login or password attribute
                ' disables the stock and clears the ID and both credentials.
                result.HartStockEnabled = CBool(configNode.Attributes("HartStockEnabled").Value)
                result.HartID = CInt(configNode.Attributes("HartID").Value)
                result.HartWebServiceLogin = configNode.Attributes("HartWebServiceLogin").Value
                result.HartWebServicePassword = configNode.Attributes("HartWebServicePassword").Value
            Catch ex As Exception
                result.HartStockEnabled = False
                result.HartID = -1
                result.HartWebServiceLogin = String.Empty
                result.HartWebServicePassword = String.Empty
            End Try
            Try
                ' The title is read separately from the group above. The default title is used
                ' only when the attribute is missing, and an empty attribute gives an empty title.
                result.HartStockTitle = configNode.Attributes("HartStockTitle").Value
            Catch ex As Exception
                result.HartStockTitle = "HART"
            End Try

            result.DistributionStocksTitle = "DS"
            Try
                ' Same rule as HartStockTitle: the built-in title only when the attribute is
                ' missing.
                result.DistributionStocksTitle = configNode.Attributes("DistributionStocksTitle").Value
            Catch ex As Exception
                result.DistributionStocksTitle = "DS"
            End Try
            result.ToolsCatalogueEnabled = False
            Try
                result.ToolsCatalogueEnabled = CBool(configNode.Attributes("ToolsCatalogueEnabled").Value)
            Catch ex As Exception
                result.ToolsCatalogueEnabled = False
            End Try

            Try
                ' Val gives 0 for text that is missing a number, and the Catch gives 0 for a
                ' missing attribute, so 0 is the single "not set" value here.
                result.RegistrationContactGroupID = Val(configNode.Attributes("RegistrationContactGroupID").Value)
            Catch ex As Exception
                result.RegistrationContactGroupID = 0
            End Try

            Try
                ' The discount is always stored as zero or negative, whatever sign the file has:
                ' "15" and "-15" both give -15, and "abc" gives 0. Save writes the stored negative
                ' number, so reading it back gives the same value.
                result.RegistrationDefaultDiscount = -1 * Math.Abs(Val(configNode.Attributes("RegistrationDefaultDiscount").Value))
            Catch ex As Exception
                result.RegistrationDefaultDiscount = 0
            End Try

            Try
                ' Enum.Parse here is case-sensitive by default and matches member names, which is
                ' what Save writes with ToString. Text that matches no name, such as a wrongly
                ' cased name, gives White.
                result.WebDisplayIxlezaLogo = CType([Enum].Parse(GetType(Enums.LogoType), configNode.Attributes("WebDisplayIxlezaLogo").Value), Enums.LogoType)
            Catch ex As Exception
                result.WebDisplayIxlezaLogo = Enums.LogoType.White
            End Try
            Try
                result.WebDisplayTecDocLogo = CType([Enum].Parse(GetType(Enums.LogoType), configNode.Attributes("WebDisplayTecDocLogo").Value), Enums.LogoType)
            Catch ex As Exception
                result.WebDisplayTecDocLogo = Enums.LogoType.White
            End Try
            Try
                result.WebDisplayCopyright = CBool(configNode.Attributes("WebDisplayCopyright").Value)
                result.WebDisplayCompanyInfo = CBool(configNode.Attributes("WebDisplayCompanyInfo").Value)
            Catch ex As Exception
                result.WebDisplayCopyright = True
                result.WebDisplayCompanyInfo = True
            End Try
            Try
                result.WebDisplayRegistrationICDPH = CBool(configNode.Attributes("WebDisplayRegistrationICDPH").Value)
            Catch ex As Exception
                result.WebDisplayRegistrationICDPH = False
            End Try
            Try
                result.WebPasswordChangeEnabled = CBool(configNode.Attributes("WebPasswordChangeEnabled").Value)
            Catch ex As Exception
                ' Password change defaults to True when the attribute is missing.
                result.WebPasswordChangeEnabled = True
            End Try
            result.GoogleAnalyticsID = String.Empty
            result.GoogleAnalyticsDomain = String.Empty

            Try
                ' The ID and the domain share one Try, so a missing domain attribute also clears
                ' an ID that was already read.
                result.GoogleAnalyticsID = configNode.Attributes("GoogleAnalyticsID").Value
                result.GoogleAnalyticsDomain = configNode.Attributes("GoogleAnalyticsDomain").Value
            Catch ex As Exception
                result.GoogleAnalyticsID = String.Empty
                result.GoogleAnalyticsDomain = String.Empty
            End Try

            Try
                ' The full script text is stored unchanged. A missing attribute gives an empty
                ' string.
                result.GoogleAnalyticsFullScript = configNode.Attributes("GoogleAnalyticsFullScript").Value
            Catch ex As Exception
                result.GoogleAnalyticsFullScript = String.Empty
            End Try

            Try
                ' These three TecDoc group settings are raw strings, each empty when its attribute
                ' is missing.
                result.EshopTecDocGroup = configNode.Attributes("EshopTecDocGroup").Value
            Catch ex As Exception
                result.EshopTecDocGroup = String.Empty
            End Try
            Try
                result.WSTecDocGroup = configNode.Attributes("WSTecDocGroup").Value
            Catch ex As Exception
                result.WSTecDocGroup = String.Empty
            End Try
            Try
                result.WSTecDocGroupChildNodes = configNode.Attributes("WSTecDocGroupChildNodes").Value
            Catch ex As Exception
                result.WSTecDocGroupChildNodes = String.Empty
            End Try
            Try
                ' Save writes the member name with ToString, and Enum.Parse reads it back. A
                ' missing or unknown name gives Nobody.
                result.CatalogCarBodyAvailability = CType([Enum].Parse(GetType(Enums.ModuleAvailability), configNode.Attributes("CatalogCarBodyAvailability").Value), Enums.ModuleAvailability)
            Catch ex As Exception
                result.CatalogCarBodyAvailability = Enums.ModuleAvailability.Nobody
            End Try
            Try
                result.CatalogCarBodyDisplayImages = CBool(configNode.Attributes("CatalogCarBodyDisplayImages").Value)
            Catch ex As Exception
                result.CatalogCarBodyDisplayImages = False
            End Try
            Try
                ' Read under the attribute name AuDaConCatalogAvailability, the same name Save
                ' uses. A missing or unknown value gives Nobody.
                result.CatalogAuDaConAvailability = CType([Enum].Parse(GetType(Enums.ModuleAvailability), configNode.Attributes("AuDaConCatalogAvailability").Value), Enums.ModuleAvailability)
            Catch ex As Exception
                result.CatalogAuDaConAvailability = Enums.ModuleAvailability.Nobody
            End Try
            ' Direct search is one of the modules whose default is Everybody, so a file without
            ' this attribute offers it to all users.
            result.CatalogDirectSearchAvailability = Enums.ModuleAvailability.Everybody
            Try
                result.CatalogDirectSearchAvailability = CType([Enum].Parse(GetType(Enums.ModuleAvailability), configNode.Attributes("CatalogDirectSearchAvailability").Value), Enums.ModuleAvailability)
            Catch ex As Exception
                result.CatalogDirectSearchAvailability = Enums.ModuleAvailability.Everybody
            End Try
            result.CatalogDirectSearch_Nazev3 = False
            Try
                result.CatalogDirectSearch_Nazev3 = CBool(configNode.Attributes("CatalogDirectSearch_Nazev3").Value)
            Catch ex As Exception
                result.CatalogDirectSearch_Nazev3 = False
            End Try

            result.CatalogAlrerexAvailability = Enums.ModuleAvailability.Nobody
            Try
                ' Name and number forms are both accepted by Enum.Parse. The default is Nobody.
                result.CatalogAlrerexAvailability = CType([Enum].Parse(GetType(Enums.ModuleAvailability), configNode.Attributes("CatalogAlrerexAvailability").Value), Enums.ModuleAvailability)
            Catch ex As Exception
                result.CatalogAlrerexAvailability = Enums.ModuleAvailability.Nobody
            End Try
            result.CatalogAlrerexSupplierID = -1
            Try
                ' Val means bad text gives 0, while a missing attribute keeps -1.
                result.CatalogAlrerexSupplierID = Val(configNode.Attributes("CatalogAlrerexSupplierID").Value)
            Catch ex As Exception
                result.CatalogAlrerexSupplierID = -1
            End Try

            ' The TecDoc catalogue, like direct search, defaults to Everybody when the attribute
            ' is missing or unparseable.
            result.CatalogTecDocAvailability = Enums.ModuleAvailability.Everybody
            Try
                result.CatalogTecDocAvailability = CType([Enum].Parse(GetType(Enums.ModuleAvailability), configNode.Attributes("CatalogTecDocAvailability").Value), Enums.ModuleAvailability)
            Catch ex As Exception
                result.CatalogTecDocAvailability = Enums.ModuleAvailability.Everybody
            End Try
            result.DefaultTecDocVehicleType = Enums.VehicleType.Car
            Try
                ' Save writes the vehicle type as its member name, which Enum.Parse matches.
                ' Anything else gives Car.
                result.DefaultTecDocVehicleType = CType([Enum].Parse(GetType(Enums.VehicleType), configNode.Attributes("DefaultTecDocVehicleType").Value), Enums.VehicleType)
            Catch ex As Exception
                result.DefaultTecDocVehicleType = Enums.VehicleType.Car
            End Try
            result.CatalogTecDocSkipArticleSelector = False
            Try
                result.CatalogTecDocSkipArticleSelector = CBool(configNode.Attributes("CatalogTecDocSkipArticleSelector").Value)
            Catch ex As Exception
                result.CatalogTecDocSkipArticleSelector = False
            End Try
            result.CatalogTecDoc_Nazev3 = False
            Try
                result.CatalogTecDoc_Nazev3 = CBool(configNode.Attributes("CatalogTecDoc_Nazev3").Value)
            Catch ex As Exception
                result.CatalogTecDoc_Nazev3 = False
            End Try
            ' Offline and classic constant groups default to True. The shortcut, combined, ACI and
            ' KBA options that follow default to False.
            result.CatalogTecDoc_OfflineConstGroups = True
            Try
                result.CatalogTecDoc_OfflineConstGroups = CBool(configNode.Attributes("CatalogTecDoc_OfflineConstGroups").Value)
            Catch ex As Exception
                result.CatalogTecDoc_OfflineConstGroups = True
            End Try
            result.CatalogTecDoc_ClassicConstGroups = True
            Try
                result.CatalogTecDoc_ClassicConstGroups = CBool(configNode.Attributes("CatalogTecDoc_ClassicConstGroups").Value)
            Catch ex As Exception
                result.CatalogTecDoc_ClassicConstGroups = True
            End Try
            result.CatalogTecDoc_ShortcutsConstGroups = False
            Try
                result.CatalogTecDoc_ShortcutsConstGroups = CBool(configNode.Attributes("CatalogTecDoc_ShortcutsConstGroups").Value)
            Catch ex As Exception
                result.CatalogTecDoc_ShortcutsConstGroups = False
            End Try
            result.CatalogTecDoc_ClassicWithShortcuts = False
            Try
                result.CatalogTecDoc_ClassicWithShortcuts = CBool(configNode.Attributes("CatalogTecDoc_ClassicWithShortcuts").Value)
            Catch ex As Exception
                result.CatalogTecDoc_ClassicWithShortcuts = False
            End Try
            result.CatalogTecDoc_UseAci = False
            Try
                result.CatalogTecDoc_UseAci = CBool(configNode.Attributes("CatalogTecDoc_UseAci").Value)
            Catch ex As Exception
                result.CatalogTecDoc_UseAci = False
            End Try
            result.CatalogTecDoc_AllowTecDocKBA = False
            Try
                result.CatalogTecDoc_AllowTecDocKBA = CBool(configNode.Attributes("CatalogTecDoc_AllowTecDocKBA").Value)
            Catch ex As Exception
                result.CatalogTecDoc_AllowTecDocKBA = False
            End Try

            result.LaximoAvailability = Enums.ModuleAvailability.Nobody
            Try
                ' CType from the raw string needs numeric text, and Save writes CInt. A name here
                ' would throw and give Nobody.
                result.LaximoAvailability = CType(configNode.Attributes("LaximoAvailability").Value, Enums.ModuleAvailability)
            Catch ex As Exception
                result.LaximoAvailability = Enums.ModuleAvailability.Nobody
            End Try
            result.LaximoCertificateFileName = String.Empty
            Try
                ' The certificate file name and its password are stored as plain strings inside
                ' the XML, which is encrypted as a whole. Each is empty when its attribute is
                ' missing.
                result.LaximoCertificateFileName = configNode.Attributes("LaximoCertificateFileName").Value
            Catch ex As Exception
                result.LaximoCertificateFileName = String.Empty
            End Try
            result.LaximoCertificatePassword = String.Empty
            Try
                result.LaximoCertificatePassword = configNode.Attributes("LaximoCertificatePassword").Value
            Catch ex As Exception
                result.LaximoCertificatePassword = String.Empty
            End Try
            result.CatalogTecDoc_UseAci_ShortcutReplacement = String.Empty
            Try
                ' Empty when the attribute is missing. The text is not trimmed.
                result.CatalogTecDoc_UseAci_ShortcutReplacement = configNode.Attributes("CatalogTecDoc_UseAci_ShortcutReplacement").Value
            Catch ex As Exception
                result.CatalogTecDoc_UseAci_ShortcutReplacement = String.Empty
            End Try
            result.CatalogUniversalAvailability = Enums.ModuleAvailability.Everybody
            Try
                ' Defaults to Everybody, like the other catalogue modules that are on by default.
                result.CatalogUniversalAvailability = CType([Enum].Parse(GetType(Enums.ModuleAvailability), configNode.Attributes("CatalogUniversalAvailability").Value), Enums.ModuleAvailability)
            Catch ex As Exception
                result.CatalogUniversalAvailability = Enums.ModuleAvailability.Everybody
            End Try
            Try
                ' A missing attribute gives -1, but an empty or non-numeric value gives 0, because
                ' Val returns 0 instead of throwing. For example "250" gives 250 and "x" gives 0.
                result.CatalogUniversalMaxNodeItems = CInt(Val(configNode.Attributes("CatalogUniversalMaxNodeItems").Value & String.Empty))
            Catch ex As Exception
                result.CatalogUniversalMaxNodeItems = -1
            End Try

            Try
                ' Defaults to True when the attribute is missing.
                result.CatalogUniversalShortcutShowItemsDirect = CBool(configNode.Attributes("CatalogUniversalShortcutShowItemsDirect").Value)
            Catch ex As Exception
                result.CatalogUniversalShortcutShowItemsDirect = True
            End Try

            result.WebServiceEnabled = False
            result.WebServiceLogin = String.Empty
            result.WebServicePassword = String.Empty
            Try
                ' Enable flag, login and password share one Try, so a missing WsLogin or
                ' WsPassword also switches the web service off.
                result.WebServiceEnabled = CBool(configNode.Attributes("WsActive").Value)
                result.WebServiceLogin = configNode.Attributes("WsLogin").Value
                result.WebServicePassword = configNode.Attributes("WsPassword").Value
            Catch ex As Exception
                result.WebServiceEnabled = False
                result.WebServiceLogin = String.Empty
                result.WebServicePassword = String.Empty
            End Try

            result.WebServiceAndroidEnabled = False
            Try
                result.WebServiceAndroidEnabled = CBool(configNode.Attributes("WebServiceAndroidEnabled").Value)
            Catch ex As Exception
                result.WebServiceAndroidEnabled = False
            End Try
            result.XmlFeedHeurekaGuid = String.Empty
            Try
                ' The feed identifier is kept as raw text. It is not parsed as a Guid here.
                result.XmlFeedHeurekaGuid = configNode.Attributes("XmlFeedHeurekaGuid").Value
            Catch ex As Exception
                result.XmlFeedHeurekaGuid = String.Empty
            End Try

            result.XmlFeedHeurekaInterval = 4
            Try
                ' CDbl uses the current culture, and Save writes the Double using the current
                ' culture too, so a value like 4.5 round-trips only when both run under the same
                ' decimal separator. Text that does not parse gives 4.
                result.XmlFeedHeurekaInterval = CDbl(configNode.Attributes("XmlFeedHeurekaInterval").Value)
            Catch ex As Exception
                result.XmlFeedHeurekaInterval = 4
            End Try

            result.XmlFeedHeurekaDaily = False
            Try
                result.XmlFeedHeurekaDaily = CBool(configNode.Attributes("XmlFeedHeurekaDaily").Value)
            Catch ex As Exception
                result.XmlFeedHeurekaDaily = False
            End Try

            result.XmlFeedHeurekaDailyTimeStart = TimeSpan.Zero
            Try
                ' The format must match exactly, so "06:30:00" gives 6 h 30 min, while "6:30" or
                ' an empty value throws and gives TimeSpan.Zero. Only the time of day is kept.
                result.XmlFeedHeurekaDailyTimeStart = Date.ParseExact(configNode.Attributes("XmlFeedHeurekaDailyTimeStart").Value, "HH:mm:ss", Nothing).TimeOfDay
            Catch ex As Exception
                result.XmlFeedHeurekaDailyTimeStart = TimeSpan.Zero
            End Try

            result.XmlFeedAmountOfProductsPerFile = 50000
            Try
                ' CInt is strict here, so text that is missing or not an integer gives 50000.
                result.XmlFeedAmountOfProductsPerFile = CInt(configNode.Attributes("XmlFeedAmountOfProductsPerFile").Value)
            Catch ex As Exception
                result.XmlFeedAmountOfProductsPerFile = 50000
            End Try

            result.XmlFeedTotalAmountOfProducts = -1
            Try
                ' A missing or non-integer value gives -1.
                result.XmlFeedTotalAmountOfProducts = CInt(configNode.Attributes("XmlFeedTotalAmountOfProducts").Value)
            Catch ex As Exception
                result.XmlFeedTotalAmountOfProducts = -1
            End Try

            result.HeurekaOverenoEnabled = False
            Try
                ' The enable flag and the three text settings after it are read independently.
                ' Enabling does not require the URL, ID or result code to be present.
                result.HeurekaOverenoEnabled = CBool(configNode.Attributes("HeurekaOverenoEnabled").Value)
            Catch ex As Exception
                result.HeurekaOverenoEnabled = False
            End Try

            result.HeurekaOverenoURL = String.Empty
            Try
                result.HeurekaOverenoURL = (configNode.Attributes("HeurekaOverenoURL").Value)
            Catch ex As Exception
                result.HeurekaOverenoURL = String.Empty
            End Try

            result.HeurekaOverenoID = String.Empty
            Try
                result.HeurekaOverenoID = (configNode.Attributes("HeurekaOverenoID").Value)
            Catch ex As Exception
                result.HeurekaOverenoID = String.Empty
            End Try

            result.HeurekaOverenoResultCodeID = String.Empty
            Try
                result.HeurekaOverenoResultCodeID = (configNode.Attributes("HeurekaOverenoResultCodeID").Value)
            Catch ex As Exception
                result.HeurekaOverenoResultCodeID = String.Empty
            End Try

            result.NakupujBezpecneEnabled = False
            Try
                ' The module flags from here on each default to False and are read in separate Try
                ' blocks.
                result.NakupujBezpecneEnabled = CBool(configNode.Attributes("NakupujBezpecneEnabled").Value)
            Catch ex As Exception
                result.NakupujBezpecneEnabled = False
            End Try

            result.ZopimID = String.Empty
            Try
                result.ZopimID = (configNode.Attributes("ZopimID").Value)
            Catch ex As Exception
                result.ZopimID = String.Empty
            End Try

            result.ZboziKonverzeKod = String.Empty
            Try
                result.ZboziKonverzeKod = (configNode.Attributes("ZboziKonverzeKod").Value)
            Catch ex As Exception
                result.ZboziKonverzeKod = String.Empty
            End Try

            result.CmsEnabled = False
            Try
                result.CmsEnabled = CBool(configNode.Attributes("CmsEnabled").Value)
            Catch ex As Exception
                result.CmsEnabled = False
            End Try

            result.GeneiEnabled = False
            Try
                result.GeneiEnabled = CBool(configNode.Attributes("GeneiEnabled").Value)
            Catch ex As Exception
                result.GeneiEnabled = False
            End Try

            result.DealEnabled = False
            Try
                result.DealEnabled = CBool(configNode.Attributes("DealEnabled").Value)
            Catch ex As Exception
                result.DealEnabled = False
            End Try

            result.StandaloneEnabled = False
            Try
                result.StandaloneEnabled = CBool(configNode.Attributes("StandaloneEnabled").Value)
            Catch ex As Exception
                result.StandaloneEnabled = False
            End Try
            result.StandaloneRabateCol = String.Empty
            Try
                ' Trim removes spaces around the column name. A missing attribute throws before
                ' Trim and gives an empty string.
                result.StandaloneRabateCol = (configNode.Attributes("StandaloneRabateCol").Value).Trim
            Catch ex As Exception
                result.StandaloneRabateCol = String.Empty
            End Try

            result.MyServiceEnabled = False
            Try
                result.MyServiceEnabled = CBool(configNode.Attributes("MyServiceEnabled").Value)
            Catch ex As Exception
                result.MyServiceEnabled = False
            End Try

            result.IxlezaWATImportUNI = Enums.IxlezaWATImportUNIType.CatalogNumberAndBrandName
            Try
                ' CType from the raw string needs numeric text, which Save writes with CInt.
                ' Otherwise the default is CatalogNumberAndBrandName.
                result.IxlezaWATImportUNI = CType(configNode.Attributes("IxlezaWATImportUNI").Value, Enums.IxlezaWATImportUNIType)
            Catch ex As Exception
                result.IxlezaWATImportUNI = Enums.IxlezaWATImportUNIType.CatalogNumberAndBrandName
            End Try

            doc = Nothing
            ' Reaching this point means the required attributes were present, and LanguageSetting
            ' has been assigned, either from the file or from the default in its Catch.
            Return result

        Catch ex As Exception
            ' Callers get Nothing, not an exception, for any failure outside the inner guards, so
            ' they cannot tell a decryption failure from a missing required attribute.
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds the whole document with no exception handling, so data and data.LanguageSetting must
    ''' not be Nothing, and string members that are read with .Trim or .ToString must be set. Values
    ''' are written through Visual Basic's implicit conversions: Booleans become "True" or "False",
    ''' numbers become digits, and enums become numbers (through CInt or Val) or member names
    ''' (through ToString), depending on what Load's parser for that attribute accepts. Returns
    ''' whatever EncryptXMLSetting produces from the XML, File, Key and IV.
    ''' </summary>
    Shared Function Save(ByVal data As WEB2Configuration, ByVal File As String, ByVal Key As String, ByVal IV As String) As String
        Dim doc As New XmlDocument
        Dim declaration As XmlDeclaration
        ' Version 1.0 with no encoding or standalone setting. It is appended before the root so
        ' that InnerXml starts with the declaration.
        declaration = doc.CreateXmlDeclaration("1.0", Nothing, Nothing)
        doc.AppendChild(declaration)
        ' The root and child element names must be the ones Load selects, or Load will return
        ' Nothing.
        Dim rootNode As XmlElement = doc.CreateElement("Ixleza.Web2")
        doc.AppendChild(rootNode)

        Dim configNode As XmlNode = doc.CreateElement("Configuration")
        rootNode.AppendChild(configNode)
        ' Each setting uses the same three steps: create an attribute, set its text, and append
        ' it. Load looks attributes up by name, so their order does not matter. Append replaces an
        ' attribute that already has the same name, so names must be unique or the later value
        ' wins.
        Dim tempAttribute As XmlAttribute = doc.CreateAttribute("ConnectorType")
        ' Written as a number because Load converts the raw string to ConnectorTypes with CType,
        ' which needs numeric text.
        tempAttribute.Value = CInt(data.ConnectorType)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("MarketType")
        tempAttribute.Value = CInt(data.MarketType)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShopAsCatalog")
        ' Assigning a Boolean to the String Value gives "True" or "False", which Load's CBool
        ' reads back.
        tempAttribute.Value = data.ShopAsCatalog
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ConnectionString")
        ' Connection strings, like the passwords further down, go into the XML as plain text. Only
        ' the final EncryptXMLSetting call protects them.
        tempAttribute.Value = data.DatabaseConnectionString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ConnectionString2")
        tempAttribute.Value = data.DatabaseConnectionString2
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ConnectionStringService")
        tempAttribute.Value = data.DatabaseConnectionStringService
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ConnectionStringDistributed")
        tempAttribute.Value = data.DatabaseDistributedConnectionString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("UseDistribution")
        ' Writes 1 or 0 because Load treats only a value numerically equal to 1 as True.
        tempAttribute.Value = IIf(data.UseDistribution, 1, 0)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("DistributedPartnerID")
        tempAttribute.Value = data.DistributedPartnerID
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("DistributionLevel")
        ' The level is written as a whole number, which Load reads back through Val and CInt.
        tempAttribute.Value = CInt(data.DistributionLevel)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("SendExceptionToEmail")
        tempAttribute.Value = data.SendExceptionToEmail
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopID")
        ' A normalised -1 is written as "-1" and comes back as -1, because Load turns anything not
        ' above zero into -1.
        tempAttribute.Value = data.EshopID
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopMainBranchID")
        tempAttribute.Value = data.EshopMainBranchID
        configNode.Attributes.Append(tempAttribute)


        tempAttribute = doc.CreateAttribute("EshopCustomName")
        tempAttribute.Value = data.EshopCustomName
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopMode")
        ' Val of an enum gives its numeric value, so EshopMode is stored as digits, which Load
        ' reads back through Val.
        tempAttribute.Value = Val(data.EshopMode)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopMobile")
        tempAttribute.Value = CInt(data.EshopMobile)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopVersion")
        ' Written as a number. A stored 0 would come back as 7 because of Load's default rule.
        tempAttribute.Value = Val(data.EshopVersion)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopVersionsAllow")
        tempAttribute.Value = data.EshopVersionsAllow
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("SupervisorPwd")
        ' Written as it is held. If it holds Load's default, that default is written out and read
        ' back like any other value.
        tempAttribute.Value = data.SupervisorPwd
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("PreferredMark")
        tempAttribute.Value = data.PreferredMark
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("SeoReadyVersion")
        tempAttribute.Value = data.SeoReadyVersion
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("SpecialApsiRrpPartnerID")
        tempAttribute.Value = data.SpecialApsiRrpPartnerID
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("IgnoreAPSiTransportPrice")
        tempAttribute.Value = data.IgnoreAPSiTransportPrice
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("EnableChildContacts")
        tempAttribute.Value = data.EnableChildContacts
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("LoginPrefix")
        tempAttribute.Value = data.LoginPrefix
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("EshopDeliveryTimeAddVIN")
        tempAttribute.Value = data.EshopDeliveryTimeAddVIN
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopFooterLinkTitle")
        tempAttribute.Value = data.EshopFooterLinkTitle
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopFooterLinkValue")
        tempAttribute.Value = data.EshopFooterLinkValue
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopFooterTDLinkValue")
        tempAttribute.Value = data.EshopFooterTDLinkValue
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("SearchBoxType")
        ' Stored as the enum's number, which matches Load's Val-then-CType parse.
        tempAttribute.Value = Val(data.SearchBoxType)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("FullTextSearch")
        tempAttribute.Value = data.FullTextSearch
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("AllOrderTypes")
        tempAttribute.Value = data.AllOrderTypes
        configNode.Attributes.Append(tempAttribute)

        ' This attribute sits between others in a different order than in Load, which has no
        ' effect, because Load reads by name.
        tempAttribute = doc.CreateAttribute("FinishOrderButtonTextCode")
        tempAttribute.Value = data.FinishOrderButtonTextCode
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("MustSelectOrderType")
        tempAttribute.Value = data.MustSelectOrderType
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("OrderTypeDefaultOrdinary")
        tempAttribute.Value = data.OrderTypeDefaultOrdinary
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("SuppressDatabaseOrders")
        tempAttribute.Value = data.SuppressDatabaseOrders
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("DifferentDeliveryAddressEnabled")
        tempAttribute.Value = data.DifferentDeliveryAddressEnabled
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ZboziKonverzeKod")
        ' Written once from the single ZboziKonverzeKod property.
        tempAttribute.Value = data.ZboziKonverzeKod
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopTopListCode")
        tempAttribute.Value = data.EshopTopListCode
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopTopListPosition")
        ' CInt writes the position as a whole number, which Load reads back through Val.
        tempAttribute.Value = CInt(data.EshopTopListPosition)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("IxlezaZpetneListy")
        tempAttribute.Value = data.IxlezaZpetneListy
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("IxlezaZpetneListyZobrazitDodavatele")
        tempAttribute.Value = data.IxlezaZpetneListyZobrazitDodavatele
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("PouzitiMarze")
        tempAttribute.Value = data.PouzitiMarze
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("NepouzivatCenaCizi")
        tempAttribute.Value = data.NepouzivatCenaCizi
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ZobrazeniKoduProduktu")
        tempAttribute.Value = data.ZobrazeniKoduProduktu
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("VystrahaNeuhrazenychFaktur")
        tempAttribute.Value = data.VystrahaNeuhrazenychFaktur
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("Kredity")
        tempAttribute.Value = data.Kredity
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ExportKosiku")
        tempAttribute.Value = data.ExportKosiku
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ObjednavkaZpusobPlatby")
        tempAttribute.Value = data.ObjednavkaZpusobPlatby
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ObjednavkaVzdyVybiratDopravu")
        tempAttribute.Value = data.ObjednavkaVzdyVybiratDopravu
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ModulZavolameVam")
        tempAttribute.Value = data.ModulZavolameVam
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("IxlezaDokladyVynechatNulove")
        tempAttribute.Value = data.IxlezaDokladyVynechatNulove
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("IxlezaTerminVyrizeni")
        tempAttribute.Value = data.IxlezaTerminVyrizeni
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("IxlezaCreditBoxMode")
        ' Stored as a number, which Load reads back through Val.
        tempAttribute.Value = CInt(data.IxlezaCreditBoxMode)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("NezobrazovatMOC")
        tempAttribute.Value = data.NezobrazovatMOC
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("TwoStatesDeliveryTimes")
        tempAttribute.Value = data.TwoStatesDeliveryTimes
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowTecDocCarTypeSelector")
        tempAttribute.Value = data.ShowTecDocCarTypeSelector
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowTecDocVehicleDetails")
        tempAttribute.Value = data.ShowTecDocVehicleDetails
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("BasketOnLeftSide")
        tempAttribute.Value = data.BasketOnLeftSide
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShortcutsOnTop")
        tempAttribute.Value = data.ShortcutsOnTop
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowOnStockOnlySwitch")
        tempAttribute.Value = data.ShowOnStockOnlySwitch
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowNotOnStockOrderSwitch")
        tempAttribute.Value = data.ShowNotOnStockOrderSwitch
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("MultiplePrices")
        tempAttribute.Value = data.MultiplePrices
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowReturnFormAPSi")
        tempAttribute.Value = data.ShowReturnFormAPSi
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowClaimFormAPSi")
        tempAttribute.Value = data.ShowClaimFormAPSi
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ApsiStocksManyOn")
        tempAttribute.Value = data.ApsiStocksManyOn
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("SendDistRegistrationToEmail")
        tempAttribute.Value = data.SendDistRegistrationToEmail
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("DefaultIDStockGroup")
        ' Written as digits, so Load's strict CInt parse succeeds.
        tempAttribute.Value = data.DefaultIDStockGroup
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("DefaultParta")
        tempAttribute.Value = data.DefaultParta
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("PrirazeniMenyPoRegistraci")
        tempAttribute.Value = data.PrirazeniMenyPoRegistraci
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowRegistrationMargin")
        tempAttribute.Value = data.ShowRegistrationMargin
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("FavoredAsPrioritized")
        tempAttribute.Value = data.FavoredAsPrioritized
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("MultiBaskets")
        tempAttribute.Value = data.MultiBaskets
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("DefaultGridSortMode")
        ' Stored as a number because Load converts it with CType from the raw string.
        tempAttribute.Value = CInt(data.DefaultGridSortMode)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowItemsCountPreview")
        tempAttribute.Value = data.ShowItemsCountPreview
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowOnlyOnStockStocks")
        tempAttribute.Value = data.ShowOnlyOnStockStocks
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowChildMOC")
        tempAttribute.Value = data.ShowChildMOC
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowStockTooltip")
        tempAttribute.Value = data.ShowStockTooltip
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowTotalDSInDeliveryTimes")
        tempAttribute.Value = data.ShowTotalDSInDeliveryTimes
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowOnlyOnStockDefault")
        tempAttribute.Value = data.ShowOnlyOnStockDefault
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowMarkInItemDescriptionOrderPDF")
        tempAttribute.Value = data.ShowMarkInItemDescriptionOrderPDF
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowInfoList")
        tempAttribute.Value = data.ShowInfoList
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowCompanyInfoInOrderPDF")
        tempAttribute.Value = data.ShowCompanyInfoInOrderPDF
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowDeliveryAddressSelect")
        tempAttribute.Value = data.ShowDeliveryAddressSelect
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowCopyCodeButton")
        tempAttribute.Value = data.ShowCopyCodeButton
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowSystemSearchReplacementsDirect")
        tempAttribute.Value = data.ShowSystemSearchReplacementsDirect
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EnableZasilkovnaDelivery")
        tempAttribute.Value = data.EnableZasilkovnaDelivery
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowDiscountDiffInPrice")
        tempAttribute.Value = data.ShowDiscountDiffInPrice
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowAdditionalPaymentInGridPrice")
        tempAttribute.Value = data.ShowAdditionalPaymentInGridPrice
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowSystemItemsAfterSelectSpecificGroup")
        tempAttribute.Value = data.ShowSystemItemsAfterSelectSpecificGroup
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowModuleNotFoundContact")
        tempAttribute.Value = data.ShowModuleNotFoundContact
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("UseSystemNamesDefault")
        tempAttribute.Value = data.UseSystemNamesDefault
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("HideUniPartsAndService")
        ' Written with CInt, which Load's CType to Enums.Languages accepts.
        tempAttribute.Value = CInt(data.HideUniPartsAndService)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowButtonHidePrices")
        tempAttribute.Value = data.ShowButtonHidePrices
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowInfoMessageAboutePriceInGridAndDetail")
        tempAttribute.Value = data.ShowInfoMessageAboutePriceInGridAndDetail
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowOnlyThisBrands")
        tempAttribute.Value = data.ShowOnlyThisBrands
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ProtechnicTree")
        tempAttribute.Value = data.ProtechnicTree
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("LogoClickURL")
        tempAttribute.Value = data.LogoClickURL
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowNameExportToCSV")
        tempAttribute.Value = data.ShowNameExportToCSV
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("LogoByLang")
        tempAttribute.Value = data.LogoByLang
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("NotOnStockItemNotAdded")
        tempAttribute.Value = data.NotOnStockItemNotAdded
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("SecuredBrowserMode")
        tempAttribute.Value = data.SecuredBrowserMode
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("DefaultRegistrationChildParent")
        tempAttribute.Value = data.DefaultRegistrationChildParent
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ViewTypePricesForChild")
        tempAttribute.Value = data.ViewTypePricesForChild
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CustomChildEshop")
        tempAttribute.Value = data.CustomChildEshop
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("WaitForNextOrder")
        tempAttribute.Value = data.WaitForNextOrder
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowAdrInHeader")
        tempAttribute.Value = data.ShowAdrInHeader
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowStockControl")
        tempAttribute.Value = data.ShowStockControl
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("FakturyShowDatumSplatnosti")
        tempAttribute.Value = data.FakturyShowDatumSplatnosti
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowOrderConfirmTradingTerms")
        tempAttribute.Value = data.ShowOrderConfirmTradingTerms
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ShowBrandFiltrByDates")
        tempAttribute.Value = data.ShowBrandFiltrByDates
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("HidePDFDownloadInvoice")
        tempAttribute.Value = data.HidePDFDownloadInvoice
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("AutoConfirmRegistration")
        tempAttribute.Value = data.AutoConfirmRegistration
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopHideBonusSystemInHome")
        tempAttribute.Value = data.EshopHideBonusSystemInHome
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CustomOrderID")
        tempAttribute.Value = data.CustomOrderID
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("HeadCode")
        tempAttribute.Value = data.HeadCode
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("BodyCode")
        tempAttribute.Value = data.BodyCode
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ConversionCode")
        tempAttribute.Value = data.ConversionCode
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("MetaDescription")
        tempAttribute.Value = data.MetaDescription
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("MetaKeywords")
        tempAttribute.Value = data.MetaKeywords
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EnableGPWebpay")
        tempAttribute.Value = data.EnableGPWebpay
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("GPMerchantNumber")
        tempAttribute.Value = data.GPMerchantNumber
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("GPRequestURL")
        tempAttribute.Value = data.GPRequestURL
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("TecDocProvider")
        ' The provider number is written without rounding. Load reads it back through Val and
        ' CInt.
        tempAttribute.Value = (data.TecDocProvider)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("TecDocLang")
        tempAttribute.Value = (data.TecDocLang)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("TecDocCountry")
        tempAttribute.Value = (data.TecDocCountry)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("TecDocCountryCZ")
        ' The country flags use "1" and "0", not Boolean text, because Load compares Val of the
        ' value with 1.
        tempAttribute.Value = IIf(data.TecDocCountryCZ, "1", "0")
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("TecDocCountrySK")
        tempAttribute.Value = IIf(data.TecDocCountrySK, "1", "0")
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("TecDocCountryPL")
        tempAttribute.Value = IIf(data.TecDocCountryPL, "1", "0")
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("TecDocCountryGB")
        tempAttribute.Value = IIf(data.TecDocCountryGB, "1", "0")
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("TecDocCountryFR")
        tempAttribute.Value = IIf(data.TecDocCountryFR, "1", "0")
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("TecDocCountryDE")
        tempAttribute.Value = IIf(data.TecDocCountryDE, "1", "0")
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("TecDocCountryNL")
        tempAttribute.Value = IIf(data.TecDocCountryNL, "1", "0")
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("TecDocCountryGroup")
        ' Must be present for Load to keep the provider, language and country, since those four
        ' share one Try there.
        tempAttribute.Value = (data.TecDocCountryGroup)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CustomTecDocURL")
        ' Stored under the attribute name CustomTecDocURL, which is the name Load reads for
        ' TecDocURL.
        tempAttribute.Value = data.TecDocURL
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CountryGroupFlag")
        tempAttribute.Value = data.CountryGroupFlag
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("DefaultLang")
        ' Stored as a number, which Load reads with Val and converts to Enums.Languages.
        tempAttribute.Value = CInt(data.LanguageSetting.DefaultLanguage)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("DefaultTecDocLang")
        ' Written as a number, which Enum.Parse in Load accepts as well as a member name.
        tempAttribute.Value = CInt(data.LanguageSetting.DefaultTecDocLanguage)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("UserCanChange")
        ' Load reads this without a guard as part of the LanguagesSetting constructor call, so it
        ' must always be written.
        tempAttribute.Value = data.LanguageSetting.UserCanChange
        configNode.Attributes.Append(tempAttribute)

        ' CZ, DE, PL, SK, EN and NL, together with their _TD values below, are the core attributes
        ' Load needs. If any is missing, Load replaces the whole language setting with its
        ' default.
        tempAttribute = doc.CreateAttribute("CZ")
        tempAttribute.Value = data.LanguageSetting.CZ
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("DE")
        tempAttribute.Value = data.LanguageSetting.DE
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("PL")
        tempAttribute.Value = data.LanguageSetting.PL
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("SK")
        tempAttribute.Value = data.LanguageSetting.SK
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("EN")
        tempAttribute.Value = data.LanguageSetting.EN
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("NL")
        tempAttribute.Value = data.LanguageSetting.NL
        configNode.Attributes.Append(tempAttribute)
        ' HU, RU, EE, LV and LT are optional on load and are read only when present, in a separate
        ' guarded step.
        tempAttribute = doc.CreateAttribute("HU")
        tempAttribute.Value = data.LanguageSetting.HU
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("RU")
        tempAttribute.Value = data.LanguageSetting.RU
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("EE")
        ' The ET language is written under the name EE, which is the name Load reads for it.
        tempAttribute.Value = data.LanguageSetting.ET
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("LV")
        tempAttribute.Value = data.LanguageSetting.LV
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("LT")
        tempAttribute.Value = data.LanguageSetting.LT
        configNode.Attributes.Append(tempAttribute)

        ' AR to UA are applied by Load after construction. A bad value in any of them makes Load
        ' fall back to the default language setting.
        tempAttribute = doc.CreateAttribute("AR")
        tempAttribute.Value = data.LanguageSetting.AR
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("FR")
        tempAttribute.Value = data.LanguageSetting.FR
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("IT")
        tempAttribute.Value = data.LanguageSetting.IT
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("PT")
        tempAttribute.Value = data.LanguageSetting.PT
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("RO")
        tempAttribute.Value = data.LanguageSetting.RO
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("ES")
        tempAttribute.Value = data.LanguageSetting.ES
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("TR")
        tempAttribute.Value = data.LanguageSetting.TR
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("UA")
        ' UA is read through getUA, matching Load's use of setUA.
        tempAttribute.Value = data.LanguageSetting.getUA
        configNode.Attributes.Append(tempAttribute)

        ' The catalogue languages are written as numbers, because Load converts the raw string to
        ' TecDocLanguages with CType, which needs numeric text.
        tempAttribute = doc.CreateAttribute("CZ_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.CZ_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("DE_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.DE_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("PL_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.PL_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("SK_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.SK_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("EN_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.EN_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("NL_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.NL_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("HU_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.HU_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("RU_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.RU_TD)
        configNode.Attributes.Append(tempAttribute)
        ' Written from ET_TD under the name EE_TD, matching Load.
        tempAttribute = doc.CreateAttribute("EE_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.ET_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("LV_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.LV_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("LT_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.LT_TD)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("AR_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.AR_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("FR_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.FR_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("IT_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.IT_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("PT_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.PT_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("RO_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.RO_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("ES_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.ES_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("TR_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.TR_TD)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("UA_TD")
        tempAttribute.Value = CInt(data.LanguageSetting.getUA_TD)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogAllstarSource")
        ' Val of the Boolean gives number text, which Load's CBool reads back as True when
        ' nonzero.
        tempAttribute.Value = Val(data.CatalogAllstarSource)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("CatalogAllstarBrands")
        ' Trim needs a non-Nothing string. Load always sets at least String.Empty, so a
        ' configuration from Load meets this requirement.
        tempAttribute.Value = data.CatalogAllstarBrands.Trim
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("AllstarCatalogueAvailability")
        ' Written as a number because Load reads this attribute with CType from the raw string.
        tempAttribute.Value = Val(data.CatalogAllstarAvailability)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("AllstarWebServiceLogin")
        tempAttribute.Value = data.CatalogAllstarLogin
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("AllstarWebServicePassword")
        tempAttribute.Value = data.CatalogAllstarPassword
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("AllstarID")
        ' Load reads the brand ID with CInt inside its own empty Catch, so an unusable value here
        ' only leaves the loaded ID at its starting value.
        tempAttribute.Value = data.CatalogAllstarBrandID
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogACIAvailability")
        ' Written as a number, which Enum.Parse in Load accepts.
        tempAttribute.Value = CInt(data.CatalogACIAvailability)
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("ACIWebServiceLogin")
        tempAttribute.Value = data.CatalogACILogin
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("ACIWebServicePassword")
        tempAttribute.Value = data.CatalogACIPassword
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("ACISupplierID")
        ' Written as a number, which Load reads through Val.
        tempAttribute.Value = data.CatalogACISupplierID
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("CatalogACIHideReplacements")
        tempAttribute.Value = data.CatalogACIHideReplacements
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("AllowTrostStock")
        tempAttribute.Value = data.TrostStockEnabled
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("TrostID")
        ' ToString gives digits for the partner ID, which Load parses with CInt.
        tempAttribute.Value = data.TrostStockPartnerID.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("HartStockEnabled")
        tempAttribute.Value = data.HartStockEnabled
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("HartID")
        ' The Hart ID, login and password are written with ToString, which needs the login and
        ' password to be set. Load sets them to at least String.Empty.
        tempAttribute.Value = data.HartID.ToString
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("HartWebServiceLogin")
        tempAttribute.Value = data.HartWebServiceLogin.ToString
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("HartWebServicePassword")
        tempAttribute.Value = data.HartWebServicePassword.ToString
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("HartStockTitle")
        tempAttribute.Value = data.HartStockTitle
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("DistributionStocksTitle")
        tempAttribute.Value = data.DistributionStocksTitle
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ToolsCatalogueEnabled")
        tempAttribute.Value = data.ToolsCatalogueEnabled
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("RegistrationContactGroupID")
        ' Written as digits, which Load reads back through Val.
        tempAttribute.Value = data.RegistrationContactGroupID.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("RegistrationDefaultDiscount")
        ' Already negative after loading, so it is written as a negative number, and Load's sign
        ' rule keeps it unchanged.
        tempAttribute.Value = data.RegistrationDefaultDiscount.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("WebDisplayIxlezaLogo")
        ' ToString writes the member name, which Load's Enum.Parse matches case for case.
        tempAttribute.Value = data.WebDisplayIxlezaLogo.ToString
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("WebDisplayTecDocLogo")
        tempAttribute.Value = data.WebDisplayTecDocLogo.ToString
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("WebDisplayCopyright")
        tempAttribute.Value = data.WebDisplayCopyright
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("WebDisplayCompanyInfo")
        tempAttribute.Value = data.WebDisplayCompanyInfo
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("WebDisplayRegistrationICDPH")
        tempAttribute.Value = data.WebDisplayRegistrationICDPH
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("WebPasswordChangeEnabled")
        tempAttribute.Value = data.WebPasswordChangeEnabled
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("GoogleAnalyticsID")
        tempAttribute.Value = data.GoogleAnalyticsID
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("GoogleAnalyticsDomain")
        tempAttribute.Value = data.GoogleAnalyticsDomain
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("GoogleAnalyticsFullScript")
        tempAttribute.Value = data.GoogleAnalyticsFullScript
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("EshopTecDocGroup")
        tempAttribute.Value = data.EshopTecDocGroup
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("WSTecDocGroup")
        tempAttribute.Value = data.WSTecDocGroup
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("WSTecDocGroupChildNodes")
        tempAttribute.Value = data.WSTecDocGroupChildNodes
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogCarBodyAvailability")
        ' Written as the member name for Load's Enum.Parse.
        tempAttribute.Value = data.CatalogCarBodyAvailability.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogCarBodyDisplayImages")
        ' ToString of a Boolean gives "True" or "False", which CBool reads back.
        tempAttribute.Value = data.CatalogCarBodyDisplayImages.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("AuDaConCatalogAvailability")
        ' Written as the member name under the same attribute name Load reads.
        tempAttribute.Value = data.CatalogAuDaConAvailability.ToString
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("AuDaConCatalogManufacturer")
        tempAttribute.Value = data.CatalogAuDaConManufacturer.ToString
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("AuDaConCatalogModel")
        tempAttribute.Value = data.CatalogAuDaConModel.ToString
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("AuDaConCatalogEngine")
        tempAttribute.Value = data.CatalogAuDaConEngine.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogUniversalAvailability")
        ' Member names are written for every catalogue availability read with Enum.Parse, here and
        ' in the attributes that follow.
        tempAttribute.Value = data.CatalogUniversalAvailability.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogUniversalMaxNodeItems")
        ' ToString writes the number, including -1, which Load reads back through Val and CInt.
        tempAttribute.Value = data.CatalogUniversalMaxNodeItems.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogUniversalShortcutShowItemsDirect")
        tempAttribute.Value = data.CatalogUniversalShortcutShowItemsDirect.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogDirectSearchAvailability")
        tempAttribute.Value = data.CatalogDirectSearchAvailability.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogDirectSearch_Nazev3")
        tempAttribute.Value = data.CatalogDirectSearch_Nazev3.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogAlrerexAvailability")
        tempAttribute.Value = data.CatalogAlrerexAvailability.ToString
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("CatalogAlrerexSupplierID")
        ' Written as a number, which Load reads through Val.
        tempAttribute.Value = data.CatalogAlrerexSupplierID
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogTecDocAvailability")
        tempAttribute.Value = data.CatalogTecDocAvailability.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("DefaultTecDocVehicleType")
        ' The vehicle type is written as its member name, which Enum.Parse in Load matches.
        tempAttribute.Value = data.DefaultTecDocVehicleType.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogTecDocSkipArticleSelector")
        ' Implicit Boolean-to-String conversion, giving the same text as the ToString calls on the
        ' neighbouring flags.
        tempAttribute.Value = data.CatalogTecDocSkipArticleSelector
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogTecDoc_Nazev3")
        tempAttribute.Value = data.CatalogTecDoc_Nazev3.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogTecDoc_OfflineConstGroups")
        tempAttribute.Value = data.CatalogTecDoc_OfflineConstGroups.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogTecDoc_ClassicConstGroups")
        tempAttribute.Value = data.CatalogTecDoc_ClassicConstGroups.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogTecDoc_ShortcutsConstGroups")
        tempAttribute.Value = data.CatalogTecDoc_ShortcutsConstGroups.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogTecDoc_ClassicWithShortcuts")
        tempAttribute.Value = data.CatalogTecDoc_ClassicWithShortcuts.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogTecDoc_UseAci")
        tempAttribute.Value = data.CatalogTecDoc_UseAci.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogTecDoc_AllowTecDocKBA")
        tempAttribute.Value = data.CatalogTecDoc_AllowTecDocKBA.ToString
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("CatalogTecDoc_UseAci_ShortcutReplacement")
        tempAttribute.Value = data.CatalogTecDoc_UseAci_ShortcutReplacement
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("LaximoAvailability")
        ' Laximo availability is written as a number, not a name, because Load converts it with
        ' CType from the raw string.
        tempAttribute.Value = CInt(data.LaximoAvailability)
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("LaximoCertificateFileName")
        tempAttribute.Value = data.LaximoCertificateFileName
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("LaximoCertificatePassword")
        ' The certificate password and the web service password below go into the XML as plain
        ' text before encryption.
        tempAttribute.Value = data.LaximoCertificatePassword
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("WsActive")
        ' Load reads WsActive, WsLogin and WsPassword in one Try, so all three must be written for
        ' the web service to stay enabled.
        tempAttribute.Value = data.WebServiceEnabled
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("WsLogin")
        tempAttribute.Value = data.WebServiceLogin
        configNode.Attributes.Append(tempAttribute)
        tempAttribute = doc.CreateAttribute("WsPassword")
        tempAttribute.Value = data.WebServicePassword
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("WebServiceAndroidEnabled")
        tempAttribute.Value = data.WebServiceAndroidEnabled
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("XmlFeedHeurekaGuid")
        tempAttribute.Value = data.XmlFeedHeurekaGuid
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("XmlFeedHeurekaInterval")
        ' The Double is turned into text using the current culture. Load parses it the same way
        ' with CDbl.
        tempAttribute.Value = data.XmlFeedHeurekaInterval
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("XmlFeedHeurekaDaily")
        tempAttribute.Value = data.XmlFeedHeurekaDaily
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("XmlFeedHeurekaDailyTimeStart")
        ' The TimeSpan's ticks become a date on the first day, so only the time of day is written.
        ' For example 6 h 30 min gives "06:30:00", which matches Load's ParseExact format, and a
        ' 25-hour value would be written as "01:00:00". A negative TimeSpan makes the Date
        ' constructor throw.
        tempAttribute.Value = New Date(data.XmlFeedHeurekaDailyTimeStart.Ticks).ToString("HH:mm:ss")
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("XmlFeedAmountOfProductsPerFile")
        ' Written as digits, which Load parses with a strict CInt.
        tempAttribute.Value = data.XmlFeedAmountOfProductsPerFile
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("XmlFeedTotalAmountOfProducts")
        ' A stored -1 is written as "-1" and read back unchanged.
        tempAttribute.Value = data.XmlFeedTotalAmountOfProducts
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("HeurekaOverenoEnabled")
        tempAttribute.Value = data.HeurekaOverenoEnabled
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("HeurekaOverenoURL")
        tempAttribute.Value = data.HeurekaOverenoURL
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("HeurekaOverenoID")
        tempAttribute.Value = data.HeurekaOverenoID
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("HeurekaOverenoResultCodeID")
        tempAttribute.Value = data.HeurekaOverenoResultCodeID
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("NakupujBezpecneEnabled")
        tempAttribute.Value = data.NakupujBezpecneEnabled
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("ZopimID")
        tempAttribute.Value = data.ZopimID
        configNode.Attributes.Append(tempAttribute)


        tempAttribute = doc.CreateAttribute("CmsEnabled")
        tempAttribute.Value = data.CmsEnabled
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("GeneiEnabled")
        tempAttribute.Value = data.GeneiEnabled
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("DealEnabled")
        tempAttribute.Value = data.DealEnabled
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("StandaloneEnabled")
        tempAttribute.Value = data.StandaloneEnabled
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("StandaloneRabateCol")
        ' Load trims this value, so spaces written here do not survive the next load.
        tempAttribute.Value = data.StandaloneRabateCol
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("MyServiceEnabled")
        tempAttribute.Value = data.MyServiceEnabled
        configNode.Attributes.Append(tempAttribute)

        tempAttribute = doc.CreateAttribute("IxlezaWATImportUNI")
        ' Written as a number because Load converts it with CType from the raw string.
        tempAttribute.Value = CInt(data.IxlezaWATImportUNI)
        configNode.Attributes.Append(tempAttribute)

        ' InnerXml includes the declaration and the single root. The caller gets back whatever
        ' EncryptXMLSetting returns for this text, together with File, Key and IV, and Load
        ' reverses it with DecryptXMLSetting.
        Return CryptoGraphy.EncryptXMLSetting(doc.InnerXml, File, Key, IV)

    End Function

End Class
