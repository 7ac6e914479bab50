Namespace PBX
''' <summary>
''' Telefonni ustredna z pohledu klienta.
''' </summary>
Public Class UI
    ''' <summary>
    ''' Linka, na ktere je prihlaseny uzivatel; -1 = zadna.
    ''' </summary>
    Public Shared Property CurrentUserLine As Integer = -1

    ''' <summary>
    ''' Zapise pozadavek na stazeni nahravky hovoru z ustredny (PHONE_CallsRecords.DownloadCallRecordRequest);
    ''' pomocny server ho vyridi a nastavi stav Downloaded. Hodnota -1 pozadavek rusi. Vraci True,
    ''' kdyz byl zaznam zapsan.
    ''' </summary>
    Public Shared Function SetRequestDownloadCallRecordStatus(ByVal IDCallRecord As Integer, ByVal Status As Enums.ThreeCXServerCommunicationStatus) As Boolean
        Dim Cmd As New SqlCommand("UPDATE PHONE_CallsRecords SET DownloadCallRecordRequest=@Status WHERE ID=@ID", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@Status", CInt(Status))
            Cmd.Parameters.AddWithValue("@ID", IDCallRecord)
            Return Cmd.ExecuteNonQuery() > 0
        Catch ex As Exception
            Return False
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Function

    ''' <summary>
    ''' Zapise pozadavek, aby ustredna na lince Line vytocila cislo Number (PHONE_DialRequests);
    ''' pomocny server ustredny ho vyridi. Bez linky (-1) se nic nezapise. Vraci True, kdyz byl
    ''' pozadavek zapsan.
    ''' </summary>
    Public Shared Function RequestDialNumber(ByVal Line As Integer, ByVal Number As String, ByVal IDPartner As Integer) As Boolean
        If Line < 0 Then Return False
        Dim Cmd As New SqlCommand("INSERT INTO PHONE_DialRequests (Line, Number, ID_Partner, ID_Uzivatel, Datum) VALUES (@Line, @Number, @Partner, @User, getdate())", NETCore.Database.Connection)
        Try
            Cmd.Parameters.AddWithValue("@Line", Line)
            Cmd.Parameters.AddWithValue("@Number", Number & "")
            Cmd.Parameters.AddWithValue("@Partner", IDPartner)
            Cmd.Parameters.AddWithValue("@User", CurrentConnection.mdCurrent.User.ID)
            Return Cmd.ExecuteNonQuery() > 0
        Finally
            NETCore.Database.Close(Cmd)
        End Try
    End Function
End Class
End Namespace
