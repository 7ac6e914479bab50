' Shows desktop pop-up alerts in response to global events. A non-visual control listens to a
' FormPrivateEventsHandler and shows its pop-ups through one shared UltraDesktopAlert. When a
' message event arrives, it reads the newest recent message addressed to the current user and
' picks an icon by message type. When a login event arrives, it reads the newest user or partner
' login record. Each pop-up first checks the current user's alert setting for that kind of event.
' When the control is disposed, it unsubscribes and disposes its event source.
Imports Core.NETCore.Communicator
Imports Core.NETCore.Database
Imports Core.NETCore.Events.UI
Imports Core.NETCore.Events
Imports Core.NETCore.UI
Imports System.Data.SqlClient
Imports Core.Enums
Imports Core.NETCore.Events.Enums

Public Class ShowLastMessage
    Inherits Control

#Region "Public Global Classes & Properties"

    
#End Region

#Region "Private Classes"
    ''' <summary>
    ''' One alert component, set up once in the constructor, is reused by all three Show paths, so
    ''' alerts arriving close together stack as described by MultipleWindowDisplayStyle.
    ''' </summary>
    Private WithEvents da As Infragistics.Win.Misc.UltraDesktopAlert
    Private WithEvents SystemEvents As FormPrivateEventsHandler
    ''' <summary>
    ''' Detaches the handler and disposes the event source so that no global event reaches this
    ''' control after disposal.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf Me.eh_eEventHandled
        SystemEvents.Dispose()
    End Sub
#End Region

    Public Sub New()
        MyBase.New()

        SystemEvents = Nothing
        SystemEvents = New FormPrivateEventsHandler(True)
        da = New Infragistics.Win.Misc.UltraDesktopAlert
        da.ImageSize = New Size(48, 48)
        da.CaptionAreaAppearance.Image = My.Resources.Ixleza16
        da.AnimationScrollDirectionAutoClose = Infragistics.Win.Misc.AnimationScrollDirection.DownToUp
        da.Appearance.AlphaLevel = 0
        ' The "Config" key is matched by string in da_AlertButtonClicked, so both places must
        ' change together.
        Dim btn1 As New Infragistics.Win.Misc.UltraDesktopAlertButton
        btn1.Key = "Config"
        da.TreatCaptionAsLink = Infragistics.Win.DefaultableBoolean.False
        da.TreatTextAsLink = Infragistics.Win.DefaultableBoolean.False
        btn1.Appearance.Image = My.Resources.Options_16
        btn1.ToolTipText = "Upravit nastavení informačních oken"
        da.AlertButtons.Add(btn1)
        da.MultipleWindowDisplayStyle = Infragistics.Win.Misc.MultipleWindowDisplayStyle.Ripple
    End Sub


    ''' <summary>
    ''' VB's And does not short-circuit, so all three gate conditions are evaluated every time.
    ''' Events whose ReceiveType is Fire are ignored. PublicMessage additionally needs ReceiveType
    ''' Receive, while AdminMessage and NewMessage pass with any other non-Fire type. Exceptions go
    ''' to ErrorHandler instead of propagating back into the event source.
    ''' </summary>
    Private Sub eh_eEventHandled(ByVal IDEvent As Events, ByVal ReceiveType As EventReceiveType) Handles SystemEvents.GlobalEventHandled
        Try
            If UIUser.UserState = ConnectedUserState.Login _
            And Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.Initialized _
            And ReceiveType <> EventReceiveType.Fire Then


                ' For example, a PublicMessage event with ReceiveType Receive shows an alert, but
                ' the same event with any other non-Fire type shows nothing.
                If IDEvent = Core.NETCore.Events.Enums.Events.PublicMessage And ReceiveType = EventReceiveType.Receive Then
                    ShowLastMessageInfo()
                End If

                If IDEvent = Core.NETCore.Events.Enums.Events.AdminMessage Then
                    ShowLastMessageInfo()
                End If

                If IDEvent = Core.NETCore.Events.Enums.Events.NewMessage Then
                    ShowLastMessageInfo()
                End If

                If IDEvent = Core.NETCore.Events.Enums.Events.UserLogin Then
                    GetLastLogedInUser()
                End If

                If IDEvent = Core.NETCore.Events.Enums.Events.PublicUserLogin Then
                    GetLastLogedInPartner()
                End If

            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Returns early when the current user has switched off login alerts. Otherwise it reads the
    ''' single newest _Sysevents_Users row by Datum, joined to the user-name view. It shows an alert
    ''' unless that row belongs to the current user, so a user's own login produces no pop-up.
    ''' </summary>
    Private Sub GetLastLogedInUser()
        If Not Core.Settings.User.Alerts.Alert_OnUserLogin(Core.CurrentConnection.mdCurrent.User.ID) Then
            Exit Sub
        End If


        Dim cmd As New SqlCommand("SELECT     TOP 1  " & _
                                            "           v_UZIVATELE_Jmeno.Uzivatel,  " & _
                                            "         _Sysevents_Users.ID_Uzivatel,  " & _
                                            "         _Sysevents_Users.Stanice" & _
                                            "" & _
                                            " FROM       v_UZIVATELE_Jmeno with (nolock)  " & _
                                            "          JOIN  " & _
                                            "          _Sysevents_Users with (nolock)  " & _
                                            "          ON _Sysevents_Users.ID_Uzivatel = v_UZIVATELE_Jmeno.ID" & _
                                            "" & _
                                            " ORDER BY   _Sysevents_Users.Datum Desc  " & _
                                            "          ", Connection)

        ' Starts as Nothing so the Finally block can pass it to Close even when ExecuteReader
        ' throws.
        Dim dr As SqlDataReader = Nothing
        Try
            dr = cmd.ExecuteReader()


            If dr.Read Then
                ' Appending "" turns a DBNull into an empty string, and Val("") is 0, so a missing
                ' ID compares as 0.
                If Val(dr.Item("ID_Uzivatel") & "") <> Core.CurrentConnection.mdCurrent.User.ID Then

                    Dim hh As Infragistics.Win.Misc.UltraDesktopAlertWindowInfo = da.Show("Uživatel", _
                                                  Trim(dr.Item("Uzivatel") & "") & vbNewLine & " se právě přihlásil(a) na počítači : " & dr.Item("Stanice") & ".", _
                                                  My.Resources.User_green_48)

                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(dr, cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Shows only a message addressed to the current user whose Datum lies within 10 seconds before
    ''' the server's current time. When several messages qualify, the one with the highest ID is
    ''' shown. A message read more than 10 seconds after it was written produces no alert.
    ''' </summary>
    Private Sub ShowLastMessageInfo()
        If Not Core.Settings.User.Alerts.Alert_OnPublicMessage(Core.CurrentConnection.mdCurrent.User.ID) Then
            Exit Sub
        End If


        Dim dr As SqlDataReader = Nothing
        ' The LEFT JOIN keeps a message even when its sender has no matching user row; isnull then
        ' makes the sender name empty.
        Dim cmd As New SqlCommand(" SELECT      TOP 1 " & _
                                           "					NETCOM_Messages.ID, " & _
                                           "					NETCOM_Messages.ID_Odesilatel , " & _
                                           "					NETCOM_Messages.ID_Typ , " & _
                                           "					NETCOM_Messages.ID_Prijemce , " & _
                                           "					NETCOM_Messages.Datum, " & _
                                           "					isnull(Odesilatel.Uzivatel,'')  as Odesilatel,  " & _
                                           "					NETCOM_Messages.Text , " & _
                                           "					NETCOM_Messages.Priorita" & _
                                           " FROM			NETCOM_Messages with (nolock)          " & _
                                           "					LEFT JOIN " & _
                                           "					v_UZIVATELE_Jmeno Odesilatel with (nolock) " & _
                                           "					ON NETCOM_Messages.ID_Odesilatel=Odesilatel.ID" & _
                                           " WHERE		NETCOM_Messages.ID_Prijemce=" & Core.CurrentConnection.mdCurrent.User.ID & _
                                           " AND Datum >= DATEADD(SECOND ,-10,GetDate())    " & _
                                           "  ORDER BY   NETCOM_Messages.ID Desc ", Connection)

        Try
            dr = cmd.ExecuteReader()
            If dr.Read Then


                ' A null ID_Typ becomes 0 through Val and is cast to MessageType.
                Dim Sender As String = Trim(dr.Item("Odesilatel") & ""), _
                    Message As String = Trim(dr.Item("Text") & ""), _
                        MsgType As Core.NETCore.Communicator.Enums.MessageType = Val(dr.Item("ID_Typ") & "")
                ' Private messages get the private icon and Common messages get the gold icon;
                ' every other type, including 0 from a null, falls through to the info icon.
                If MsgType = Core.NETCore.Communicator.Enums.MessageType.Private Then
                    Dim hh As Infragistics.Win.Misc.UltraDesktopAlertWindowInfo = da.Show(Sender, _
                                    Message, _
                                    My.Resources.MSG_32_Private)

                ElseIf MsgType = Core.NETCore.Communicator.Enums.MessageType.Common Then
                    Dim hh As Infragistics.Win.Misc.UltraDesktopAlertWindowInfo = da.Show(Sender, _
                                    Message, _
                                    My.Resources.Msg_Gold_32)
                Else
                    Dim hh As Infragistics.Win.Misc.UltraDesktopAlertWindowInfo = da.Show(Sender, _
                                    Message, _
                                    My.Resources.Info_32)
                End If

            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(dr, cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Works like GetLastLogedInUser but reads _Sysevents_Partners. It shows the contact name and
    ''' aliases the IP column as Stanice, a value the alert text does not use. It depends on the
    ''' partner-login alert setting.
    ''' </summary>
    Private Sub GetLastLogedInPartner()
        If Not Core.Settings.User.Alerts.Alert_OnPartnerLogin(Core.CurrentConnection.mdCurrent.User.ID) Then
            Exit Sub
        End If

        Dim dr As SqlDataReader = Nothing
        Dim cmd As New SqlCommand(" SELECT      TOP 1  " & _
                                             "v_KONTAKTY_Nazev.Nazev as Uzivatel," & _
                                             "             _Sysevents_Partners.ID_Kontakt as ID_Uzivatel, " & _
                                             "            _Sysevents_Partners.IP as Stanice" & _
                                             " FROM        v_KONTAKTY_Nazev with (nolock)  " & _
                                             "           JOIN  " & _
                                             "           _Sysevents_Partners with (nolock) " & _
                                             "            ON _Sysevents_Partners.ID_Kontakt = v_KONTAKTY_Nazev.ID" & _
                                             " ORDER BY    _Sysevents_Partners.Datum Desc  " & _
                                             "         ", Connection)

        Try
            dr = cmd.ExecuteReader()

            If dr.Read Then
                ' The contact ID from the row is compared with the current user's ID, and the
                ' alert is skipped when they are equal.
                If Val(dr.Item("ID_Uzivatel") & "") <> Core.CurrentConnection.mdCurrent.User.ID Then
                    da.Show("Partner", Trim(dr.Item("Uzivatel") & "") & vbNewLine & " se právě přihlásil přes internernetové rozhraní.", _
                                                     My.Resources.ParnerLoggedIN_48)
                End If
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(dr, cmd)
        End Try
    End Sub


    'all events for an UDA to handle
#Region "Event Handlers"
    ''' <summary>
    ''' Opens personal settings at the alerts section and pins the clicked alert window, so it does
    ''' not close automatically while the user edits settings.
    ''' </summary>
    Private Sub da_AlertButtonClicked(ByVal sender As Object, ByVal e As Infragistics.Win.Misc.AlertButtonClickedEventArgs) Handles da.AlertButtonClicked
        Select Case e.Button.Key
            Case "Config"
                Core.NETCore.Users.PersonalSettings.UI.ShowPersonalSetting(Core.NETCore.Users.PersonalSettings.Enums.PersonalSettingSectionList.alerts)
                e.WindowInfo.Pinned = True
        End Select

    End Sub
    Private Sub da_DesktopAlertClosed(ByVal sender As Object, ByVal e As Infragistics.Win.Misc.DesktopAlertClosedEventArgs) Handles da.DesktopAlertClosed

    End Sub
    Private Sub da_DesktopAlertLinkClicked(ByVal sender As Object, ByVal e As Infragistics.Win.Misc.DesktopAlertLinkClickedEventArgs) Handles da.DesktopAlertLinkClicked
        Select Case e.LinkType

            Case Infragistics.Win.Misc.DesktopAlertLinkType.Hyperlink

        End Select
    End Sub

#End Region
End Class
