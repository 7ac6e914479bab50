' Builds a read-only snapshot of one partner's custom ordering setup from two settings tables, and
' all of it is loaded in the constructor. The constructor first reads the partner's own row in
' SYSTEM_Kontakty_Settings. That row decides whether custom ordering is on and which partner key
' holds the settings: the partner itself, or a profile stored under the negated profile ID. When
' custom ordering is on, it reads the per-order-type flags from that key's settings row. It then
' loads the active rules for four order types from SYSTEM_Kontakty_SettingsOrder into sorted
' lists. Every property only returns a field set there.
Imports Core.[Shared].Objednavky.Enums

Namespace Objednavky
    ''' <summary>
    ''' Marked Serializable so the whole configuration, including its rule lists, can go through
    ''' .NET serialization; any field added here is serialized too unless marked NonSerialized.
    ''' </summary>
    <Serializable> _
    Public Class CustomOrderConfiguration
        ''' <summary>
        ''' Keeps the partner ID the constructor was given; the flag and rule queries use the
        ''' resolved key instead, which differs when a profile is used.
        ''' </summary>
        Private iIDPartner As Integer = -1

        ''' <summary>
        ''' Master switch. It stays False when the partner has no settings row, when OrderCustom is
        ''' 0 or a value other than 1 or 2, or when profile mode lacks a positive profile ID; every
        ''' section field then keeps its default.
        ''' </summary>
        Private iCustomOrder As Boolean = False
        Public ReadOnly Property CustomOrder() As Boolean
            Get
                Return iCustomOrder
            End Get
        End Property

        '    Basic

        Private iCustomOrder_BasicAllow As Boolean = False
        ''' <summary>
        ''' Flags like this are True only when the stored value is exactly 1; 0, null and any other
        ''' number read as False.
        ''' </summary>
        Public ReadOnly Property CustomOrder_BasicAllow() As Boolean
            Get
                Return iCustomOrder_BasicAllow
            End Get
        End Property

        ''' <summary>
        ''' ID fields default to -1, but once a settings row is read a null column turns into 0
        ''' through Val. So -1 means the row was never read, and 0 means it was read but the column
        ''' was empty.
        ''' </summary>
        Private iCustomOrder_BasicIDAlternativeStock As Integer = -1
        Public ReadOnly Property CustomOrder_BasicIDAlternativeStock() As Integer
            Get
                Return iCustomOrder_BasicIDAlternativeStock
            End Get
        End Property

        Private iCustomOrder_BasicTakeBO As Boolean = False
        Public ReadOnly Property CustomOrder_BasicTakeBO() As Boolean
            Get
                Return iCustomOrder_BasicTakeBO
            End Get
        End Property

        Private iCustomOrder_BasicAutoDelivery As Boolean = False
        Public ReadOnly Property CustomOrder_BasicAutoDelivery() As Boolean
            Get
                Return iCustomOrder_BasicAutoDelivery
            End Get
        End Property

        ''' <summary>
        ''' Basic rules, enumerated by SortIndex and then by rule ID compared as text. For example,
        ''' SortIndex 3 with IDs 9 and 10 gives keys 0000000003_10 and 0000000003_9, so rule 10
        ''' comes first. The getter returns the list object itself, so callers can change its
        ''' contents.
        ''' </summary>
        Private iCustomOrder_BasicConfiguration As New SortedList(Of String, CustomOrderConfigurationItemBasic)
        Public ReadOnly Property CustomOrder_BasicConfiguration() As SortedList(Of String, CustomOrderConfigurationItemBasic)
            Get
                Return iCustomOrder_BasicConfiguration
            End Get
        End Property

        Private iCustomOrder_BasicIDTransport As Integer = -1
        Public ReadOnly Property CustomOrder_BasicIDTransport() As Integer
            Get
                Return iCustomOrder_BasicIDTransport
            End Get
        End Property

        '    Intraday

        Private iCustomOrder_IntradayAllow As Boolean = False
        ''' <summary>
        ''' Intraday fields mirror the Basic ones and are filled from the OrderCustom_Intraday
        ''' columns and from rules with IDOrderType 2.
        ''' </summary>
        Public ReadOnly Property CustomOrder_IntradayAllow() As Boolean
            Get
                Return iCustomOrder_IntradayAllow
            End Get
        End Property

        Private iCustomOrder_IntradayIDAlternativeStock As Integer = -1
        Public ReadOnly Property CustomOrder_IntradayIDAlternativeStock() As Integer
            Get
                Return iCustomOrder_IntradayIDAlternativeStock
            End Get
        End Property

        Private iCustomOrder_IntradayTakeBO As Boolean = False
        Public ReadOnly Property CustomOrder_IntradayTakeBO() As Boolean
            Get
                Return iCustomOrder_IntradayTakeBO
            End Get
        End Property

        Private iCustomOrder_IntradayAutoDelivery As Boolean = False
        Public ReadOnly Property CustomOrder_IntradayAutoDelivery() As Boolean
            Get
                Return iCustomOrder_IntradayAutoDelivery
            End Get
        End Property

        Private iCustomOrder_IntradayConfiguration As New SortedList(Of String, CustomOrderConfigurationItemIntraday)
        Public ReadOnly Property CustomOrder_IntradayConfiguration() As SortedList(Of String, CustomOrderConfigurationItemIntraday)
            Get
                Return iCustomOrder_IntradayConfiguration
            End Get
        End Property

        Private iCustomOrder_IntradayIDTransport As Integer = -1
        Public ReadOnly Property CustomOrder_IntradayIDTransport() As Integer
            Get
                Return iCustomOrder_IntradayIDTransport
            End Get
        End Property

        '    Stock

        Private iCustomOrder_StockAllow As Boolean = False
        ''' <summary>
        ''' Stock fields mirror the Basic ones and are filled from the OrderCustom_Stock columns and
        ''' from rules with IDOrderType 1.
        ''' </summary>
        Public ReadOnly Property CustomOrder_StockAllow() As Boolean
            Get
                Return iCustomOrder_StockAllow
            End Get
        End Property

        Private iCustomOrder_StockIDAlternativeStock As Integer = -1
        Public ReadOnly Property CustomOrder_StockIDAlternativeStock() As Integer
            Get
                Return iCustomOrder_StockIDAlternativeStock
            End Get
        End Property

        Private iCustomOrder_StockTakeBO As Boolean = False
        Public ReadOnly Property CustomOrder_StockTakeBO() As Boolean
            Get
                Return iCustomOrder_StockTakeBO
            End Get
        End Property

        Private iCustomOrder_StockAutoDelivery As Boolean = False
        Public ReadOnly Property CustomOrder_StockAutoDelivery() As Boolean
            Get
                Return iCustomOrder_StockAutoDelivery
            End Get
        End Property

        Private iCustomOrder_StockConfiguration As New SortedList(Of String, CustomOrderConfigurationItemStock)
        Public ReadOnly Property CustomOrder_StockConfiguration() As SortedList(Of String, CustomOrderConfigurationItemStock)
            Get
                Return iCustomOrder_StockConfiguration
            End Get
        End Property

        Private iCustomOrder_StockIDTransport As Integer = -1
        Public ReadOnly Property CustomOrder_StockIDTransport() As Integer
            Get
                Return iCustomOrder_StockIDTransport
            End Get
        End Property

        '    StockProducent

        Private iCustomOrder_StockProducentAllow As Boolean = False
        ''' <summary>
        ''' StockProducent fields mirror the Basic ones and are filled from the
        ''' OrderCustom_StockProducent columns and from rules with IDOrderType 6.
        ''' </summary>
        Public ReadOnly Property CustomOrder_StockProducentAllow() As Boolean
            Get
                Return iCustomOrder_StockProducentAllow
            End Get
        End Property

        Private iCustomOrder_StockProducentIDAlternativeStock As Integer = -1
        Public ReadOnly Property CustomOrder_StockProducentIDAlternativeStock() As Integer
            Get
                Return iCustomOrder_StockProducentIDAlternativeStock
            End Get
        End Property

        Private iCustomOrder_StockProducentTakeBO As Boolean = False
        Public ReadOnly Property CustomOrder_StockProducentTakeBO() As Boolean
            Get
                Return iCustomOrder_StockProducentTakeBO
            End Get
        End Property

        Private iCustomOrder_StockProducentAutoDelivery As Boolean = False
        Public ReadOnly Property CustomOrder_StockProducentAutoDelivery() As Boolean
            Get
                Return iCustomOrder_StockProducentAutoDelivery
            End Get
        End Property

        Private iCustomOrder_StockProducentConfiguration As New SortedList(Of String, CustomOrderConfigurationItemStockProducent)
        Public ReadOnly Property CustomOrder_StockProducentConfiguration() As SortedList(Of String, CustomOrderConfigurationItemStockProducent)
            Get
                Return iCustomOrder_StockProducentConfiguration
            End Get
        End Property

        Private iCustomOrder_StockProducentIDTransport As Integer = -1
        Public ReadOnly Property CustomOrder_StockProducentIDTransport() As Integer
            Get
                Return iCustomOrder_StockProducentIDTransport
            End Get
        End Property

        '    PersonalFast

        Private iCustomOrder_PersonalFastAllow As Boolean = False
        ''' <summary>
        ''' PersonalFast has only an allow flag, an alternative stock ID and a take flag; the
        ''' constructor loads no rule list, transport or auto-delivery value for it.
        ''' </summary>
        Public ReadOnly Property CustomOrder_PersonalFastAllow() As Boolean
            Get
                Return iCustomOrder_PersonalFastAllow
            End Get
        End Property

        Private iCustomOrder_PersonalFastIDAlternativeStock As Integer = -1
        Public ReadOnly Property CustomOrder_PersonalFastIDAlternativeStock() As Integer
            Get
                Return iCustomOrder_PersonalFastIDAlternativeStock
            End Get
        End Property

        ''' <summary>
        ''' Unlike the other TakeBO flags, this one is set by a nonzero test, so a stored 2 gives
        ''' True here but False for the others.
        ''' </summary>
        Private iCustomOrder_PersonalFastTakeBO As Boolean = False
        Public ReadOnly Property CustomOrder_PersonalFastTakeBO() As Boolean
            Get
                Return iCustomOrder_PersonalFastTakeBO
            End Get
        End Property

        ''' <summary>
        ''' Reads the partner's settings row to find whether custom ordering applies and whose
        ''' settings to use. It then loads the flags and the rules for each order type from that
        ''' source. An error while loading is passed on to the caller, so no half-loaded object is
        ''' handed out.
        ''' </summary>
        Public Sub New(ByVal IDPartner As Integer)
            iIDPartner = IDPartner

            Dim cmd As New IxlezaSQLCommand
            ' Starts as Nothing so the Finally block's Close call has a defined value even when
            ' the first ExecuteReader throws.
            Dim dr As SqlClient.SqlDataReader = Nothing
            Try
                '    NAHODIT IDPARTNER DODAVATELE
                Dim _IDDodavatel As Integer = -1

                ' Only the first row returned is looked at; it fixes both the mode and the key
                ' used by every later query.
                cmd = New IxlezaSQLCommand("SELECT * FROM SYSTEM_Kontakty_Settings with (nolock) WHERE IDPartner=" & IDPartner, Database.Connection)
                dr = cmd.ExecuteReader
                If dr.Read Then
                    ' Joining the column with "" before Val turns a null into 0, so a null
                    ' OrderCustom counts as mode 0. Values outside 0, 1 and 2 leave the key at -1
                    ' and custom ordering off.
                    Select Case Val(dr("OrderCustom") & "")
                        Case 0
                            _IDDodavatel = IDPartner
                            iCustomOrder = False
                        Case 2
                            ' Profile mode. For example, IDProfile 7 gives key -7, so the later
                            ' queries read the settings row and rules stored under IDPartner -7.
                            _IDDodavatel = Val(dr("OrderCustom_IDProfile") & "")
                            If _IDDodavatel > 0 Then
                                _IDDodavatel = _IDDodavatel * -1
                                iCustomOrder = True
                            Else
                                ' A missing, zero or negative profile ID falls back to the partner
                                ' itself with custom ordering off, so nothing more is loaded.
                                _IDDodavatel = IDPartner
                                iCustomOrder = False
                            End If
                        ' Mode 1: the partner uses its own settings row and rules.
                        Case 1
                            _IDDodavatel = IDPartner
                            iCustomOrder = True
                    End Select
                End If
                ' The reader and command are closed before the variables are reused for the next
                ' query; the Finally block calls Close again with whichever pair is current.
                Database.Close(dr, cmd)


                ' Everything below runs only with custom ordering on. Otherwise all flags stay
                ' False, the IDs stay -1 and the rule lists stay empty.
                If iCustomOrder Then
                    ' In mode 1 this rereads the partner's own row; in profile mode it reads the
                    ' row under the negative key.
                    cmd = New IxlezaSQLCommand("SELECT * FROM SYSTEM_Kontakty_Settings with (nolock) WHERE IDPartner=" & _IDDodavatel, Database.Connection)
                    dr = cmd.ExecuteReader
                    ' If this row is absent, for example when no profile row exists, the flags
                    ' keep their defaults but the rule queries below still run.
                    If dr.Read Then
                        ' Only a non-negative key rereads the master switch. A profile keeps it
                        ' True whatever the profile row's own OrderCustom holds. In mode 1 the
                        ' same row gave 1 a moment earlier.
                        If _IDDodavatel >= 0 Then iCustomOrder = IIf(Val(dr("OrderCustom") & "") = 1, True, False)
                        iCustomOrder_BasicAllow = IIf(Val(dr("OrderCustom_Basic") & "") = 1, True, False)
                        ' Val returns a Double, which is narrowed into the Integer field; a null
                        ' column gives 0.
                        iCustomOrder_BasicIDAlternativeStock = Val(dr("OrderCustom_Basic_IDAlternativeStock") & "")
                        iCustomOrder_BasicTakeBO = IIf(Val(dr("OrderCustom_Basic_TakeBO") & "") = 1, True, False)
                        iCustomOrder_BasicAutoDelivery = IIf(Val(dr("OrderCustom_Basic_AutoDelivery") & "") = 1, True, False)
                        iCustomOrder_BasicIDTransport = Val(dr("OrderCustom_Basic_IDTransport") & "")
                        iCustomOrder_IntradayAllow = IIf(Val(dr("OrderCustom_Intraday") & "") = 1, True, False)
                        iCustomOrder_IntradayIDAlternativeStock = Val(dr("OrderCustom_Intraday_IDAlternativeStock") & "")
                        iCustomOrder_IntradayTakeBO = IIf(Val(dr("OrderCustom_Intraday_TakeBO") & "") = 1, True, False)
                        iCustomOrder_IntradayAutoDelivery = IIf(Val(dr("OrderCustom_Intraday_AutoDelivery") & "") = 1, True, False)
                        iCustomOrder_IntradayIDTransport = Val(dr("OrderCustom_Intraday_IDTransport") & "")
                        iCustomOrder_StockAllow = IIf(Val(dr("OrderCustom_Stock") & "") = 1, True, False)
                        iCustomOrder_StockIDAlternativeStock = Val(dr("OrderCustom_Stock_IDAlternativeStock") & "")
                        iCustomOrder_StockTakeBO = IIf(Val(dr("OrderCustom_Stock_TakeBO") & "") = 1, True, False)
                        iCustomOrder_StockAutoDelivery = IIf(Val(dr("OrderCustom_Stock_AutoDelivery") & "") = 1, True, False)
                        iCustomOrder_StockIDTransport = Val(dr("OrderCustom_Stock_IDTransport") & "")
                        iCustomOrder_StockProducentAllow = IIf(Val(dr("OrderCustom_StockProducent") & "") = 1, True, False)
                        iCustomOrder_StockProducentIDAlternativeStock = Val(dr("OrderCustom_StockProducent_IDAlternativeStock") & "")
                        iCustomOrder_StockProducentTakeBO = IIf(Val(dr("OrderCustom_StockProducent_TakeBO") & "") = 1, True, False)
                        iCustomOrder_StockProducentAutoDelivery = IIf(Val(dr("OrderCustom_StockProducent_AutoDelivery") & "") = 1, True, False)
                        iCustomOrder_StockProducentIDTransport = Val(dr("OrderCustom_StockProducent_IDTransport") & "")
                        iCustomOrder_PersonalFastAllow = IIf(Val(dr("OrderCustom_PersonalFast") & "") = 1, True, False)
                        iCustomOrder_PersonalFastIDAlternativeStock = Val(dr("OrderCustom_PersonalFast_IDAlternativeStock") & "")
                        iCustomOrder_PersonalFastTakeBO = Val(dr("OrderCustom_PersonalFast_TakeBO") & "") <> 0
                    End If
                    Database.Close(dr, cmd)

                    ' IDOrderType 0 selects basic rules, and only rows with ActiveRule=1 are read.
                    ' The list orders entries by its key, so this ORDER BY does not decide the
                    ' final order.
                    cmd = New IxlezaSQLCommand("SELECT * FROM SYSTEM_Kontakty_SettingsOrder with (nolock) WHERE ActiveRule=1 AND IDOrderType=" & 0 & " AND IDPartner=" & _IDDodavatel & "  ORDER BY SortIndex ", Database.Connection)
                    dr = cmd.ExecuteReader
                    ' Each row becomes one rule; an empty result leaves the list empty.
                    Do While dr.Read
                        ' ID, IDSklad, IDStredisko, SortIndex and IDWhsOption go through CInt
                        ' without a null check, so a null in any of them makes the constructor
                        ' throw. The time, transport and alternative columns go through Val and
                        ' read a null as 0. Each day flag is True when its column equals 1.
                        Dim _Rule As New CustomOrderConfigurationItemBasic(CInt(dr("ID")), CInt(dr("IDSklad")), CInt(dr("IDStredisko")), CInt(dr("SortIndex")), CInt(dr("IDWhsOption")), Val(dr("OrderHourFrom") & ""), Val(dr("OrderMinuteFrom") & ""), Val(dr("OrderHour") & ""), Val(dr("OrderMinute") & ""), Val(dr("IDDoprava") & ""), IIf(Val(dr("EnableQtyAlternative") & "") = 1, True, False), IIf(Val(dr("EnableTimeAlternative") & "") = 1, True, False), dr("ValidMo") = 1, dr("ValidTu") = 1, dr("ValidWe") = 1, dr("ValidTh") = 1, dr("ValidFr") = 1, dr("ValidSa") = 1, dr("ValidSu") = 1)
                        ' The key is SortIndex, padded with leading zeros, and rule ID joined as a
                        ' string. The SortedList orders it as text, and the padding makes that
                        ' text order follow the numeric SortIndex. A
                        ' repeated key makes Add throw, and the constructor passes that error on.
                        iCustomOrder_BasicConfiguration.Add(Format(_Rule.SortIndex, "0000000000") & "_" & _Rule.IDRule, _Rule)
                    Loop
                    Database.Close(dr, cmd)

                    ' Intraday rules use IDOrderType 2 and have no ORDER BY; their order comes
                    ' from the list key alone.
                    cmd = New IxlezaSQLCommand("SELECT * FROM SYSTEM_Kontakty_SettingsOrder with (nolock)  WHERE ActiveRule=1 AND IDOrderType=" & 2 & " AND IDPartner=" & _IDDodavatel & "  ", Database.Connection)
                    dr = cmd.ExecuteReader
                    Do While dr.Read
                        Dim _Rule As New CustomOrderConfigurationItemIntraday(CInt(dr("ID")), CInt(dr("IDSklad")), CInt(dr("IDStredisko")), CInt(dr("SortIndex")), CInt(dr("IDWhsOption")), Val(dr("OrderHourFrom") & ""), Val(dr("OrderMinuteFrom") & ""), Val(dr("OrderHour") & ""), Val(dr("OrderMinute") & ""), Val(dr("IDDoprava") & ""), IIf(Val(dr("EnableQtyAlternative") & "") = 1, True, False), IIf(Val(dr("EnableTimeAlternative") & "") = 1, True, False), dr("ValidMo") = 1, dr("ValidTu") = 1, dr("ValidWe") = 1, dr("ValidTh") = 1, dr("ValidFr") = 1, dr("ValidSa") = 1, dr("ValidSu") = 1)
                        ' Same key rule as the basic list: a repeated SortIndex and rule ID pair
                        ' makes Add throw.
                        iCustomOrder_IntradayConfiguration.Add(Format(_Rule.SortIndex, "0000000000") & "_" & _Rule.IDRule, _Rule)
                    Loop
                    Database.Close(dr, cmd)

                    ' Stock rules use IDOrderType 1, although they are loaded after the intraday
                    ' rules.
                    cmd = New IxlezaSQLCommand("SELECT * FROM SYSTEM_Kontakty_SettingsOrder with (nolock)  WHERE ActiveRule=1 AND IDOrderType=" & 1 & " AND IDPartner=" & _IDDodavatel & "  ", Database.Connection)
                    dr = cmd.ExecuteReader
                    Do While dr.Read
                        Dim _Rule As New CustomOrderConfigurationItemStock(CInt(dr("ID")), CInt(dr("IDSklad")), CInt(dr("IDStredisko")), CInt(dr("SortIndex")), CInt(dr("IDWhsOption")), Val(dr("OrderHourFrom") & ""), Val(dr("OrderMinuteFrom") & ""), Val(dr("OrderHour") & ""), Val(dr("OrderMinute") & ""), Val(dr("IDDoprava") & ""), IIf(Val(dr("EnableQtyAlternative") & "") = 1, True, False), IIf(Val(dr("EnableTimeAlternative") & "") = 1, True, False), dr("ValidMo") = 1, dr("ValidTu") = 1, dr("ValidWe") = 1, dr("ValidTh") = 1, dr("ValidFr") = 1, dr("ValidSa") = 1, dr("ValidSu") = 1)
                        iCustomOrder_StockConfiguration.Add(Format(_Rule.SortIndex, "0000000000") & "_" & _Rule.IDRule, _Rule)
                    Loop
                    Database.Close(dr, cmd)

                    ' Producer stock rules use IDOrderType 6.
                    cmd = New IxlezaSQLCommand("SELECT * FROM SYSTEM_Kontakty_SettingsOrder with (nolock)  WHERE ActiveRule=1 AND IDOrderType=" & 6 & " AND IDPartner=" & _IDDodavatel & "  ", Database.Connection)
                    dr = cmd.ExecuteReader
                    Do While dr.Read
                        Dim _Rule As New CustomOrderConfigurationItemStockProducent(CInt(dr("ID")), CInt(dr("IDSklad")), CInt(dr("IDStredisko")), CInt(dr("SortIndex")), CInt(dr("IDWhsOption")), Val(dr("OrderHourFrom") & ""), Val(dr("OrderMinuteFrom") & ""), Val(dr("OrderHour") & ""), Val(dr("OrderMinute") & ""), Val(dr("IDDoprava") & ""), IIf(Val(dr("EnableQtyAlternative") & "") = 1, True, False), IIf(Val(dr("EnableTimeAlternative") & "") = 1, True, False), dr("ValidMo") = 1, dr("ValidTu") = 1, dr("ValidWe") = 1, dr("ValidTh") = 1, dr("ValidFr") = 1, dr("ValidSa") = 1, dr("ValidSu") = 1)
                        iCustomOrder_StockProducentConfiguration.Add(Format(_Rule.SortIndex, "0000000000") & "_" & _Rule.IDRule, _Rule)
                    Loop
                    Database.Close(dr, cmd)
                End If
            Catch ex As Exception
                ' Throw without an argument keeps the original stack trace. The Finally block
                ' still closes the current reader and command before the error leaves the
                ' constructor.
                Throw
            Finally
                ' Runs on success and on error, closing the reader and command opened last; on the
                ' normal path that pair was already closed once above.
                Database.Close(dr, cmd)
            End Try
        End Sub
    End Class
End Namespace
