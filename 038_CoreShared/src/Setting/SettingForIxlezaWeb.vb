' Reads and writes web-shop configuration kept in Z_SYSTEM_GLOBAL_SETTING, where each setting is
' one row found by its SET_ID, and builds two composite objects from stock, contact and delivery
' tables. Each property other than StockViewSetting reads or writes exactly one SET_ID row,
' opening a fresh command on Database.Connection on every access, so nothing is cached and every
' read sees the current database value. Getters turn the stored text into the property type
' through Val, Trim, a comparison with 1 or Database.cSysnum, so a missing row or NULL value falls
' back to 0, False or an empty string. Every setter first calls Core.Shared.Service.VerifySetID
' for its SET_ID and then issues an UPDATE, which changes only a row that already exists.
' StockViewSetting and GetDeliveryTimes run several queries in a fixed order and return a newly
' built object.
Namespace Setting
    ''' <summary>
    ''' All members are Shared and the class has no fields, so callers never create an instance and
    ''' every value lives only in the database between calls.
    ''' </summary>
    Public Class SettingForIxlezaWeb
        ''' <summary>
        ''' Builds a new StockViewSetting on every read by running every query below again, so a
        ''' caller that needs it several times should keep the returned object instead of reading
        ''' the property repeatedly.
        ''' </summary>
        Public Shared ReadOnly Property StockViewSetting() As InterfaceDefinition.StockViewSetting
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim sqlrd As System.Data.SqlClient.SqlDataReader
                ' The object is created before any query so that each step below can fill one part
                ' of it; Items and the three mapping collections are filled through their Add
                ' methods and must already exist once the constructor returns.
                Dim c = New InterfaceDefinition.StockViewSetting(True)

                ' The main stock ID comes from SET_ID 20000008, the same row that ConnectIDSklad
                ' reads and writes, so setting ConnectIDSklad changes the HlavniSkladID and
                ' HlavniSkladNazev reported here.
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000008", Database.Connection)
                ' ExecuteScalar gives Nothing for a missing row and DBNull for a NULL value;
                ' appending an empty string turns both into empty text and Val of empty text is 0.
                ' Val reads only the leading number, so a stored "15abc" gives 15 and " 15" also
                ' gives 15.
                c.HlavniSkladID = Val(sqlcom.ExecuteScalar & "")
                ' The name is looked up by ID through NETCore.Sklad.Sklady.NazevSkladu, and the
                ' lookup runs even when the ID read above is 0.
                c.HlavniSkladNazev = NETCore.Sklad.Sklady.NazevSkladu(c.HlavniSkladID)
                sqlcom.Connection.Close()

                sqlcom.Connection.Close()
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000011", Database.Connection)
                ' SET_ID 20000011 to 20000013 are the rows behind ZobrazovatStavSkladu1 to 3, and
                ' the same rule applies: True only when the leading number equals 1, so "1" and
                ' "1.0" give True while "2", empty text, NULL or a missing row give False.
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    c.ViewOtherStock1 = True
                Else
                    c.ViewOtherStock1 = False
                End If
                sqlcom.Connection.Close()
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000012", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    c.ViewOtherStock2 = True
                Else
                    c.ViewOtherStock2 = False
                End If
                sqlcom.Connection.Close()
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000013", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    c.ViewOtherStock3 = True
                Else
                    c.ViewOtherStock3 = False
                End If
                sqlcom.Connection.Close()

                'Sklad 1
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000014", Database.Connection)
                c.ViewOtherStock1ID = Val(sqlcom.ExecuteScalar & "")
                c.ViewOtherStock1Name = NETCore.Sklad.Sklady.NazevSkladu(c.ViewOtherStock1ID)
                sqlcom.Connection.Close()

                'Sklad 2
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000015", Database.Connection)
                ' Same lookup as for the first extra stock: the ID is read with Val and the name
                ' is looked up even when the ID is 0 or -1.
                c.ViewOtherStock2ID = Val(sqlcom.ExecuteScalar & "")
                c.ViewOtherStock2Name = NETCore.Sklad.Sklady.NazevSkladu(c.ViewOtherStock2ID)
                sqlcom.Connection.Close()

                'Sklad 3
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000016", Database.Connection)
                c.ViewOtherStock3ID = Val(sqlcom.ExecuteScalar & "")
                c.ViewOtherStock3Name = NETCore.Sklad.Sklady.NazevSkladu(c.ViewOtherStock3ID)
                sqlcom.Connection.Close()

                ' This flag is always set to True; no setting row is read for it, unlike the three
                ' ViewOtherStock flags above.
                c.ViewDistributionStock = True

                ' Only stock rows whose EshopView equals 1 become Items; rows where EshopView is
                ' NULL never match the equality and are left out along with any other value.
                Dim s = "SELECT ID, ID_Stredisko, Number, NameEshop, EshopFictiveStateShow, EshopFictiveState, IsMainStock, EshopTooltip FROM PROVOZOVNY_CIS_SKLADY with(nolock)" &
                    " WHERE EshopView=1"
                sqlcom = New System.Data.SqlClient.SqlCommand(s, Database.Connection)

                ' One StockItem is added per row in the order the reader returns them; the query
                ' has no ORDER BY, so the order of Items is not fixed by this code.
                sqlrd = sqlcom.ExecuteReader
                While sqlrd.Read
                    ' Number and NameEshop use ToString then Trim, and DBNull.ToString gives empty
                    ' text, so NULL becomes an empty string; EshopTooltip gets the same effect
                    ' from & String.Empty. IsMainStock, ID, ID_Stredisko and the two EshopFictive
                    ' columns are passed as raw field objects, while True, False, False and 0 are
                    ' the same constant arguments for every stock.
                    c.Items.Add(New InterfaceDefinition.StockItem(sqlrd("IsMainStock"), sqlrd("ID"), sqlrd("ID_Stredisko"), sqlrd("Number").ToString.Trim, sqlrd("NameEshop").ToString.Trim,
                                                                  sqlrd("EshopTooltip") & String.Empty, True, sqlrd("EshopFictiveStateShow"), sqlrd("EshopFictiveState"), False, False, 0))
                End While
                ' The reader is closed before the next ExecuteReader on Database.Connection, which
                ' keeps one open reader at a time as a single SqlConnection requires unless
                ' multiple active result sets are enabled.
                Database.Close(sqlrd, sqlcom)


                'nejdriv natahnu sklady pro dodavatelske pobocky
                Dim sk = "SELECT sks.IDPartner, sks.IDSklad FROM SYSTEM_Kontakty_Settings sks with(nolock)" &
                    " join provozovny_cis_sklady s with(nolock) on sks.idsklad = s.id" &
                    " WHERE sks.IDSklad <> -1 and isnull(s.EshopView, 0) = 1"

                ' Partner-to-stock pairs come from SYSTEM_Kontakty_Settings, keeping only rows
                ' whose IDSklad is not -1 and whose stock has EshopView 1, with a NULL EshopView
                ' counted as 0 by isnull. This loop and the next are outside any Try, so an
                ' exception from a read or an Add ends the getter without returning the object.
                Dim sqlcmd = New System.Data.SqlClient.SqlCommand(sk, Database.Connection)
                Dim sqlrdr = sqlcmd.ExecuteReader
                While sqlrdr.Read
                    ' Key and value both pass through Val, so the keys are numbers: a row with
                    ' IDPartner 42 and IDSklad 7 adds 42 mapped to 7.
                    c.Distributor2Stock.Add(Val(sqlrdr("IDPartner") & ""), Val(sqlrdr("IDSklad") & ""))
                End While
                Database.Close(sqlrdr, sqlcmd)
                Dim dst = "SELECT skds.IDDodavatel, skds.IDPobocka, skds.IDSklad FROM SYSTEM_Kontakty_Dodavatele_SpojeneSklady skds with(nolock)" &
                   " join provozovny_cis_sklady s with(nolock) on skds.idsklad = s.id" &
                   " WHERE skds.IDSklad <> -1 and isnull(s.EshopView, 0) = 1"

                ' Same filter on SYSTEM_Kontakty_Dodavatele_SpojeneSklady, where each row carries
                ' IDDodavatel, IDPobocka and IDSklad and the first two together form the key.
                sqlcmd = New Data.SqlClient.SqlCommand(dst, Database.Connection)
                sqlrdr = sqlcmd.ExecuteReader
                While sqlrdr.Read
                    ' The key is text: IDDodavatel as returned, an underscore, then Val of
                    ' IDPobocka, so IDDodavatel 42 with IDPobocka 3 gives "42_3". Lookups in
                    ' DistributorBranch2Stock must build their key in exactly this form or they
                    ' will not match.
                    c.DistributorBranch2Stock.Add(sqlrdr("IDDodavatel") & "_" & Val(sqlrdr("IDPobocka")), Val(sqlrdr("IDSklad") & String.Empty))
                End While
                Database.Close(sqlrdr, sqlcmd)

                ' Both variables are reset to Nothing before the Try so that if creating the
                ' command or reader fails, Finally passes Nothing to Database.Close rather than
                ' the objects already closed above.
                sqlcom = Nothing
                sqlrd = Nothing
                ' Any error in this last block is swallowed: the items and mappings gathered
                ' earlier are kept, Distributor2PriorStocks holds only the partners added before
                ' the failure, and the object is still returned.
                Try
                    ' Only partners whose IDSkladyPrior is not NULL are read; the column holds a
                    ' comma-separated list of stock IDs, and the order of that list is kept.
                    Dim sqlpriortext = "SELECT IDPartner, IDSkladyPrior FROM SYSTEM_Kontakty_Settings with(nolock) WHERE IDSkladyPrior IS NOT NULL"
                    sqlcom = New System.Data.SqlClient.SqlCommand(sqlpriortext, Database.Connection)
                    sqlrd = sqlcom.ExecuteReader

                    While sqlrd.Read
                        Dim distributorID As Integer = Val(sqlrd("IDPartner") & String.Empty)
                        Dim priorstockslist As String = sqlrd("IDSkladyPrior") & String.Empty
                        ' Splitting on commas with RemoveEmptyEntries drops empty pieces, so
                        ' "5,,12,abc,-3" gives "5", "12", "abc" and "-3"; Val then yields 5, 12, 0
                        ' and -3, and only the positive values 5 then 12 are kept, in their
                        ' original order.
                        Dim sklady As String() = priorstockslist.Split(New String() {","}, StringSplitOptions.RemoveEmptyEntries)

                        Dim orderedstocks As New List(Of Integer)
                        For Each skladstrid In sklady
                            ' Val skips blanks and stops at the first character that is not part
                            ' of a number, so " 7" and "7x" both give 7; assigning the Double to
                            ' Integer rounds any fraction.
                            Dim sklad As Integer = Val(skladstrid)
                            If sklad > 0 Then
                                orderedstocks.Add(sklad)
                            End If
                        Next
                        ' A partner whose list yields no positive ID is left out of
                        ' Distributor2PriorStocks instead of being mapped to an empty list, so a
                        ' missing key and an unusable list look the same to callers.
                        If orderedstocks.Count > 0 Then
                            c.Distributor2PriorStocks.Add(distributorID, orderedstocks)
                        End If
                    End While
                Catch ex As Exception
                Finally
                    Database.Close(sqlrd, sqlcom)
                End Try

                Return c
            End Get
        End Property


        ''' <summary>
        ''' When idType is DeliveryTimeTypes._NA, every DELIVERY_Times row is returned; otherwise
        ''' only rows with that IDTyp. The function never throws. On any failure it returns the list
        ''' filled so far, which may be empty or partial.
        ''' </summary>
        Public Shared Function GetDeliveryTimes(ByVal idType As InterfaceDefinition.DeliveryTerms.Enums.DeliveryTimeTypes) As InterfaceDefinition.RALMETEC.DeliveryTimesList
            ' The list is created before the Try so the normal Return and the Catch return the
            ' same instance, with every row added before a failure.
            Dim deliverytimes As New InterfaceDefinition.RALMETEC.DeliveryTimesList
            ' cmd starts as an empty command and rd as Nothing so that Finally can hand both to
            ' Database.Close even if the failure happens before the real command or reader exists.
            Dim cmd = New System.Data.SqlClient.SqlCommand
            Dim rd As System.Data.SqlClient.SqlDataReader = Nothing
            Try
                Dim sb As New Text.StringBuilder
                ' SELECT * reads every column and the fields below are fetched by name, so extra
                ' or reordered columns are harmless, but a renamed column raises an error at the
                ' first row and the list stays empty.
                sb.AppendLine("SELECT * FROM DELIVERY_Times")
                If idType <> InterfaceDefinition.DeliveryTerms.Enums.DeliveryTimeTypes._NA Then
                    ' AppendLine puts the WHERE clause on its own line after the SELECT. Val of
                    ' the enum gives its numeric value, so a type whose value is 2 produces WHERE
                    ' IDTyp = 2.
                    sb.AppendLine("WHERE IDTyp = " & Val(idType))
                End If

                cmd = New System.Data.SqlClient.SqlCommand(sb.ToString, Database.Connection)
                rd = cmd.ExecuteReader
                While rd.Read

                    ' CInt on this and the identifier and time columns below needs a non-NULL
                    ' number; a NULL raises InvalidCastException, which stops reading at that row.
                    Dim type = CInt(rd("IDTyp"))

                    Dim stredisko = CInt(rd("IDStredisko"))
                    Dim dodavatel = CInt(rd("IDDodavatel"))

                    ' Each time is held as separate hour and minute columns and passed on in that
                    ' split form; no range check is made, so values such as 25 or 61 reach
                    ' DeliveryTime unchanged.
                    Dim timefromhour = CInt(rd("TimeFromHour"))
                    Dim timefromminute = CInt(rd("TimeFromMinute"))
                    Dim deliveryhour = CInt(rd("DeliveryHour"))
                    Dim deliveryminute = CInt(rd("DeliveryMinute"))

                    ' Each of the seven flags is True only when its column has a leading number of
                    ' exactly 1; NULL, turned into empty text by & String.Empty, and any other
                    ' number give False. A row with Valid_PO 1 and Valid_SO 0 gives po True and so
                    ' False.
                    Dim po = (Val(rd("Valid_PO") & String.Empty) = 1)
                    Dim ut = (Val(rd("Valid_UT") & String.Empty) = 1)
                    Dim [st] = (Val(rd("Valid_ST") & String.Empty) = 1)
                    Dim ct = (Val(rd("Valid_CT") & String.Empty) = 1)
                    Dim pa = (Val(rd("Valid_PA") & String.Empty) = 1)
                    Dim so = (Val(rd("Valid_SO") & String.Empty) = 1)
                    Dim ne = (Val(rd("Valid_NE") & String.Empty) = 1)

                    ' Unlike the CInt columns above, this one is read through Val as a Double, so
                    ' a NULL gives 0 instead of an error.
                    Dim iddodavatelpobocka As Double = Val(rd("IDDodavatelPobocka") & String.Empty)

                    ' The constructor takes its arguments by position: type, stredisko, dodavatel,
                    ' the four time parts, the seven flags from po to ne, then iddodavatelpobocka;
                    ' adding a column means changing both this call and DeliveryTime in step.
                    deliverytimes.Add(New InterfaceDefinition.RALMETEC.DeliveryTime(type, stredisko, dodavatel, timefromhour, timefromminute, deliveryhour, deliveryminute, po, ut, [st], ct, pa, so, ne, iddodavatelpobocka))
                End While
                Return deliverytimes
            Catch ex As Exception
                ' Because the Catch returns the list as it stands, the caller cannot tell a
                ' partial result from a complete one except by its count.
                Return deliverytimes
            Finally
                ' Finally runs after either Return, so the reader and command are closed on both
                ' the success and the error path.
                Database.Close(rd, cmd)
            End Try
        End Function

        ''' <summary>
        ''' Values start at 1, so the 0 that KatalogItemNumberViewMode returns for a missing or NULL
        ''' row matches neither GroupNumber nor ItemNumber.
        ''' </summary>
        Public Enum WebKatalogItemNumberViewModes As Integer
            GroupNumber = 1
            ItemNumber = 2
        End Enum

        ''' <summary>
        ''' Stored under SET_ID 20000002 as the numbers 1 to 5; the getter casts whatever number it
        ''' reads to this enum without checking, so values outside the range come through as they
        ''' are.
        ''' </summary>
        Public Enum WebKatalogItemSupplierViewModes As Integer
            HideSupplier = 1
            ViewSupplierShort = 2
            ViewSupplierShortOnlyHead = 3
            ViewSupplierLong = 4
            ViewSupplierLongOnlyHead = 5
        End Enum

        ''' <summary>
        ''' Stored under SET_ID 20000009 through VisualStyle, whose setter passes "1", the value of
        ''' RedPlanet, to VerifySetID.
        ''' </summary>
        Public Enum WebVisualStyles As Integer
            RedPlanet = 1
            Mint = 2
            Pear = 3
            RubberBlack = 4
            Trendy = 5
            Caribbean = 6
            Claymation = 7
            Harvest = 8
            Appletini = 9
            Nautilus = 10
            ElectricBlue = 11
        End Enum

        ''' <summary>
        ''' With no As clause the underlying type is Integer, as with the other enums;
        ''' PageAfterLogin stores it under SET_ID 20000018.
        ''' </summary>
        Public Enum WebKatalogShowAfterLogin
            SelectCatalog = 1
            CatalogMechanika = 2
            CatalogElektro = 3
            CatalogKarosarina = 4
        End Enum

        ''' <summary>
        ''' Inside a Get, assigning to the property's own name sets the value returned when the
        ''' block ends, so Database.Close still runs before the result goes back. A stored "2"
        ''' yields ItemNumber and a missing row yields 0.
        ''' </summary>
        Public Shared Property KatalogItemNumberViewMode() As WebKatalogItemNumberViewModes
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000001", Database.Connection)
                KatalogItemNumberViewMode = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As WebKatalogItemNumberViewModes)
                ' VerifySetID runs with the setting ID and a text value before the UPDATE; the
                ' UPDATE itself changes only a row that already has this SET_ID and inserts
                ' nothing.
                Core.Shared.Service.VerifySetID(20000001, "0")
                ' The enum is concatenated into the statement, and VB turns an enum into its
                ' number, so ItemNumber is written as '2', which the getter's Val reads back as 2.
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=20000001", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Works like KatalogItemNumberViewMode on SET_ID 20000002: ViewSupplierLong is written as
        ''' '4' and read back as 4.
        ''' </summary>
        Public Shared Property KatalogItemSupplierViewMode() As WebKatalogItemSupplierViewModes
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000002", Database.Connection)
                KatalogItemSupplierViewMode = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As WebKatalogItemSupplierViewModes)
                Core.Shared.Service.VerifySetID(20000002, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=20000002", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Trim removes surrounding spaces, so a row holding " " reads back as an empty string, and
        ''' NULL or a missing row also give an empty string.
        ''' </summary>
        Public Shared Property KatalogItemSupplierAlternateTextShort() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000003", Database.Connection)
                KatalogItemSupplierAlternateTextShort = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                Core.Shared.Service.VerifySetID(20000003, "0")
                ' The text is passed as a parameter, so quotes in value reach the column
                ' unchanged; value & "" turns Nothing into empty text so the parameter always has
                ' a value.
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@value where SET_ID=20000003", Database.Connection)
                sqlcom.Parameters.AddWithValue("@value", value & "")
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Long counterpart of the short text on SET_ID 20000004, with the same trimmed read and
        ''' parameterised write.
        ''' </summary>
        Public Shared Property KatalogItemSupplierAlternateTextLong() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000004", Database.Connection)
                KatalogItemSupplierAlternateTextLong = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                Core.Shared.Service.VerifySetID(20000004, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@value where SET_ID=20000004", Database.Connection)
                sqlcom.Parameters.AddWithValue("@value", value & "")
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Val returns a Double that VB converts to Integer by rounding halves to the even number,
        ''' so a stored "2.5" gives 2 and "3.5" gives 4; a missing row gives 0.
        ''' </summary>
        Public Shared Property ConnectIDProvozovna() As Integer
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000006", Database.Connection)
                ConnectIDProvozovna = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Integer)
                ' VerifySetID gets "-1" here, while the display settings above pass "0"; the
                ' UPDATE writes value between quotes, so -1 is stored as '-1' and read back by Val
                ' as -1.
                Core.Shared.Service.VerifySetID(20000006, "-1")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=20000006", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Same pattern on SET_ID 20000007; a negative number written by the setter reads back
        ''' unchanged because Val accepts a leading minus sign.
        ''' </summary>
        Public Shared Property ConnectIDStredisko() As Integer
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000007", Database.Connection)
                ConnectIDStredisko = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Integer)
                Core.Shared.Service.VerifySetID(20000007, "-1")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=20000007", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000008 is also the row StockViewSetting reads for HlavniSkladID, so writing
        ''' this property changes the main stock reported there.
        ''' </summary>
        Public Shared Property ConnectIDSklad() As Integer
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000008", Database.Connection)
                ConnectIDSklad = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Integer)
                Core.Shared.Service.VerifySetID(20000008, "-1")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=20000008", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property


        ''' <summary>
        ''' The number from Val is cast to WebVisualStyles without a range check, and a missing row
        ''' gives 0, which is not one of the styles.
        ''' </summary>
        Public Shared Property VisualStyle() As WebVisualStyles
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000009", Database.Connection)
                VisualStyle = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As WebVisualStyles)
                Core.Shared.Service.VerifySetID(20000009, "1")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=20000009", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' A missing row gives 0, not the "5" passed to VerifySetID in the setter, so a page size
        ''' of 0 can reach callers.
        ''' </summary>
        Public Shared Property DefaultPageSize() As Integer
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000010", Database.Connection)
                DefaultPageSize = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Integer)
                ' value is concatenated without quotes, so setting 20 produces SET SET_VALUE=20 in
                ' the statement text.
                Core.Shared.Service.VerifySetID(20000010, "5")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=20000010", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Reads the same SET_ID 20000011 that StockViewSetting uses for ViewOtherStock1, with the
        ''' same rule that only a stored 1 gives True.
        ''' </summary>
        Public Shared Property ZobrazovatStavSkladu1() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000011", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ZobrazovatStavSkladu1 = True
                Else
                    ZobrazovatStavSkladu1 = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(20000011, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                ' True is written as 1 and False as 0, the two values the getter tells apart;
                ' writing 0 also replaces any earlier text that was neither.
                If value = True Then hodnota = 1 Else hodnota = 0
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & hodnota & " where SET_ID=20000011", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Second of three parallel flags; SET_ID 20000012 is also read by StockViewSetting for
        ''' ViewOtherStock2.
        ''' </summary>
        Public Shared Property ZobrazovatStavSkladu2() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000012", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ZobrazovatStavSkladu2 = True
                Else
                    ZobrazovatStavSkladu2 = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(20000012, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                If value = True Then hodnota = 1 Else hodnota = 0
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & hodnota & " where SET_ID=20000012", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Third flag; SET_ID 20000013 is also read by StockViewSetting for ViewOtherStock3.
        ''' </summary>
        Public Shared Property ZobrazovatStavSkladu3() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000013", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ZobrazovatStavSkladu3 = True
                Else
                    ZobrazovatStavSkladu3 = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(20000013, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                If value = True Then hodnota = 1 Else hodnota = 0
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & hodnota & " where SET_ID=20000013", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000014 is what StockViewSetting reads as ViewOtherStock1ID and passes to
        ''' NazevSkladu, so a change here alters both the ID and the name shown there.
        ''' </summary>
        Public Shared Property IDSklad1() As Integer
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000014", Database.Connection)
                IDSklad1 = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Integer)
                Core.Shared.Service.VerifySetID(20000014, "-1")
                ' value is concatenated without quotes, so -1 becomes SET_VALUE=-1 in the
                ' statement text.
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & value & " where SET_ID=20000014", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000015, also read by StockViewSetting as ViewOtherStock2ID.
        ''' </summary>
        Public Shared Property IDSklad2() As Integer
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000015", Database.Connection)
                IDSklad2 = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Integer)
                Core.Shared.Service.VerifySetID(20000015, "-1")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & value & " where SET_ID=20000015", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000016, also read by StockViewSetting as ViewOtherStock3ID.
        ''' </summary>
        Public Shared Property IDSklad3() As Integer
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000016", Database.Connection)
                IDSklad3 = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Integer)
                Core.Shared.Service.VerifySetID(20000016, "-1")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & value & " where SET_ID=20000016", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property IDVychoziDopravniSluzba() As Integer
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100100", Database.Connection)
                IDVychoziDopravniSluzba = Val(sqlcom.ExecuteScalar & "")
                ' Zero is remapped to -1, so a missing row, NULL, empty text and a stored "0" all
                ' read as -1; a 0 written through the setter therefore cannot be read back as 0.
                If IDVychoziDopravniSluzba = 0 Then
                    IDVychoziDopravniSluzba = -1
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Integer)
                Core.Shared.Service.VerifySetID(700100100, "-1")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=700100100", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000017; any stored number other than 1, such as 2, reads as False.
        ''' </summary>
        Public Shared Property UseTecDoc() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000017", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    UseTecDoc = True
                Else
                    UseTecDoc = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(20000017, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                If value = True Then hodnota = 1 Else hodnota = 0
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & hodnota & " where SET_ID=20000017", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property
        ''' <summary>
        ''' A missing row gives 0, which is not a WebKatalogShowAfterLogin member; the setter passes
        ''' "1", the value of SelectCatalog, to VerifySetID.
        ''' </summary>
        Public Shared Property PageAfterLogin() As WebKatalogShowAfterLogin
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000018", Database.Connection)
                PageAfterLogin = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As WebKatalogShowAfterLogin)
                Core.Shared.Service.VerifySetID(20000018, "1")
                ' The enum is concatenated without quotes as its number, so CatalogElektro writes
                ' SET_VALUE=3.
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & value & " where SET_ID=20000018", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000028; True only when the stored value is the number 1, and the setter writes
        ''' 1 or 0 without quotes.
        ''' </summary>
        Public Shared Property UmoznitFreeLogin() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000028", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    UmoznitFreeLogin = True
                Else
                    UmoznitFreeLogin = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(20000028, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                If value = True Then hodnota = 1 Else hodnota = 0
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & hodnota & " where SET_ID=20000028", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000031; same 1 or 0 rule as the other flags, written without quotes.
        ''' </summary>
        Public Shared Property ZobrazovatCislaSkupinvElektroKatalogu() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000031", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ZobrazovatCislaSkupinvElektroKatalogu = True
                Else
                    ZobrazovatCislaSkupinvElektroKatalogu = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(20000031, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                If value = True Then hodnota = 1 Else hodnota = 0
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & hodnota & " where SET_ID=20000031", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Read with Trim; the setter passes a single space to VerifySetID, and such a value would
        ''' read back here as an empty string.
        ''' </summary>
        Public Shared Property SMTPServer() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000019", Database.Connection)
                SMTPServer = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                Core.Shared.Service.VerifySetID(20000019, " ")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@value where SET_ID=20000019", Database.Connection)
                sqlcom.Parameters.AddWithValue("@value", value & "")
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' A missing row yields 0 rather than the "25" passed to VerifySetID in the setter; a
        ''' stored " 587" reads as 587 because Val skips blanks.
        ''' </summary>
        Public Shared Property SMTPServerPort() As Integer
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000020", Database.Connection)
                SMTPServerPort = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Integer)
                Core.Shared.Service.VerifySetID(20000020, "25")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & value & " where SET_ID=20000020", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000022; spaces around the stored login are lost on read because of Trim.
        ''' </summary>
        Public Shared Property SMTPServerLogin() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000022", Database.Connection)
                SMTPServerLogin = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                Core.Shared.Service.VerifySetID(20000022, " ")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@value where SET_ID=20000022", Database.Connection)
                sqlcom.Parameters.AddWithValue("@value", value & "")
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000023, read and written like the other SMTP text settings, so any spaces
        ''' around the stored value are never returned.
        ''' </summary>
        Public Shared Property SMTPServerPass() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000023", Database.Connection)
                SMTPServerPass = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                Core.Shared.Service.VerifySetID(20000023, " ")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@value where SET_ID=20000023", Database.Connection)
                sqlcom.Parameters.AddWithValue("@value", value & "")
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000024; the parameterised write keeps any quotes in the address intact.
        ''' </summary>
        Public Shared Property SMTPServerMailFrom() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000024", Database.Connection)
                SMTPServerMailFrom = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                Core.Shared.Service.VerifySetID(20000024, " ")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@value where SET_ID=20000024", Database.Connection)
                sqlcom.Parameters.AddWithValue("@value", value & "")
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000025, with the same trimmed read and parameterised write as the other text
        ''' settings.
        ''' </summary>
        Public Shared Property EmailSubject() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000025", Database.Connection)
                EmailSubject = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                Core.Shared.Service.VerifySetID(20000025, " ")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@value where SET_ID=20000025", Database.Connection)
                sqlcom.Parameters.AddWithValue("@value", value & "")
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' The VB Trim used here strips only space characters, so line breaks at the start or end
        ''' of the stored text are kept.
        ''' </summary>
        Public Shared Property EmailText() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000026", Database.Connection)
                EmailText = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                Core.Shared.Service.VerifySetID(20000026, " ")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@value where SET_ID=20000026", Database.Connection)
                sqlcom.Parameters.AddWithValue("@value", value & "")
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000029; a missing row or NULL reads as empty text.
        ''' </summary>
        Public Shared Property ZapatiKontakt() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000029", Database.Connection)
                ZapatiKontakt = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                Core.Shared.Service.VerifySetID(20000029, " ")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@value where SET_ID=20000029", Database.Connection)
                sqlcom.Parameters.AddWithValue("@value", value & "")
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000030; read trimmed and written as a parameter like the other text settings.
        ''' </summary>
        Public Shared Property ZkratkaStavuSkladuDodavatele() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000030", Database.Connection)
                ZkratkaStavuSkladuDodavatele = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                Core.Shared.Service.VerifySetID(20000030, " ")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@value where SET_ID=20000030", Database.Connection)
                sqlcom.Parameters.AddWithValue("@value", value & "")
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 20000027; setting Nothing stores an empty string, which reads back as empty.
        ''' </summary>
        Public Shared Property EshopName() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000027", Database.Connection)
                EshopName = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                Core.Shared.Service.VerifySetID(20000027, " ")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@value where SET_ID=20000027", Database.Connection)
                sqlcom.Parameters.AddWithValue("@value", value & "")
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property UseSMTPSSL() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=20000021", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    UseSMTPSSL = True
                Else
                    UseSMTPSSL = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(20000021, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                If value = True Then hodnota = 1 Else hodnota = 0
                ' This is the only setter building hodnota that puts it in quotes, giving
                ' SET_VALUE='1'; the getter's Val reads the quoted and unquoted forms alike.
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & hodnota & "' where SET_ID=20000021", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 200000290; only a stored 1 gives True, and the setter writes 1 or 0 without
        ''' quotes.
        ''' </summary>
        Public Shared Property ViewDiscount() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=200000290", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ViewDiscount = True
                Else
                    ViewDiscount = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(200000290, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                If value = True Then hodnota = 1 Else hodnota = 0
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & hodnota & " where SET_ID=200000290", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property ViewOrders() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100025", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ViewOrders = True
                Else
                    ViewOrders = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100025, "0")
                ' IIf returns an Object, so IIf(value, 1, 0) concatenates as '1' or '0'; IIf
                ' evaluates both branches, which does not matter here because both are constants.
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' where SET_ID=700100025", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 700100026, same read rule and quoted 1 or 0 write as ViewOrders.
        ''' </summary>
        Public Shared Property ViewInvoices() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100026", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ViewInvoices = True
                Else
                    ViewInvoices = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100026, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' where SET_ID=700100026", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 700100027, same read rule and quoted 1 or 0 write as ViewOrders.
        ''' </summary>
        Public Shared Property ViewSellInfo() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100027", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ViewSellInfo = True
                Else
                    ViewSellInfo = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100027, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' where SET_ID=700100027", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property
        ''' <summary>
        ''' SET_ID 700100050, same read rule and quoted 1 or 0 write as ViewOrders.
        ''' </summary>
        Public Shared Property ViewBonusInfo() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100050", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ViewBonusInfo = True
                Else
                    ViewBonusInfo = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100050, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' where SET_ID=700100050", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 700100028, same read rule and quoted 1 or 0 write as ViewOrders.
        ''' </summary>
        Public Shared Property ViewMechanicalItemsDetail() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100028", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ViewMechanicalItemsDetail = True
                Else
                    ViewMechanicalItemsDetail = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100028, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' where SET_ID=700100028", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 700100075; True only for a stored 1.
        ''' </summary>
        Public Shared Property ShowTecDocMarks() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100075", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ShowTecDocMarks = True
                Else
                    ShowTecDocMarks = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100075, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' where SET_ID=700100075", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property ShowTecDocParams() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                ' The space after the ID at the end of the statement does not change what SQL
                ' Server matches.
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100076 ", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ShowTecDocParams = True
                Else
                    ShowTecDocParams = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100076, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' where SET_ID=700100076 ", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property


        ''' <summary>
        ''' Shares SET_ID 700100077 with StockViewType, which reads the same number as a
        ''' StockViewTypes value, so writing either property changes what the other returns.
        ''' </summary>
        Public Shared Property DefaultViewTypeStock() As Integer
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100077 ", Database.Connection)
                DefaultViewTypeStock = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Integer)
                Core.Shared.Service.VerifySetID(700100077, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=700100077 ", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property Sleva_VsechnyDny() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100001", Database.Connection)
                ' IIf returns an Object that is converted to Boolean on assignment; the result is
                ' the same as comparing the number with 1 directly.
                Sleva_VsechnyDny = IIf(Val(sqlcom.ExecuteScalar & "") = 1, True, False)
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100001, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' " &
                                                                   "WHERE SET_ID=700100001", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property Sleva_VsechnyDny_Hodnota() As Double
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100002", Database.Connection)
                ' The amount is parsed with Database.cSysnum instead of Val, and the setter
                ' formats it with Database.cSQLnum, so both directions go through these Database
                ' helpers.
                Sleva_VsechnyDny_Hodnota = Database.cSysnum(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Double)
                Core.Shared.Service.VerifySetID(700100002, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Database.cSQLnum(value) & "' WHERE SET_ID=700100002", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Day settings come in pairs: the flag Sleva_DenN sits at SET_ID 700100003 plus 2 times N
        ''' and its amount at the next ID, so N = 3 gives 700100009 and 700100010, matching
        ''' Sleva_Den3 and Sleva_Den3_Hodnota below.
        ''' </summary>
        Public Shared Property Sleva_Den0() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100003", Database.Connection)
                Sleva_Den0 = IIf(Val(sqlcom.ExecuteScalar & "") = 1, True, False)
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100003, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' " &
                                                                   "WHERE SET_ID=700100003", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Amount for Sleva_Den0 at SET_ID 700100004, read through cSysnum and written through
        ''' cSQLnum.
        ''' </summary>
        Public Shared Property Sleva_Den0_Hodnota() As Double
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100004", Database.Connection)
                Sleva_Den0_Hodnota = Database.cSysnum(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Double)
                Core.Shared.Service.VerifySetID(700100004, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Database.cSQLnum(value) & "' WHERE SET_ID=700100004", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Flag for day 1 at SET_ID 700100005; only a stored 1 gives True.
        ''' </summary>
        Public Shared Property Sleva_Den1() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100005", Database.Connection)
                Sleva_Den1 = IIf(Val(sqlcom.ExecuteScalar & "") = 1, True, False)
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100005, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' " &
                                                                   "WHERE SET_ID=700100005", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Amount for day 1 at SET_ID 700100006, the ID after its flag.
        ''' </summary>
        Public Shared Property Sleva_Den1_Hodnota() As Double
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100006", Database.Connection)
                Sleva_Den1_Hodnota = Database.cSysnum(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Double)
                Core.Shared.Service.VerifySetID(700100006, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Database.cSQLnum(value) & "' WHERE SET_ID=700100006", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Flag for day 2 at SET_ID 700100007.
        ''' </summary>
        Public Shared Property Sleva_Den2() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100007", Database.Connection)
                Sleva_Den2 = IIf(Val(sqlcom.ExecuteScalar & "") = 1, True, False)
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100007, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' " &
                                                                   "WHERE SET_ID=700100007", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Amount for day 2 at SET_ID 700100008.
        ''' </summary>
        Public Shared Property Sleva_Den2_Hodnota() As Double
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100008", Database.Connection)
                Sleva_Den2_Hodnota = Database.cSysnum(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Double)
                Core.Shared.Service.VerifySetID(700100008, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Database.cSQLnum(value) & "' WHERE SET_ID=700100008", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Flag for day 3 at SET_ID 700100009.
        ''' </summary>
        Public Shared Property Sleva_Den3() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100009", Database.Connection)
                Sleva_Den3 = IIf(Val(sqlcom.ExecuteScalar & "") = 1, True, False)
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100009, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' " &
                                                                   "WHERE SET_ID=700100009", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Amount for day 3 at SET_ID 700100010.
        ''' </summary>
        Public Shared Property Sleva_Den3_Hodnota() As Double
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100010", Database.Connection)
                Sleva_Den3_Hodnota = Database.cSysnum(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Double)
                Core.Shared.Service.VerifySetID(700100010, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Database.cSQLnum(value) & "' WHERE SET_ID=700100010", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property


        ''' <summary>
        ''' Flag for day 4 at SET_ID 700100011.
        ''' </summary>
        Public Shared Property Sleva_Den4() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100011", Database.Connection)
                Sleva_Den4 = IIf(Val(sqlcom.ExecuteScalar & "") = 1, True, False)
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100011, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' " &
                                                                   "WHERE SET_ID=700100011", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Amount for day 4 at SET_ID 700100012.
        ''' </summary>
        Public Shared Property Sleva_Den4_Hodnota() As Double
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100012", Database.Connection)
                Sleva_Den4_Hodnota = Database.cSysnum(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Double)
                Core.Shared.Service.VerifySetID(700100012, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Database.cSQLnum(value) & "' WHERE SET_ID=700100012", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Flag for day 5 at SET_ID 700100013.
        ''' </summary>
        Public Shared Property Sleva_Den5() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100013", Database.Connection)
                Sleva_Den5 = IIf(Val(sqlcom.ExecuteScalar & "") = 1, True, False)
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100013, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' " &
                                                                   "WHERE SET_ID=700100013", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Amount for day 5 at SET_ID 700100014.
        ''' </summary>
        Public Shared Property Sleva_Den5_Hodnota() As Double
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100014", Database.Connection)
                Sleva_Den5_Hodnota = Database.cSysnum(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Double)
                Core.Shared.Service.VerifySetID(700100014, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Database.cSQLnum(value) & "' WHERE SET_ID=700100014", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Flag for day 6 at SET_ID 700100015.
        ''' </summary>
        Public Shared Property Sleva_Den6() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100015", Database.Connection)
                Sleva_Den6 = IIf(Val(sqlcom.ExecuteScalar & "") = 1, True, False)
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100015, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' " &
                                                                   "WHERE SET_ID=700100015", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Amount for day 6 at SET_ID 700100016.
        ''' </summary>
        Public Shared Property Sleva_Den6_Hodnota() As Double
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100016", Database.Connection)
                Sleva_Den6_Hodnota = Database.cSysnum(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Double)
                Core.Shared.Service.VerifySetID(700100016, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Database.cSQLnum(value) & "' WHERE SET_ID=700100016", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Flag for day 7 at SET_ID 700100017, the last flag of the sequence.
        ''' </summary>
        Public Shared Property Sleva_Den7() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100017", Database.Connection)
                Sleva_Den7 = IIf(Val(sqlcom.ExecuteScalar & "") = 1, True, False)
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100017, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' " &
                                                                   "WHERE SET_ID=700100017", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' Amount for day 7 at SET_ID 700100018, the last pair in the sequence.
        ''' </summary>
        Public Shared Property Sleva_Den7_Hodnota() As Double
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100018", Database.Connection)
                Sleva_Den7_Hodnota = Database.cSysnum(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Double)
                Core.Shared.Service.VerifySetID(700100018, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & Database.cSQLnum(value) & "' WHERE SET_ID=700100018", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 700100019, the ID right after the last day amount; a 1 or 0 flag kept apart from
        ''' the text in Sleva_Den_Popis.
        ''' </summary>
        Public Shared Property Sleva_Den_ZobrazitPopis() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100019", Database.Connection)
                Sleva_Den_ZobrazitPopis = IIf(Val(sqlcom.ExecuteScalar & "") = 1, True, False)
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100019, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & IIf(value, 1, 0) & "' " &
                                                                   "WHERE SET_ID=700100019", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property Sleva_Den_Popis() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                ' This text lives in the SET_VALUE_N column of row 700100020, not in SET_VALUE, so
                ' a reader of SET_VALUE for this ID does not see it.
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE_N from Z_SYSTEM_GLOBAL_SETTING with (nolock) WHERE SET_ID=700100020", Database.Connection)
                Sleva_Den_Popis = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                Core.Shared.Service.VerifySetID(700100020, "0")
                ' The text goes through Database.CorrectSQLString with 500 and is placed between
                ' quotes, whereas the other text setters here pass their value as a parameter.
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE_N='" & Database.CorrectSQLString(value, 500) & "' WHERE SET_ID=700100020", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 700100029; True only for a stored 1, written as 1 or 0 without quotes.
        ''' </summary>
        Public Shared Property PovolenPristupKatalogAutoelektrika() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100029", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    PovolenPristupKatalogAutoelektrika = True
                Else
                    PovolenPristupKatalogAutoelektrika = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100029, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                If value = True Then hodnota = 1 Else hodnota = 0
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & hodnota & " where SET_ID=700100029", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property


        ''' <summary>
        ''' SET_ID 700100030; same flag rule as PovolenPristupKatalogAutoelektrika.
        ''' </summary>
        Public Shared Property PovolenPristupKatalogMechanika() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100030", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    PovolenPristupKatalogMechanika = True
                Else
                    PovolenPristupKatalogMechanika = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100030, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                If value = True Then hodnota = 1 Else hodnota = 0
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & hodnota & " where SET_ID=700100030", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        ''' <summary>
        ''' SET_ID 700100031; True only for a stored 1.
        ''' </summary>
        Public Shared Property IPBlackList_Pouzivat() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100031", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    IPBlackList_Pouzivat = True
                Else
                    IPBlackList_Pouzivat = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100031, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                If value = True Then hodnota = 1 Else hodnota = 0
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & hodnota & " where SET_ID=700100031", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property ProviderEmailSend() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100035", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    ProviderEmailSend = True
                Else
                    ProviderEmailSend = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100035, "0")
                ' The IIf result is concatenated without quotes, giving SET_VALUE=1 or
                ' SET_VALUE=0.
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & IIf(value, 1, 0) & " where SET_ID=700100035", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property ProviderEmailSendAdress() As String
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100036", Database.Connection)
                ProviderEmailSendAdress = Trim(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As String)
                ' VerifySetID gets an empty string here, where the SMTP text settings pass a
                ' single space.
                Core.Shared.Service.VerifySetID(700100036, "")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=@value where SET_ID=700100036", Database.Connection)
                sqlcom.Parameters.AddWithValue("@value", value & "")
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property StockViewType() As InterfaceDefinition.Enums.StockViewTypes
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                ' The ID is appended as a number, giving the same text SET_ID=700100077 that
                ' DefaultViewTypeStock queries, so both read one row.
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=" & 700100077, Database.Connection)
                StockViewType = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As InterfaceDefinition.Enums.StockViewTypes)
                Core.Shared.Service.VerifySetID(700100077, 0)
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=" & 700100077, Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property StockViewControl() As InterfaceDefinition.Enums.StockControlTypes
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=" & 700100078, Database.Connection)
                ' SET_ID 700100078; a missing row reads as 0 while the setter passes 1 to
                ' VerifySetID, and the number is cast to StockControlTypes without a range check.
                StockViewControl = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As InterfaceDefinition.Enums.StockControlTypes)
                Core.Shared.Service.VerifySetID(700100078, 1)
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE='" & value & "' where SET_ID=" & 700100078, Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property UzamykaniUctu_Pouzivat() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                ' SET_ID 700100032; True only for a stored 1.
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100032", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    UzamykaniUctu_Pouzivat = True
                Else
                    UzamykaniUctu_Pouzivat = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100032, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                If value = True Then hodnota = 1 Else hodnota = 0
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & hodnota & " where SET_ID=700100032", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property UzamykaniUctu_PovolenaHodnotaPoctuHledani() As Integer
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100034", Database.Connection)
                ' SET_ID 700100034; a missing row reads as 0, not the 50 passed to VerifySetID in
                ' the setter.
                UzamykaniUctu_PovolenaHodnotaPoctuHledani = Val(sqlcom.ExecuteScalar & "")
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Integer)
                Core.Shared.Service.VerifySetID(700100034, "50")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & value & " where SET_ID=700100034", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property UzamykaniUctu_UzamykatTrvale() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                ' SET_ID 700100033; True only for a stored 1, written as 1 or 0 without quotes.
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100033", Database.Connection)
                If Val(sqlcom.ExecuteScalar & "") = 1 Then
                    UzamykaniUctu_UzamykatTrvale = True
                Else
                    UzamykaniUctu_UzamykatTrvale = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100033, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                Dim hodnota As Integer
                If value = True Then hodnota = 1 Else hodnota = 0
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & hodnota & " where SET_ID=700100033", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared Property DefaultSearchType() As InterfaceDefinition.Enums.SearchModeNumbers
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT SET_VALUE from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100070", Database.Connection)

                ' The outer parentheses change nothing; the Double from Val is cast to
                ' SearchModeNumbers without a range check.
                DefaultSearchType = (Val(sqlcom.ExecuteScalar & ""))

                Database.Close(sqlcom)
            End Get
            Set(ByVal value As InterfaceDefinition.Enums.SearchModeNumbers)
                Core.Shared.Service.VerifySetID(700100070, "0")
                Dim sqlcom As New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & value & " where SET_ID=700100070", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property


        Public Shared Property DefaultSearchTypeAll() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                ' isnull turns a NULL SET_VALUE into '0' inside SQL, giving the same False that
                ' empty text would; a missing row still makes ExecuteScalar return Nothing, which
                ' also gives False.
                sqlcom = New System.Data.SqlClient.SqlCommand("SELECT isnull(SET_VALUE,'0') from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=700100071", Database.Connection)
                Dim hodnota As Integer = Val(sqlcom.ExecuteScalar & "")
                If hodnota = 1 Then
                    DefaultSearchTypeAll = True
                Else
                    DefaultSearchTypeAll = False
                End If
                Database.Close(sqlcom)
            End Get
            Set(ByVal value As Boolean)
                Core.Shared.Service.VerifySetID(700100071, "0")
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                sqlcom = New System.Data.SqlClient.SqlCommand("UPDATE Z_SYSTEM_GLOBAL_SETTING SET SET_VALUE=" & IIf(value, 1, 0) & " where SET_ID=700100071", Database.Connection)
                sqlcom.ExecuteNonQuery()
                Database.Close(sqlcom)
            End Set
        End Property

        Public Shared ReadOnly Property SplitOrderItems() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                ' res starts False and keeps that value if the query fails, because the Catch
                ' swallows the error; a NULL value becomes '0' and a missing row gives 0, so only
                ' a stored 1 returns True.
                Dim res As Boolean = False
                ' 920000001L is a Long literal appended as its digits, so the statement ends with
                ' SET_ID=920000001.
                Dim sqlstr = "SELECT isnull(SET_VALUE,'0') from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=" & 920000001L

                Try
                    sqlcom = New System.Data.SqlClient.SqlCommand(sqlstr, Database.Connection)
                    Dim hodnota As Integer = Val(sqlcom.ExecuteScalar & String.Empty)
                    res = (hodnota = 1)
                Catch ex As Exception
                Finally
                    ' Finally closes the command on both the success and the error path.
                    Database.Close(sqlcom)
                End Try

                Return res
            End Get
        End Property


        Public Shared ReadOnly Property SplitOrderItemsGcpOnly() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                ' res starts True, so a failed query returns True, and a NULL value becomes '1'
                ' through isnull and also returns True; a missing row makes ExecuteScalar return
                ' Nothing, Val of the empty text is 0, and the result is False.
                Dim res As Boolean = True
                Dim sqlstr = "SELECT isnull(SET_VALUE,'1') from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=" & 920000002L

                Try
                    sqlcom = New System.Data.SqlClient.SqlCommand(sqlstr, Database.Connection)
                    Dim hodnota As Integer = Val(sqlcom.ExecuteScalar & String.Empty)
                    res = (hodnota = 1)
                Catch ex As Exception
                Finally
                    Database.Close(sqlcom)
                End Try

                Return res
            End Get
        End Property


        Public Shared ReadOnly Property Basket_UseSellOff() As Boolean
            Get
                Dim sqlcom As System.Data.SqlClient.SqlCommand
                ' res starts False while isnull supplies '1', so a NULL SET_VALUE gives True,
                ' whereas a missing row or a failed query gives False.
                Dim res As Boolean = False
                Dim sqlstr = "SELECT isnull(SET_VALUE,'1') from Z_SYSTEM_GLOBAL_SETTING with (nolock) where SET_ID=" & 920000100L

                Try
                    sqlcom = New System.Data.SqlClient.SqlCommand(sqlstr, Database.Connection)
                    Dim hodnota As Integer = Val(sqlcom.ExecuteScalar & String.Empty)
                    res = (hodnota = 1)
                Catch ex As Exception
                Finally
                    Database.Close(sqlcom)
                End Try

                Return res
            End Get
        End Property

    End Class
End Namespace
