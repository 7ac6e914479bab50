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
        Return NETCore.Database.Execute("INSERT INTO PHONE_DialRequests (Line, Number, ID_Partner, ID_Uzivatel, Datum) VALUES (@Line, @Number, @Partner, @User, getdate())", "@Line", Line, "@Number", Number & "", "@Partner", IDPartner, "@User", CurrentConnection.mdCurrent.User.ID) > 0
    End Function
    ''' <summary>Linka smi odposlouchavat hovory jinych linek (NETCOM_PhoneLines.CanListen).</summary>
    Public Shared Function CanListen(ByVal Line As Integer) As Boolean
        Return LinePermission(Line, "CanListen")
    End Function

    ''' <summary>Linka smi septat do hovoru jinych linek (NETCOM_PhoneLines.CanWhisper).</summary>
    Public Shared Function CanWhisper(ByVal Line As Integer) As Boolean
        Return LinePermission(Line, "CanWhisper")
    End Function

    ''' <summary>Linka smi vstoupit do hovoru jinych linek (NETCOM_PhoneLines.CanBarge).</summary>
    Public Shared Function CanBarge(ByVal Line As Integer) As Boolean
        Return LinePermission(Line, "CanBarge")
    End Function

    Private Shared Function LinePermission(ByVal Line As Integer, ByVal Column As String) As Boolean
        If Line < 0 Then Return False
        Return Val(NETCore.Database.Scalar("SELECT ISNULL(" & Column & ",0) FROM NETCOM_PhoneLines WHERE ID=@Line", "@Line", Line) & "") = 1
    End Function

    ''' <summary>Pozadavek, aby linka Line odposlouchavala hovor na klapce Target (PHONE_CallRequests).</summary>
    Public Shared Function RequestListenCall(ByVal Line As Integer, ByVal Target As String) As Boolean
        Return RequestCall(Line, Target, "Listen")
    End Function

    ''' <summary>Pozadavek, aby linka Line septala do hovoru na klapce Target.</summary>
    Public Shared Function RequestWhisperCall(ByVal Line As Integer, ByVal Target As String) As Boolean
        Return RequestCall(Line, Target, "Whisper")
    End Function

    ''' <summary>Pozadavek, aby linka Line vstoupila do hovoru na klapce Target.</summary>
    Public Shared Function RequestBargeCall(ByVal Line As Integer, ByVal Target As String) As Boolean
        Return RequestCall(Line, Target, "Barge")
    End Function

    ''' <summary>Pozadavek, aby linka Line prevzala hovor z klapky Target.</summary>
    Public Shared Function RequestPickupCall(ByVal Line As Integer, ByVal Target As String) As Boolean
        Return RequestCall(Line, Target, "Pickup")
    End Function

    ''' <summary>Pozadavek, aby ustredna prepojila hovor linky Line na klapku Target.</summary>
    Public Shared Function RequestTransferCall(ByVal Line As Integer, ByVal Target As String) As Boolean
        Return RequestCall(Line, Target, "Transfer")
    End Function

    ''' <summary>Zapise pozadavek pro pomocny server ustredny; bez linky (-1) nic.</summary>
    Private Shared Function RequestCall(ByVal Line As Integer, ByVal Target As String, ByVal Request As String) As Boolean
        If Line < 0 Then Return False
        Return NETCore.Database.Execute("INSERT INTO PHONE_CallRequests (Line, Target, Request, ID_Uzivatel, Datum) VALUES (@Line, @Target, @Request, @User, getdate())", "@Line", Line, "@Target", Target & "", "@Request", Request, "@User", CurrentConnection.mdCurrent.User.ID) > 0
    End Function
End Class
End Namespace
