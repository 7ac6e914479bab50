' Serializable list of DeliveryTime2Customer entries that, for one IDDoprava value and a reference
' time, picks the entry whose first valid start comes after that time, falling back to an
' earliest-start entry.
Imports System.Runtime.CompilerServices
Imports InterfaceDefinition.RALMETEC

Namespace RALMETEC
<Serializable()> _
Public Class DeliveryTimes2CustomerList
    Inherits List(Of DeliveryTime2Customer)

    ''' <summary>
    ''' Scans only entries whose IDDoprava equals idDelivery and returns Nothing if none match.
    ''' Example with cas 10:00: an entry starting 09:00 sets only dMinOD, a later one starting 11:00
    ''' becomes dMinDo, and the 11:00 entry is returned; with the 09:00 entry alone, the fallback
    ''' returns it.
    ''' </summary>
    Public Function MyDelivery(ByVal idDelivery As Integer, ByVal cas As DateTime) As DeliveryTime2Customer

        Dim dMinOD As DeliveryTime2Customer = Nothing
        Dim dMinDo As DeliveryTime2Customer = Nothing

        For Each dt In Me
            If dt.IDDoprava = idDelivery Then

                Dim doba As DateTime = dt.GetFirstValidStartStop(cas).StartTime

                If dMinOD Is Nothing Then
                    dMinOD = dt
                Else
                    ' The candidate's start is shifted by its TimeOnHour and TimeOnMinute before
                    ' comparison, while the current minimum's start is compared unshifted.
                    If (doba.AddHours(dt.TimeOnHour).AddMinutes(dt.TimeOnMinute) < dMinOD.GetFirstValidStartStop(cas).StartTime) Then
                        dMinOD = dt
                    End If
                End If

                If dMinDo Is Nothing Then
                    If cas < doba Then
                        dMinDo = dt
                    End If
                Else
                    ' Once dMinDo is set, any earlier start replaces it without rechecking that
                    ' the start lies after cas.
                    If doba < dMinDo.GetFirstValidStartStop(cas).StartTime Then
                        dMinDo = dt
                    End If
                End If
            End If
        Next

        If dMinDo Is Nothing Then
            dMinDo = dMinOD
        End If

        Return dMinDo

    End Function

End Class
End Namespace
