Imports System.Data.SqlClient

Namespace NETCore.ChangeLog
''' <summary>
''' Zapis zmen hodnot jednoho zaznamu: Add sbira zmenene hodnoty (puvodni a nova), SaveLog je zapise
''' do SYSTEM_ChangeLog jako zmenu zaznamu ID druhu RecordType; nezmenene hodnoty se nezapisuji.
''' </summary>
Partial Public Class Logger
    Implements IDisposable

    ''' <summary>Puvodni a nove hodnoty s popisem.</summary>
    Public Class MultiValuePair
        Public ReadOnly Hodnoty As New List(Of Tuple(Of Enums.RecordChangeValueType, Object, Object, String))
    End Class

    Private ReadOnly iID As Integer
    Private ReadOnly iRecordType As Enums.RecordTypes
    Private ReadOnly Zmeny As New MultiValuePair

    Public Sub New()
    End Sub

    Public Sub New(ByVal ID As Integer, ByVal RecordType As Enums.RecordTypes)
        iID = ID
        iRecordType = RecordType
    End Sub

    ''' <summary>Hodnota Popis druhu Typ se zmenila z Puvodni na Nova.</summary>
    Public Sub Add(ByVal Typ As Enums.RecordChangeValueType, ByVal Puvodni As Object, ByVal Nova As Object, ByVal Popis As String)
        Zmeny.Hodnoty.Add(Tuple.Create(Typ, Puvodni, Nova, Popis))
    End Sub

    ''' <summary>Zapise zmenene hodnoty (kazdou jednim radkem); vraci pocet zapsanych.</summary>
    Public Function SaveLog() As Integer
        Dim n As Integer = 0
        For Each h In Zmeny.Hodnoty
            Dim Puvodni As String = Text(h.Item1, h.Item2)
            Dim Nova As String = Text(h.Item1, h.Item3)
            If Puvodni = Nova Then Continue For
            Using cn As SqlConnection = Database.Connection
                Dim cm As New SqlCommand("INSERT INTO SYSTEM_ChangeLog (Datum, ID_Uzivatel, RecordType, ID_Record, ChangeType, Popis, OldValue, NewValue) VALUES (getdate(), @U, @T, @ID, @C, @P, @O, @N)", cn)
                cm.Parameters.AddWithValue("@U", CurrentConnection.mdCurrent.User.ID)
                cm.Parameters.AddWithValue("@T", CInt(iRecordType))
                cm.Parameters.AddWithValue("@ID", iID)
                cm.Parameters.AddWithValue("@C", CInt(Enums.RecordChangeTypes.Changed))
                cm.Parameters.AddWithValue("@P", h.Item4 & "")
                cm.Parameters.AddWithValue("@O", Puvodni)
                cm.Parameters.AddWithValue("@N", Nova)
                cm.ExecuteNonQuery()
            End Using
            n += 1
        Next
        Zmeny.Hodnoty.Clear()
        Return n
    End Function

    Private Shared Function Text(ByVal Typ As Enums.RecordChangeValueType, ByVal Hodnota As Object) As String
        If Hodnota Is Nothing OrElse IsDBNull(Hodnota) Then Return ""
        If Typ = Enums.RecordChangeValueType.Cislo Then Return Val(Hodnota & "").ToString(Globalization.CultureInfo.InvariantCulture)
        Return Hodnota.ToString
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
End Namespace
