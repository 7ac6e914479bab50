' Loads delivery-time schedules from DELIVERY_Times and DELIVERY_Times_ToCustomer, and formats a
' delivery moment as Czech display text. GetDeliveryTime2Supplier reloads all supplier-type rows
' on every call through the private DeliveryTimes2Supplier property. It then passes a one-entry
' supplier-to-stock map, the centre id and the current time to DeliveryBySupplier, and returns the
' stop time of the first valid start/stop window. GetDeliveryTimes2Customer filters transport
' groups by the partner's payment type and centre, and adds hidden groups only through per-partner
' exceptions. Both loaders report errors to ErrorHandler, return whatever rows were read before
' the failure, and close the reader and command in Finally.
Imports InterfaceDefinition
Imports InterfaceDefinition.DeliveryTerms.Enums
Imports Core.[Shared].Partneri

Namespace Transport
Public Class DeliveryTimes

    ''' <summary>
    ''' Nothing is cached; every access runs GetDeliveryTimes and queries the database again.
    ''' </summary>
    Private Shared ReadOnly Property DeliveryTimes2Supplier() As RALMETEC.DeliveryTimesList
        Get
            Return GetDeliveryTimes(DeliveryTimeTypes.Supplier)
        End Get
    End Property

    ''' <summary>
    ''' Uses the same loader, restricted to rows whose IDTyp equals the Branch enum value.
    ''' </summary>
    Private Shared ReadOnly Property DeliveryTimes2Branch() As RALMETEC.DeliveryTimesList
        Get
            Return GetDeliveryTimes(DeliveryTimeTypes.Branch)
        End Get
    End Property

    Private Shared ReadOnly Property DeliveryTimes2Customer(ByVal partnerID As Integer) As RALMETEC.DeliveryTimes2CustomerList
        Get
            Return GetDeliveryTimes2Customer(partnerID)
        End Get
    End Property

    Public Shared Function GetDeliveryTime2Supplier(ByVal strediskoID As Integer, ByVal dodavatelID As Integer, ByVal stavSkladu As Double) As Nullable(Of DateTime)
        Dim deliveryT As RALMETEC.DeliveryTime = Nothing
        Dim deliveryDT As Nullable(Of DateTime) = Nothing
        Dim dateFrom As DateTime = Now
        ' The map has a single entry, keyed by supplier id, holding the stock quantity passed in.
        Dim sklad As New SortedList(Of Integer, Double)
        sklad.Add(dodavatelID, stavSkladu)
        deliveryT = DeliveryTimes2Supplier.DeliveryBySupplier(sklad, strediskoID, Now())

        ' When no delivery time applies, the caller gets a Nullable with no value.
        If deliveryT Is Nothing Then
            Return deliveryDT
        End If

        ' The window search starts from the current time, and only the StopTime of that window is
        ' returned.
        Dim startStop As RALMETEC.StartStop = deliveryT.GetFirstValidStartStop(Now())

        Return startStop.StopTime
    End Function

    ''' <summary>
    ''' The day difference counts calendar days, and diffHour adds the target hour on top. For
    ''' example, tomorrow 14:30 gives diffDay 1 and diffHour 38, so the text is "Zítra do 14:30".
    ''' Four days ahead at 10:00 on a Wednesday gives 106 and "Za 4 dny [St] do 10:00". Past dates
    ''' give diffHour below 24 and land in the first case.
    ''' </summary>
    Public Shared Function GetDateText(ByVal ddt As DateTime?) As String
        If Not ddt.HasValue Then Return "??"
        Try
            Dim diffDay As Integer = (ddt.Value.Date() - Now.Date).Days
            Dim diffHour As Integer = (diffDay * 24) + ddt.Value.Hour
            Dim diffMinute As Integer = ddt.Value.Minute
            ' Today's case prints diffHour directly, since it is then just the hour. The later
            ' cases use Mod 24 to strip the whole days back out of diffHour.
            If diffHour < 24 Then
                Return "Dnes do " & Format(diffHour, "#00") & ":" & Format(diffMinute, "#00")
            ElseIf diffHour >= 24 And diffHour < 48 Then
                Return "Zítra do " & Format(diffHour Mod 24, "#00") & ":" & Format(diffMinute, "#00")
            ElseIf diffHour >= 48 And diffHour < 72 Then
                Return "Pozítří do " & Format(diffHour Mod 24, "#00") & ":" & Format(diffMinute, "#00")
            Else
                ' The word "dny" is used for every count above two days, followed by the weekday
                ' abbreviation in brackets.
                Return "Za " & CStr(diffDay) & " dny [" & DayName(ddt.Value.DayOfWeek) & "] do " & Format(diffHour Mod 24, "#00") & ":" & Format(diffMinute, "#00")
            End If
        Catch ex As Exception
            Return "??"
        End Try

    End Function

    ''' <summary>
    ''' Gives the two-letter Czech weekday abbreviation shown in brackets by GetDateText; a value
    ''' outside the seven enum members gives an empty string.
    ''' </summary>
    Private Shared Function DayName(ByVal day As DayOfWeek) As String
        Select Case day
            Case DayOfWeek.Monday
                Return "Po"
            Case DayOfWeek.Tuesday
                Return "Út"
            Case DayOfWeek.Wednesday
                Return "St"
            Case DayOfWeek.Thursday
                Return "Čt"
            Case DayOfWeek.Friday
                Return "Pá"
            Case DayOfWeek.Saturday
                Return "So"
            Case DayOfWeek.Sunday
                Return "Ne"
            Case Else
                Return String.Empty
        End Select
    End Function

    ''' <summary>
    ''' Passing -1 as the type leaves out the WHERE clause and loads every row of DELIVERY_Times.
    ''' </summary>
    Private Shared Function GetDeliveryTimes(ByVal idType As DeliveryTimeTypes) As RALMETEC.DeliveryTimesList
        Dim deliveryTimes As New RALMETEC.DeliveryTimesList
        Dim cmd As New IxlezaSQLCommand
        Dim rd As SqlClient.SqlDataReader = Nothing

        Try
            Dim sSQL As New Text.StringBuilder

            sSQL.AppendLine("SELECT * FROM DELIVERY_Times")
            ' Val converts the enum to its number so it can be written into the SQL text.
            If idType <> -1 Then
                sSQL.AppendLine("WHERE IDTyp = " & Val(idType))
            End If

            cmd = New IxlezaSQLCommand(sSQL.ToString, Database.Connection)

            rd = cmd.ExecuteReader

            While rd.Read
                ' These columns are assigned directly to Integer, so a NULL in any of them throws.
                ' The Catch then returns only the rows added before that record.
                Dim rdIDTyp As Integer = CInt(rd.Item("IDTyp"))
                Dim rdIDStredisko As Integer = rd.Item("IDStredisko")
                Dim rdIDDodavatel As Integer = rd.Item("IDDodavatel")
                Dim rdTimeFromHour, rdTimeFromMinute As Integer
                rdTimeFromHour = rd.Item("TimeFromHour")
                rdTimeFromMinute = rd.Item("TimeFromMinute")
                Dim rdDeliveryHour, rdDeliveryMinute As Integer
                rdDeliveryHour = rd.Item("DeliveryHour")
                rdDeliveryMinute = rd.Item("DeliveryMinute")
                Dim rdValidPO, rdValidUT, rdValidST, rdValidCT, rdValidPA, rdValidSO, rdValidNE As Boolean
                ' A weekday counts as valid only when its flag is exactly 1; NULL or any other
                ' value gives False.
                rdValidPO = Val(rd.Item("Valid_PO") & String.Empty) = 1
                rdValidUT = Val(rd.Item("Valid_UT") & String.Empty) = 1
                rdValidST = Val(rd.Item("Valid_ST") & String.Empty) = 1
                rdValidCT = Val(rd.Item("Valid_CT") & String.Empty) = 1
                rdValidPA = Val(rd.Item("Valid_PA") & String.Empty) = 1
                rdValidSO = Val(rd.Item("Valid_SO") & String.Empty) = 1
                rdValidNE = Val(rd.Item("Valid_NE") & String.Empty) = 1
                ' A NULL branch id becomes 0 through Val.
                Dim rdIDDodavatelPobocka As Double = Val(rd.Item("IDDodavatelPobocka") & String.Empty)

                deliveryTimes.Add(New RALMETEC.DeliveryTime(rdIDTyp, rdIDStredisko, rdIDDodavatel, _
                                                       rdTimeFromHour, rdTimeFromMinute, _
                                                       rdDeliveryHour, rdDeliveryMinute, _
                                                       rdValidPO, rdValidUT, rdValidST, rdValidCT, rdValidPA, rdValidSO, rdValidNE, rdIDDodavatelPobocka))
            End While
            Return deliveryTimes
        Catch ex As Exception
            ' The error is reported, and the partly filled list is still returned instead of the
            ' exception propagating.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return deliveryTimes
        Finally
            ' Runs after either Return, so the reader and command are released on both paths.
            Core.[Shared].Database.Close(rd, cmd)
        End Try
    End Function


    Public Shared Function GetDeliveryTimes2Customer(ByVal partnerID As Integer) As RALMETEC.DeliveryTimes2CustomerList
        Dim retList As New RALMETEC.DeliveryTimes2CustomerList
        Dim cmd As New IxlezaSQLCommand
        Dim rd As SqlClient.SqlDataReader = Nothing
        Dim sSQL As New Text.StringBuilder
        ' These two partner lookups run before the Try, so their failures reach the caller rather
        ' than ErrorHandler.
        Dim paymentType As RALMETECPartners.PartnerPaymentType = Partner.PaymentType(partnerID)
        Dim IDStredisko As Integer = Partner.IDStredisko(partnerID)

        Try
            sSQL.AppendLine("SELECT")
            sSQL.AppendLine("	d.NazevDopravy, dt.*")
            sSQL.AppendLine("FROM")
            sSQL.AppendLine("	DOPRAVA_CIS_SkupinyDoprav d")
            sSQL.AppendLine("	JOIN DELIVERY_Times_ToCustomer dt with(nolock) on d.ID = dt.IDDoprava")
            sSQL.AppendLine("WHERE")
            ' The first half keeps groups that are visible on the e-shop (a NULL HideOnEshop
            ' counts as visible) and that either have no centre (NULL or -1) or match the
            ' partner's centre.
            sSQL.AppendLine("	ISNULL(d.HideOnEshop,0)=0 and (isnull(IDStredisko, -1) = -1 or isnull(IDStredisko, -1) = " & IDStredisko & ")")

            ' Only wire-transfer and cash partners get a payment filter; any other payment type
            ' sees groups regardless of payment flags.
            If paymentType = RALMETECPartners.PartnerPaymentType.WireTransfer Then
                sSQL.AppendLine("	AND d.Uhrada_Prevodem=1")
            ElseIf paymentType = RALMETECPartners.PartnerPaymentType.Cash Then
                sSQL.AppendLine("	AND d.Uhrada_Hotove=1")
            End If

            ' UNION also removes rows that are identical across the two halves.
            sSQL.AppendLine("UNION")
            sSQL.AppendLine("SELECT")
            sSQL.AppendLine("	d.NazevDopravy, dt.*")
            sSQL.AppendLine("FROM")

            ' The second half takes only hidden groups. For payment types other than wire transfer
            ' or cash, the subquery keeps every hidden group with no centre condition.
            If paymentType = RALMETECPartners.PartnerPaymentType.WireTransfer Then
                sSQL.AppendLine("    (SELECT * FROM DOPRAVA_CIS_SkupinyDoprav WHERE Uhrada_Prevodem=1 and ISNULL(HideOnEshop,0)=1 and (isnull(IDStredisko, -1) = -1 or isnull(IDStredisko, -1) = " & IDStredisko & ")) d")
            ElseIf paymentType = RALMETECPartners.PartnerPaymentType.Cash Then
                sSQL.AppendLine("    (SELECT * FROM DOPRAVA_CIS_SkupinyDoprav WHERE Uhrada_Hotove=1 and ISNULL(HideOnEshop,0)=1 and (isnull(IDStredisko, -1) = -1 or isnull(IDStredisko, -1) = " & IDStredisko & ")) d")
            Else
                sSQL.AppendLine("    (SELECT * FROM DOPRAVA_CIS_SkupinyDoprav WHERE ISNULL(HideOnEshop,0)=1) d")
            End If

            ' A hidden group is included only with an exception row for this partner. The partner
            ' id is compared with IDProvozovna, or with IDCentrala when IDProvozovna is -1. For
            ' example, IDProvozovna -1 and IDCentrala 500 applies to partner 500.
            sSQL.AppendLine("    JOIN DOPRAVA_CIS_SkupinyDoprav_Vyjimky v on d.ID = v.IDSkupinaDoprav and " & partnerID & " = (case v.IDProvozovna when -1 then v.IDCentrala else v.IDProvozovna end)")
            sSQL.AppendLine("	JOIN DELIVERY_Times_ToCustomer dt with(nolock) on d.ID = dt.IDDoprava")

            ' The ordering applies to the combined result of both halves.
            sSQL.AppendLine("ORDER BY dt.VariantName, dt.TimeOnHour, dt.TimeOnMinute")

            cmd = New IxlezaSQLCommand(sSQL.ToString, Database.Connection)

            rd = cmd.ExecuteReader

            While rd.Read
                Dim rdDeliveryTimeFromHour, rdDeliveryTimeFromMinute As Integer
                Dim rdDeliveryTimeToHour, rdDeliveryTimeToMinute As Integer
                ' IDDoprava and the hour and minute columns are assigned directly to Integer, so a
                ' NULL throws and ends the loop through the Catch.
                Dim rdDopravaID As Integer = rd.Item("IDDoprava")
                Dim rdValidPO, rdValidUT, rdValidST, rdValidCT, rdValidPA, rdValidSO, rdValidNE As Boolean
                Dim rdNazevDopravy As String
                Dim rdVariantName As String
                ' TimeOnHour and TimeOnMinute fill the second and third constructor arguments, and
                ' DeliveryHour and DeliveryMinute the fourth and fifth.
                Dim rdTimeFromHour As Integer = rd.Item("TimeOnHour")
                Dim rdTimeFromMinute As Integer = rd.Item("TimeOnMinute")

                rdDeliveryTimeFromHour = rd.Item("DeliveryHour")
                rdDeliveryTimeFromMinute = rd.Item("DeliveryMinute")
                ' Concatenating with String.Empty turns a NULL name or variant into an empty
                ' string.
                rdNazevDopravy = rd.Item("NazevDopravy") & String.Empty
                rdVariantName = rd.Item("VariantName") & String.Empty
                rdValidPO = Val(rd.Item("Valid_PO") & String.Empty) = 1
                rdValidUT = Val(rd.Item("Valid_UT") & String.Empty) = 1
                rdValidST = Val(rd.Item("Valid_ST") & String.Empty) = 1
                rdValidCT = Val(rd.Item("Valid_CT") & String.Empty) = 1
                rdValidPA = Val(rd.Item("Valid_PA") & String.Empty) = 1
                rdValidSO = Val(rd.Item("Valid_SO") & String.Empty) = 1
                rdValidNE = Val(rd.Item("Valid_NE") & String.Empty) = 1

                retList.Add(New RALMETEC.DeliveryTime2Customer(rdDopravaID, rdTimeFromHour, rdTimeFromMinute, rdDeliveryTimeFromHour, rdDeliveryTimeFromMinute, rdNazevDopravy, rdVariantName, rdValidPO, rdValidUT, rdValidST, rdValidCT, rdValidPA, rdValidSO, rdValidNE))

            End While
            Return retList
        Catch ex As Exception
            ' As in GetDeliveryTimes, the error is reported and the rows read so far are returned.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return retList
        Finally
            Core.[Shared].Database.Close(rd, cmd)
        End Try
    End Function

End Class
End Namespace
