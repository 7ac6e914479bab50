' Reads a supplier order number and lists stock that could be supplied for a product from
' warehouse cards of every product sharing its id_parent. Each shared member builds a command on
' the shared Database connection and closes the command, and the reader if one was opened, in
' Finally. Both GetPotentialOrderItems overloads compute available quantity as FIFO minus
' reservations. They keep rows whose whole-number quantity is positive, flagging the row that is
' the requested product. The first overload reads either one warehouse or its level-1
' alternatives. The second reads one warehouse, can hold back min or max stock, and returns an
' empty list outside a time window.
Imports InterfaceDefinition

Namespace Objednavky.Dodavatele

Public Class Objednavka

    ''' <summary>
    ''' Concatenating with "" turns a null or DBNull scalar into an empty string before trimming,
    ''' and any exception also yields "".
    ''' </summary>
    Public Shared ReadOnly Property Cislo(ByVal ID As Integer) As String
        Get
            Dim cmd As New IxlezaSQLCommand
            cmd.Connection = Database.Connection
            Try
                cmd.CommandText = "SELECT Cislo_Objednavky FROM OBJEDNAVKY with (nolock) WHERE ID=" & ID
                Return Trim(cmd.ExecuteScalar & "")
            Catch ex As Exception
                Return ""
            Finally
                Database.Close(cmd)
            End Try
        End Get
    End Property

    ''' <summary>
    ''' With vyloucitSklad True, IDSklad's own cards are not read: rows come from its alternative
    ''' warehouses with id_level 1, reported under the alternative's id and ordered by priority,
    ''' then warehouse, then quantity descending. Otherwise only IDSklad's cards are read, largest
    ''' quantity first. Errors go to HandleErr and the items collected so far are returned.
    ''' </summary>
    Public Shared Function GetPotentialOrderItems(ByVal IDProdukt As Integer, ByVal IDSklad As Integer, ByVal vyloucitSklad As Boolean) As List(Of RALMETEC.PotentialOrderItem)
        Dim potentialOrderItems As New List(Of RALMETEC.PotentialOrderItem)
        Dim sql As New Text.StringBuilder
        Dim cmd As New IxlezaSQLCommand
        Dim r As SqlClient.SqlDataReader = Nothing
        Try
            If vyloucitSklad Then
                sql.AppendLine("select skl.id_sklad_alt as id_sklad, k.id_produkt, isnull(k.mj_fifo,0) - isnull(k.mj_rezervace,0) as mj_fifo, isnull(ko.Price_GlobalPricing, 0) globalpricing")
            Else
                sql.AppendLine("select k.id_sklad, k.id_produkt, isnull(k.mj_fifo,0) - isnull(k.mj_rezervace,0) as mj_fifo, isnull(ko.Price_GlobalPricing, 0) globalpricing")
            End If
            sql.AppendLine("from")
            ' The derived table yields the requested product's parent, and the next join pulls
            ' every product with that parent, so sibling products from other suppliers are listed
            ' too.
            sql.AppendLine(vbTab & "(select id_parent from sklad_produkty with (nolock) where id = " & IDProdukt & ") s")
            sql.AppendLine(vbTab & "join (select id, id_parent, id_dodavatel from sklad_produkty with (nolock)) p on s.id_parent = p.id_parent ")
            If vyloucitSklad Then
                sql.AppendLine(vbTab & "join (select id_sklad, id_produkt, mj_fifo, mj_rezervace from sklad_karty with (nolock)) k on p.id = k.id_produkt")
                sql.AppendLine(vbTab & "join (select id_sklad, id_sklad_alt, priorita from provozovny_cis_sklady_alternativa sa with (nolock) join provozovny_cis_sklady s on sa.id_sklad_alt = s.id where sa.id_sklad=" & IDSklad & " and s.id_level = 1) skl on k.id_sklad = skl.id_sklad_alt")
                sql.AppendLine(vbTab & "join system_kontakty ko on p.id_dodavatel = ko.id")
                sql.AppendLine("order by skl.priorita asc, skl.id_sklad, mj_fifo desc")


            Else
                sql.AppendLine(vbTab & "join (select id_sklad, id_produkt, mj_fifo, mj_rezervace from sklad_karty with (nolock) where id_sklad=" & IDSklad & ") k on p.id = k.id_produkt")
                sql.AppendLine(vbTab & "join system_kontakty ko on p.id_dodavatel = ko.id")
                sql.AppendLine("order by mj_fifo desc")
            End If

            cmd = New IxlezaSQLCommand(sql.ToString, Database.Connection)
            r = cmd.ExecuteReader
            While r.Read
                Dim id_produkt As Integer = r.Item("id_produkt")
                Dim isThisCurrentProdukt As Boolean = CBool(id_produkt = IDProdukt)
                Dim id_sklad As Integer = r.Item("id_sklad")
                Dim mj As Double = r.Item("mj_fifo")
                ' Reservations larger than FIFO stock would give a negative quantity, so it is
                ' clamped to zero.
                If mj < 0 Then mj = 0
                ' A missing Price_GlobalPricing is read as 0, and only a value equal to 1 sets the
                ' flag.
                Dim GlobalPricing As Boolean = CBool(r.Item("globalpricing") = 1)

                ' CInt rounds, so 0.4 available becomes 0 and the row is skipped, while 0.6
                ' becomes 1 and is added.
                If CInt(mj) > 0 Then
                    Dim newOrderItem As New RALMETEC.PotentialOrderItem(isThisCurrentProdukt, id_produkt, id_sklad, CInt(mj), GlobalPricing)
                    potentialOrderItems.Add(newOrderItem)
                End If
            End While
        Catch ex As Exception
            HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(r, cmd)
        End Try

        Return potentialOrderItems
    End Function

    ''' <summary>
    ''' Hour and Minute end a window that starts at HourFrom:MinuteFrom, both counted in minutes
    ''' since midnight. Rows are then filtered like the single-warehouse branch of the other
    ''' overload, optionally reduced by the min/max limits.
    ''' </summary>
    Public Shared Function GetPotentialOrderItems(ByVal IDProdukt As Integer, ByVal IDSklad As Integer, ByVal IDWhsOption As Enums.CustomOrderLimitationOptions, ByVal HourFrom As Integer, ByVal MinuteFrom As Integer, ByVal Hour As Integer, ByVal Minute As Integer) As List(Of RALMETEC.PotentialOrderItem)
        Dim skipSearch As Boolean = False
        ' A negative end hour or minute disables the time check, as does an end of exactly 0:00.
        If Hour < 0 Or Minute < 0 Then skipSearch = True
        If Not skipSearch And (Hour > 0 Or Minute > 0) Then
            Dim current As Integer = Now.Hour * 60 + Now.Minute
            Dim iHourFrom As Integer = HourFrom * 60 + MinuteFrom
            Dim iHourTo As Integer = Hour * 60 + Minute
            ' Ends are inclusive: for 08:00 to 16:00 (480 to 960), 16:00 still passes and 16:01
            ' returns an empty list.
            If iHourFrom <= iHourTo Then
                If current < iHourFrom Or current > iHourTo Then Return New List(Of RALMETEC.PotentialOrderItem)
            Else
                ' A start after the end wraps past midnight: for 22:00 to 06:00 (1320 to 360),
                ' 12:00 (720) returns an empty list, while 23:00 (1380) passes.
                If current < iHourFrom And current > iHourTo Then Return New List(Of RALMETEC.PotentialOrderItem)
            End If
        End If

        Dim potentialOrderItems As New List(Of RALMETEC.PotentialOrderItem)
        Dim sql As New Text.StringBuilder
        Dim cmd As New IxlezaSQLCommand
        Dim r As SqlClient.SqlDataReader = Nothing
        Try
            sql.AppendLine("select k.id_sklad, k.id_produkt, isnull(k.mj_fifo,0) - isnull(k.mj_rezervace,0) as mj_fifo, mm.mj_min, mm.mj_max, isnull(ko.Price_GlobalPricing, 0) globalpricing")
            sql.AppendLine("from")
            sql.AppendLine(vbTab & "(select id_parent from sklad_produkty with (nolock) where id = " & IDProdukt & ") s")
            sql.AppendLine(vbTab & "join (select id, id_parent, id_dodavatel from sklad_produkty with (nolock)) p on s.id_parent = p.id_parent")
            ' Left join keeps products with no min/max row for this warehouse; their mj_min and
            ' mj_max come back as DBNull, which & "" and Val turn into 0.
            sql.AppendLine(vbTab & "left join (select id_skupina, id_sklad, mj_min, mj_max from sklad_produkty_minmax with (nolock)) mm on s.id_parent = mm.id_skupina and mm.id_sklad=" & IDSklad & "")
            sql.AppendLine(vbTab & "join (select id_sklad, id_produkt, mj_fifo, mj_rezervace from sklad_karty with (nolock) where id_sklad=" & IDSklad & ") k on p.id = k.id_produkt")
            sql.AppendLine(vbTab & "join system_kontakty ko on p.id_dodavatel = ko.id")
            sql.AppendLine("order by mj_fifo desc")

            cmd = New IxlezaSQLCommand(sql.ToString, Database.Connection)
            r = cmd.ExecuteReader
            While r.Read
                Dim id_produkt As Integer = r.Item("id_produkt")
                Dim isThisCurrentProdukt As Boolean = CBool(id_produkt = IDProdukt)
                Dim id_sklad As Integer = r.Item("id_sklad")
                Dim mj As Double = r.Item("mj_fifo")
                Dim mj_min As Double = Val(r.Item("mj_min") & "")
                Dim mj_max As Double = Val(r.Item("mj_max") & "")
                If mj < 0 Then mj = 0
                Dim GlobalPricing As Boolean = CBool(r.Item("globalpricing") = 1)

                If mj = 0 Then
                    Continue While
                Else
                    ' LargerThanMinimum offers only stock above the minimum, e.g. 12 available
                    ' with minimum 5 leaves 7; LargerThanMaximum does the same with the maximum,
                    ' and any other option leaves the quantity whole.
                    If IDWhsOption = Enums.CustomOrderLimitationOptions.LargerThanMinimum Then
                        mj -= mj_min
                        If mj < 0 Then mj = 0
                    ElseIf IDWhsOption = Enums.CustomOrderLimitationOptions.LargerThanMaximum Then
                        mj -= mj_max
                        If mj < 0 Then mj = 0
                    End If

                    ' After subtraction the rounded quantity can fall to 0, e.g. 5.3 available
                    ' with minimum 5 leaves 0.3, which CInt makes 0, so the row is skipped.
                    If CInt(mj) = 0 Then
                        Continue While
                    Else
                        Dim newOrderItem As New RALMETEC.PotentialOrderItem(isThisCurrentProdukt, id_produkt, id_sklad, CInt(mj), GlobalPricing)
                        potentialOrderItems.Add(newOrderItem)
                    End If
                End If
            End While
        Catch ex As Exception
            HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(r, cmd)
        End Try

        Return potentialOrderItems
    End Function

End Class

End Namespace
