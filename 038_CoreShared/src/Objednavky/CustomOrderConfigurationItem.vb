' Holds four read-only configuration records for custom order rules. Each record carries a rule
' ID, two further IDs, a sort index, a CustomOrderLimitationOptions value, a "from" time and a
' second time (each stored as separate hour and minute integers), a transport ID, two enable flags
' and seven weekday flags. The single constructor of each class is the only place values are set:
' it copies all nineteen arguments into private fields, the properties read them back, and nothing
' changes them afterwards. IsValidToday is the only member that computes anything; it maps the
' machine's current local weekday to one of the stored flags. The four classes have the same
' fields, constructor signature and logic but are unrelated types, so code written against one
' cannot accept another.
Imports Core.[Shared].Objednavky.Enums


Namespace Objednavky
    ''' <summary>
    ''' Immutable record of one rule. Because of the Serializable attribute, field-based serializers
    ''' store these private fields by name and type, so renaming or retyping a field changes the
    ''' serialized form of every instance.
    ''' </summary>
    <Serializable()>
    Public Class CustomOrderConfigurationItemBasic
        ''' <summary>
        ''' The -1 and other initial values below never survive construction, because the only
        ''' constructor overwrites every field with its argument.
        ''' </summary>
        Private iIDRule As Integer = -1
        Private iIDSklad As Integer = -1
        Private iIDStredisko As Integer = -1
        Private iSortIndex As Integer = -1
        ''' <summary>
        ''' Starts at the _NA member of CustomOrderLimitationOptions but is always replaced by the
        ''' IDWhsOption argument in the constructor.
        ''' </summary>
        Private iIDWhsOption As CustomOrderLimitationOptions = CustomOrderLimitationOptions._NA
        ''' <summary>
        ''' Time values are kept as separate hour and minute integers with no range check. For
        ''' example, OrderHourFrom 8 and OrderMinuteFrom 30 mean 8:30, yet 25 or -1 would be stored
        ''' just as readily.
        ''' </summary>
        Private iOrderHourFrom As Integer = 0
        Private iOrderMinuteFrom As Integer = 0
        Private iOrderHour As Integer = 0
        Private iOrderMinute As Integer = 0
        Private iIDTransport As Integer = -1
        ''' <summary>
        ''' Both enable flags are exposed unchanged through EnableQtyAlternative and
        ''' EnableTimeAlternative; nothing in this class reads them itself.
        ''' </summary>
        Private iEnableQtyAlternative As Boolean = True
        Private iEnableTimeAlternative As Boolean = True
        ''' <summary>
        ''' The seven day flags have no property of their own, so IsValidToday is the only way
        ''' outside code can observe them.
        ''' </summary>
        Private iValidMo As Boolean = False
        Private iValidTu As Boolean = False
        Private iValidWe As Boolean = False
        Private iValidTh As Boolean = False
        Private iValidFr As Boolean = False
        Private iValidSa As Boolean = False
        Private iValidSu As Boolean = False

        ReadOnly Property EnableQtyAlternative() As Boolean
            Get
                Return iEnableQtyAlternative
            End Get
        End Property

        ReadOnly Property EnableTimeAlternative() As Boolean
            Get
                Return iEnableTimeAlternative
            End Get
        End Property

        ReadOnly Property IDRule() As Integer
            Get
                Return iIDRule
            End Get
        End Property

        ReadOnly Property IDSklad() As Integer
            Get
                Return iIDSklad
            End Get
        End Property

        ReadOnly Property IDStredisko() As Integer
            Get
                Return iIDStredisko
            End Get
        End Property

        ReadOnly Property SortIndex() As Integer
            Get
                Return iSortIndex
            End Get
        End Property

        ReadOnly Property IDWhsOption() As CustomOrderLimitationOptions
            Get
                Return iIDWhsOption
            End Get
        End Property

        ReadOnly Property OrderHourFrom() As Integer
            Get
                Return iOrderHourFrom
            End Get
        End Property

        ReadOnly Property OrderMinuteFrom() As Integer
            Get
                Return iOrderMinuteFrom
            End Get
        End Property

        ReadOnly Property OrderHour() As Integer
            Get
                Return iOrderHour
            End Get
        End Property

        ReadOnly Property OrderMinute() As Integer
            Get
                Return iOrderMinute
            End Get
        End Property

        ReadOnly Property IDTransport() As Integer
            Get
                Return iIDTransport
            End Get
        End Property

        ''' <summary>
        ''' Takes nineteen positional arguments in the order of the fields above. Many neighbours
        ''' share a type (four Integers in a row, then nine Booleans), so swapping two at a call
        ''' site compiles silently and stores the wrong value.
        ''' </summary>
        Sub New(ByVal IDRule As Integer, ByVal IDSklad As Integer, ByVal IDStredisko As Integer, ByVal SortIndex As Integer, ByVal IDWhsOption As CustomOrderLimitationOptions, ByVal OrderHourFrom As Integer, ByVal OrderMinuteFrom As Integer, ByVal OrderHour As Integer, ByVal OrderMinute As Integer, ByVal IDTransport As Integer, ByVal EnableQtyAlternative As Boolean, ByVal EnableTimeAlternative As Boolean, ByVal validMo As Boolean, ByVal validTu As Boolean, ByVal validWe As Boolean, ByVal validTh As Boolean, ByVal validFr As Boolean, ByVal validSa As Boolean, ByVal validSu As Boolean)
            ' Inside this constructor the parameter names hide the same-named properties, so each
            ' right-hand side refers to the argument, not the property.
            iIDRule = IDRule
            iIDSklad = IDSklad
            iIDStredisko = IDStredisko
            iSortIndex = SortIndex
            iIDWhsOption = IDWhsOption
            iOrderHourFrom = OrderHourFrom
            iOrderMinuteFrom = OrderMinuteFrom
            iOrderHour = OrderHour
            iOrderMinute = OrderMinute
            iIDTransport = IDTransport
            iEnableQtyAlternative = EnableQtyAlternative
            iEnableTimeAlternative = EnableTimeAlternative
            ' Day flags are taken in Monday-to-Sunday order. This order must match the call sites,
            ' since Sunday comes last here even though DayOfWeek numbers it zero.
            iValidMo = validMo
            iValidTu = validTu
            iValidWe = validWe
            iValidTh = validTh
            iValidFr = validFr
            iValidSa = validSa
            iValidSu = validSu
        End Sub

        ''' <summary>
        ''' Only the weekday flags decide the result; the stored hour and minute values are not
        ''' consulted, so a rule can be valid today even after its time has passed.
        ''' </summary>
        ReadOnly Property IsValidToday() As Boolean
            Get
                ' Date.Now is read on every access, using local time. Two reads spanning midnight
                ' can therefore disagree; for example, a rule with only validMo True returns True
                ' late on Monday and False a moment later.
                Select Case Date.Now.DayOfWeek
                    Case DayOfWeek.Monday
                        Return iValidMo
                    Case DayOfWeek.Tuesday
                        Return iValidTu
                    Case DayOfWeek.Wednesday
                        Return iValidWe
                    Case DayOfWeek.Thursday
                        Return iValidTh
                    Case DayOfWeek.Friday
                        Return iValidFr
                    Case DayOfWeek.Saturday
                        Return iValidSa
                    Case DayOfWeek.Sunday
                        Return iValidSu
                    ' DayOfWeek has only the seven members handled above. This branch exists so
                    ' every path returns a value, and it yields False for any other numeric value.
                    Case Else
                        Return False
                End Select
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Immutable intraday rule record with the same fields, constructor and weekday check as
    ''' CustomOrderConfigurationItemBasic. Changes made to one class are not shared with the other.
    ''' With the Serializable attribute, the private field names and types make up its serialized
    ''' form.
    ''' </summary>
    <Serializable()>
    Public Class CustomOrderConfigurationItemIntraday
        ''' <summary>
        ''' These default IDs and the sort index are placeholders only, because the constructor
        ''' assigns every field from its arguments.
        ''' </summary>
        Private iIDRule As Integer = -1
        Private iIDSklad As Integer = -1
        Private iIDStredisko As Integer = -1
        Private iSortIndex As Integer = -1
        Private iIDWhsOption As CustomOrderLimitationOptions = CustomOrderLimitationOptions._NA
        ''' <summary>
        ''' Hours and minutes are stored raw. A window from 6:00 to 14:15 arrives as OrderHourFrom
        ''' 6, OrderMinuteFrom 0, OrderHour 14, OrderMinute 15, and nothing checks that the first
        ''' time precedes the second.
        ''' </summary>
        Private iOrderHourFrom As Integer = 0
        Private iOrderMinuteFrom As Integer = 0
        Private iOrderHour As Integer = 0
        Private iOrderMinute As Integer = 0
        Private iIDTransport As Integer = -1
        Private iEnableQtyAlternative As Boolean = True
        Private iEnableTimeAlternative As Boolean = True
        ''' <summary>
        ''' Readable only through IsValidToday, which picks exactly one of these seven flags per
        ''' call.
        ''' </summary>
        Private iValidMo As Boolean = False
        Private iValidTu As Boolean = False
        Private iValidWe As Boolean = False
        Private iValidTh As Boolean = False
        Private iValidFr As Boolean = False
        Private iValidSa As Boolean = False
        Private iValidSu As Boolean = False

        ReadOnly Property EnableQtyAlternative() As Boolean
            Get
                Return iEnableQtyAlternative
            End Get
        End Property

        ReadOnly Property EnableTimeAlternative() As Boolean
            Get
                Return iEnableTimeAlternative
            End Get
        End Property

        ReadOnly Property IDRule() As Integer
            Get
                Return iIDRule
            End Get
        End Property

        ReadOnly Property IDSklad() As Integer
            Get
                Return iIDSklad
            End Get
        End Property

        ReadOnly Property IDStredisko() As Integer
            Get
                Return iIDStredisko
            End Get
        End Property

        ReadOnly Property SortIndex() As Integer
            Get
                Return iSortIndex
            End Get
        End Property

        ReadOnly Property IDWhsOption() As CustomOrderLimitationOptions
            Get
                Return iIDWhsOption
            End Get
        End Property

        ReadOnly Property OrderHourFrom() As Integer
            Get
                Return iOrderHourFrom
            End Get
        End Property

        ReadOnly Property OrderMinuteFrom() As Integer
            Get
                Return iOrderMinuteFrom
            End Get
        End Property

        ReadOnly Property OrderHour() As Integer
            Get
                Return iOrderHour
            End Get
        End Property

        ReadOnly Property OrderMinute() As Integer
            Get
                Return iOrderMinute
            End Get
        End Property

        ReadOnly Property IDTransport() As Integer
            Get
                Return iIDTransport
            End Get
        End Property

        ''' <summary>
        ''' Copies every argument into its field with no validation, conversion or null handling. A
        ''' caller that passes all day flags as False gets a record whose IsValidToday is never
        ''' True.
        ''' </summary>
        Sub New(ByVal IDRule As Integer, ByVal IDSklad As Integer, ByVal IDStredisko As Integer, ByVal SortIndex As Integer, ByVal IDWhsOption As CustomOrderLimitationOptions, ByVal OrderHourFrom As Integer, ByVal OrderMinuteFrom As Integer, ByVal OrderHour As Integer, ByVal OrderMinute As Integer, ByVal IDTransport As Integer, ByVal EnableQtyAlternative As Boolean, ByVal EnableTimeAlternative As Boolean, ByVal validMo As Boolean, ByVal validTu As Boolean, ByVal validWe As Boolean, ByVal validTh As Boolean, ByVal validFr As Boolean, ByVal validSa As Boolean, ByVal validSu As Boolean)
            iIDRule = IDRule
            iIDSklad = IDSklad
            iIDStredisko = IDStredisko
            iSortIndex = SortIndex
            iIDWhsOption = IDWhsOption
            iOrderHourFrom = OrderHourFrom
            iOrderMinuteFrom = OrderMinuteFrom
            iOrderHour = OrderHour
            iOrderMinute = OrderMinute
            iIDTransport = IDTransport
            iEnableQtyAlternative = EnableQtyAlternative
            iEnableTimeAlternative = EnableTimeAlternative
            iValidMo = validMo
            iValidTu = validTu
            iValidWe = validWe
            iValidTh = validTh
            iValidFr = validFr
            iValidSa = validSa
            iValidSu = validSu
        End Sub

        ''' <summary>
        ''' Looks up the flag for the current weekday. On a Saturday with validSa True and all
        ''' others False, this returns True; on any other day it returns False.
        ''' </summary>
        ReadOnly Property IsValidToday() As Boolean
            Get
                ' Uses the local clock of the machine running the code, so the same serialized
                ' record can answer differently on machines in different time zones at the same
                ' instant.
                Select Case Date.Now.DayOfWeek
                    Case DayOfWeek.Monday
                        Return iValidMo
                    Case DayOfWeek.Tuesday
                        Return iValidTu
                    Case DayOfWeek.Wednesday
                        Return iValidWe
                    Case DayOfWeek.Thursday
                        Return iValidTh
                    Case DayOfWeek.Friday
                        Return iValidFr
                    Case DayOfWeek.Saturday
                        Return iValidSa
                    Case DayOfWeek.Sunday
                        Return iValidSu
                    ' Reached only if DayOfWeek holds a value outside its seven named members; it
                    ' keeps the property returning on every path.
                    Case Else
                        Return False
                End Select
            End Get
        End Property

    End Class


    ''' <summary>
    ''' Immutable stock rule record with the same shape and weekday logic as the two classes above.
    ''' Because it is a separate type, a list of one class cannot hold instances of another. The
    ''' Serializable attribute ties the serialized form to these private fields.
    ''' </summary>
    <Serializable()>
    Public Class CustomOrderConfigurationItemStock
        Private iIDRule As Integer = -1
        Private iIDSklad As Integer = -1
        Private iIDStredisko As Integer = -1
        Private iSortIndex As Integer = -1
        Private iIDWhsOption As CustomOrderLimitationOptions = CustomOrderLimitationOptions._NA
        ''' <summary>
        ''' Stored without range checks. OrderHourFrom 7, OrderMinuteFrom 45, OrderHour 12,
        ''' OrderMinute 0 describes 7:45 to 12:00, but inverted or out-of-range values are kept as
        ''' given.
        ''' </summary>
        Private iOrderHourFrom As Integer = 0
        Private iOrderMinuteFrom As Integer = 0
        Private iOrderHour As Integer = 0
        Private iOrderMinute As Integer = 0
        Private iIDTransport As Integer = -1
        Private iEnableQtyAlternative As Boolean = True
        Private iEnableTimeAlternative As Boolean = True
        ''' <summary>
        ''' Each weekday flag is written once by the constructor and read only by IsValidToday.
        ''' </summary>
        Private iValidMo As Boolean = False
        Private iValidTu As Boolean = False
        Private iValidWe As Boolean = False
        Private iValidTh As Boolean = False
        Private iValidFr As Boolean = False
        Private iValidSa As Boolean = False
        Private iValidSu As Boolean = False

        ReadOnly Property EnableQtyAlternative() As Boolean
            Get
                Return iEnableQtyAlternative
            End Get
        End Property

        ReadOnly Property EnableTimeAlternative() As Boolean
            Get
                Return iEnableTimeAlternative
            End Get
        End Property

        ReadOnly Property IDRule() As Integer
            Get
                Return iIDRule
            End Get
        End Property

        ReadOnly Property IDSklad() As Integer
            Get
                Return iIDSklad
            End Get
        End Property

        ReadOnly Property IDStredisko() As Integer
            Get
                Return iIDStredisko
            End Get
        End Property

        ReadOnly Property SortIndex() As Integer
            Get
                Return iSortIndex
            End Get
        End Property

        ReadOnly Property IDWhsOption() As CustomOrderLimitationOptions
            Get
                Return iIDWhsOption
            End Get
        End Property

        ReadOnly Property OrderHourFrom() As Integer
            Get
                Return iOrderHourFrom
            End Get
        End Property

        ReadOnly Property OrderMinuteFrom() As Integer
            Get
                Return iOrderMinuteFrom
            End Get
        End Property

        ReadOnly Property OrderHour() As Integer
            Get
                Return iOrderHour
            End Get
        End Property

        ReadOnly Property OrderMinute() As Integer
            Get
                Return iOrderMinute
            End Get
        End Property

        ReadOnly Property IDTransport() As Integer
            Get
                Return iIDTransport
            End Get
        End Property

        ''' <summary>
        ''' Argument order follows the field list. The last seven Booleans run Monday to Sunday, and
        ''' they follow EnableQtyAlternative and EnableTimeAlternative directly, so a miscount
        ''' shifts every later flag by one day.
        ''' </summary>
        Sub New(ByVal IDRule As Integer, ByVal IDSklad As Integer, ByVal IDStredisko As Integer, ByVal SortIndex As Integer, ByVal IDWhsOption As CustomOrderLimitationOptions, ByVal OrderHourFrom As Integer, ByVal OrderMinuteFrom As Integer, ByVal OrderHour As Integer, ByVal OrderMinute As Integer, ByVal IDTransport As Integer, ByVal EnableQtyAlternative As Boolean, ByVal EnableTimeAlternative As Boolean, ByVal validMo As Boolean, ByVal validTu As Boolean, ByVal validWe As Boolean, ByVal validTh As Boolean, ByVal validFr As Boolean, ByVal validSa As Boolean, ByVal validSu As Boolean)
            iIDRule = IDRule
            iIDSklad = IDSklad
            iIDStredisko = IDStredisko
            iSortIndex = SortIndex
            iIDWhsOption = IDWhsOption
            iOrderHourFrom = OrderHourFrom
            iOrderMinuteFrom = OrderMinuteFrom
            iOrderHour = OrderHour
            iOrderMinute = OrderMinute
            iIDTransport = IDTransport
            iEnableQtyAlternative = EnableQtyAlternative
            iEnableTimeAlternative = EnableTimeAlternative
            iValidMo = validMo
            iValidTu = validTu
            iValidWe = validWe
            iValidTh = validTh
            iValidFr = validFr
            iValidSa = validSa
            iValidSu = validSu
        End Sub

        ''' <summary>
        ''' Maps today's weekday to its stored flag. The result is computed on every read, not
        ''' cached, so callers that must act on one consistent answer should read it once.
        ''' </summary>
        ReadOnly Property IsValidToday() As Boolean
            Get
                Select Case Date.Now.DayOfWeek
                    Case DayOfWeek.Monday
                        Return iValidMo
                    Case DayOfWeek.Tuesday
                        Return iValidTu
                    Case DayOfWeek.Wednesday
                        Return iValidWe
                    Case DayOfWeek.Thursday
                        Return iValidTh
                    Case DayOfWeek.Friday
                        Return iValidFr
                    Case DayOfWeek.Saturday
                        Return iValidSa
                    Case DayOfWeek.Sunday
                        Return iValidSu
                    ' Fallback for a DayOfWeek value outside the seven named days; it returns
                    ' False so the property never ends without a value.
                    Case Else
                        Return False
                End Select
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Immutable producer-stock rule record with the same fields, constructor and weekday test as
    ''' the other three classes. As with them, the Serializable attribute makes its private field
    ''' names part of the serialized form.
    ''' </summary>
    <Serializable()>
    Public Class CustomOrderConfigurationItemStockProducent
        Private iIDRule As Integer = -1
        Private iIDSklad As Integer = -1
        Private iIDStredisko As Integer = -1
        Private iSortIndex As Integer = -1
        Private iIDWhsOption As CustomOrderLimitationOptions = CustomOrderLimitationOptions._NA
        ''' <summary>
        ''' The from-time and second time are hour and minute pairs stored unchecked. For example, 9
        ''' and 5 stand for 9:05 only by convention of the callers.
        ''' </summary>
        Private iOrderHourFrom As Integer = 0
        Private iOrderMinuteFrom As Integer = 0
        Private iOrderHour As Integer = 0
        Private iOrderMinute As Integer = 0
        Private iIDTransport As Integer = -1
        Private iEnableQtyAlternative As Boolean = True
        Private iEnableTimeAlternative As Boolean = True
        ''' <summary>
        ''' Defaults to False here, but the constructor always replaces each day flag with the
        ''' matching argument.
        ''' </summary>
        Private iValidMo As Boolean = False
        Private iValidTu As Boolean = False
        Private iValidWe As Boolean = False
        Private iValidTh As Boolean = False
        Private iValidFr As Boolean = False
        Private iValidSa As Boolean = False
        Private iValidSu As Boolean = False

        ReadOnly Property EnableQtyAlternative() As Boolean
            Get
                Return iEnableQtyAlternative
            End Get
        End Property

        ReadOnly Property EnableTimeAlternative() As Boolean
            Get
                Return iEnableTimeAlternative
            End Get
        End Property

        ReadOnly Property IDRule() As Integer
            Get
                Return iIDRule
            End Get
        End Property

        ReadOnly Property IDSklad() As Integer
            Get
                Return iIDSklad
            End Get
        End Property

        ReadOnly Property IDStredisko() As Integer
            Get
                Return iIDStredisko
            End Get
        End Property

        ReadOnly Property SortIndex() As Integer
            Get
                Return iSortIndex
            End Get
        End Property

        ReadOnly Property IDWhsOption() As CustomOrderLimitationOptions
            Get
                Return iIDWhsOption
            End Get
        End Property

        ReadOnly Property OrderHourFrom() As Integer
            Get
                Return iOrderHourFrom
            End Get
        End Property

        ReadOnly Property OrderMinuteFrom() As Integer
            Get
                Return iOrderMinuteFrom
            End Get
        End Property

        ReadOnly Property OrderHour() As Integer
            Get
                Return iOrderHour
            End Get
        End Property

        ReadOnly Property OrderMinute() As Integer
            Get
                Return iOrderMinute
            End Get
        End Property

        ReadOnly Property IDTransport() As Integer
            Get
                Return iIDTransport
            End Get
        End Property

        ''' <summary>
        ''' Assigns all nineteen fields from positional arguments. Since IDs and times are plain
        ''' Integers, passing IDSklad where IDStredisko belongs is not caught at compile time.
        ''' </summary>
        Sub New(ByVal IDRule As Integer, ByVal IDSklad As Integer, ByVal IDStredisko As Integer, ByVal SortIndex As Integer, ByVal IDWhsOption As CustomOrderLimitationOptions, ByVal OrderHourFrom As Integer, ByVal OrderMinuteFrom As Integer, ByVal OrderHour As Integer, ByVal OrderMinute As Integer, ByVal IDTransport As Integer, ByVal EnableQtyAlternative As Boolean, ByVal EnableTimeAlternative As Boolean, ByVal validMo As Boolean, ByVal validTu As Boolean, ByVal validWe As Boolean, ByVal validTh As Boolean, ByVal validFr As Boolean, ByVal validSa As Boolean, ByVal validSu As Boolean)
            iIDRule = IDRule
            iIDSklad = IDSklad
            iIDStredisko = IDStredisko
            iSortIndex = SortIndex
            iIDWhsOption = IDWhsOption
            iOrderHourFrom = OrderHourFrom
            iOrderMinuteFrom = OrderMinuteFrom
            iOrderHour = OrderHour
            iOrderMinute = OrderMinute
            iIDTransport = IDTransport
            iEnableQtyAlternative = EnableQtyAlternative
            iEnableTimeAlternative = EnableTimeAlternative
            iValidMo = validMo
            iValidTu = validTu
            iValidWe = validWe
            iValidTh = validTh
            iValidFr = validFr
            iValidSa = validSa
            iValidSu = validSu
        End Sub

        ''' <summary>
        ''' Decides validity from the weekday alone; the hour and minute fields and the enable flags
        ''' play no part.
        ''' </summary>
        ReadOnly Property IsValidToday() As Boolean
            Get
                ' Date.Now follows the local clock. On a Wednesday with validWe False, this
                ' returns False even if every other day flag is True.
                Select Case Date.Now.DayOfWeek
                    Case DayOfWeek.Monday
                        Return iValidMo
                    Case DayOfWeek.Tuesday
                        Return iValidTu
                    Case DayOfWeek.Wednesday
                        Return iValidWe
                    Case DayOfWeek.Thursday
                        Return iValidTh
                    Case DayOfWeek.Friday
                        Return iValidFr
                    Case DayOfWeek.Saturday
                        Return iValidSa
                    Case DayOfWeek.Sunday
                        Return iValidSu
                    Case Else
                        Return False
                End Select
            End Get
        End Property

    End Class


End Namespace
