' Records a message in the NETCOM_Messages table and then raises a public UI event so that other
' parts of the program can react to it. The four-argument SendMessage does the work: it updates
' the row whose ID comes from NewID, with the current user as sender, and then passes its event
' type to UIPublic.AddEvent. The three-argument overload only picks that event type from the
' recipient ID. The shared Show method raises two private UI events and needs no instance.
Imports Core.NETCore.Database
Imports Core.NETCore.Communicator

''' <summary>
''' Message sender behind IxlezaInterface_Communicator. GetNew returns a fresh instance on every
''' access.
''' </summary>
Public Class PCL
    Implements IxlezaInterface_Communicator

#Region "Constructor"
    Public Sub New()

    End Sub
#End Region

#Region " Construction & Destruction "


    Public Shared ReadOnly Property GetNew() As PCL
        Get
            Return New Comunicator.PCL
        End Get
    End Property


#End Region

#Region " Public Methods "

    Public Sub SendMessage(ByVal IDPrijemce As Integer, ByVal Text As String, ByVal Priorita As Core.NETCore.Communicator.Enums.MessagePriority, ByVal EventType As Core.NETCore.Events.Enums.Events) Implements Core.NETCore.Communicator.IxlezaInterface_Communicator.SendMessage
        ' Only the message text goes in as a SQL parameter; the sender, recipient and priority are
        ' integers built straight into the statement, and Datum is set from the server clock.
        Dim cmd As New SqlClient.SqlCommand(" UPDATE  NETCOM_Messages " _
                                  & "SET    Datum=GetDate(), " _
                                  & "       ID_Odesilatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", " _
                                  & "       ID_Prijemce=" & IDPrijemce & ", " _
                                  & "       Text=@Text, " _
                                  & "       Priorita=" & CInt(Priorita) & " " _
                                  & "WHERE  ID=" & NewID("NETCOM_Messages"), Connection)
        ' Stores at most the first 999 characters, so a 1200-character text keeps only its first
        ' 999.
        cmd.Parameters.AddWithValue("@Text", Left(Text, 999))
        cmd.ExecuteNonQuery()
        Close(cmd)

        If EventType = Core.NETCore.Events.Enums.Events.PublicMessage Then
            Core.NETCore.Events.UI.UIPublic.AddEvent(EventType)
        Else
            Core.NETCore.Events.UI.UIPublic.AddEvent(EventType)

        End If


    End Sub
    ''' <summary>
    ''' Picks the event from the recipient ID: 5 gives PublicMessage, while 0 or any negative ID
    ''' gives AdminMessage.
    ''' </summary>
    Public Sub SendMessage(ByVal IDPrijemce As Integer, ByVal Text As String, ByVal Priorita As Core.NETCore.Communicator.Enums.MessagePriority) Implements Core.NETCore.Communicator.IxlezaInterface_Communicator.SendMessage
        If IDPrijemce > 0 Then
            SendMessage(IDPrijemce, Text, Priorita, Core.NETCore.Events.Enums.Events.PublicMessage)
        Else
            SendMessage(IDPrijemce, Text, Priorita, Core.NETCore.Events.Enums.Events.AdminMessage)
        End If
    End Sub
    ''' <summary>
    ''' Raises the two events in this order: first RefreshComunicator, then ShowEditContactList.
    ''' </summary>
    Public Shared Sub Show()
        Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.RefreshComunicator)
        Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.ShowEditContactList)
    End Sub
#End Region

End Class
