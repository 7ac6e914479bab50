' Tests of the mail windows that Email.GetInterface opens, each run against a throwaway SMTP
' server on loopback instead of a real one. The constructor sets up user 1 and registers IxleZa's
' mail interface. Each test then adds mail accounts of user 1 that point either at an
' SmtpListener's port or at a port where nothing listens, opens the window through ShowNewMessage
' and finds it with OpenForm. It presses OK through ClickOK, which also closes and reports any
' modal message box. Finally it checks what the listener received and which rows the database
' holds; Dispose removes the partners and accounts the test made.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Windows.Forms
Imports Core.Login.Enums
Imports Core.NETCore.Communication.Email
Imports Core.NETCore.Partneri
Imports Infragistics.Win.UltraWinListView

''' <summary>
''' 031 IxleZa.Email: the message windows that partners, newsletters and item cards open through
''' Core's Email.GetInterface (MapClasses hands it IxleZa.Email.PCL.GetInterface). There is no
''' mail server here: each test listens as one on a local port, named by the sender's account.
''' </summary>
<Collection("Start")>
Public Class EmailTests
    Implements IDisposable

    ''' <summary>The partners a test made; they go again with their CRM sessions, as other lists read all partners.</summary>
    Private ReadOnly Partners As New List(Of Integer)

    ''' <summary>
    ''' User ID 1 is what makes the UZIVATELE_Emaily rows with ID_Uzivatel=1 this user's sender
    ''' accounts.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
        Core.CurrentConnection.mdCurrent.User = New Core.Login.ActiveUser(1, 1, -1, "Admin", "", True, "admin", 0, 0, LoginTypes.NamePassword, InterfaceTypes.Standard, New Collection)
        Core.NETCore.UserInterface.MainForm.SetNew(MainWindow)
        Ixleza.Controls.TSaver.ActiveLanguage = Ixleza.Controls.TSaver.Languages.cs
        ' As MapClasses does.
        Core.NETCore.Communication.Email.Email.SetNew(IxleZa.Email.PCL.GetInterface)
        ' Leftover accounts would show up in cboFrom and break the exact sender lists and the test
        ' that expects no account at all.
        Value("DELETE FROM UZIVATELE_Emaily WHERE ID_Uzivatel=1")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each ID In Partners
            ' Both statements share @P0; the partner's CRM sessions go first, so no session row is
            ' left pointing at a deleted partner.
            Value("DELETE FROM SYSTEM_Kontakty_CRM_Session WHERE IDKontakt=@P0; DELETE FROM SYSTEM_Kontakty WHERE ID=@P0", ID)
        Next
        Value("DELETE FROM UZIVATELE_Emaily WHERE ID_Uzivatel=1")
    End Sub

#Region "Helpers"
    Private Shared Function Value(Sql As String, ParamArray Args As Object()) As Object
        Using cn = Core.NETCore.Database.Connection
            Using cmd As New SqlClient.SqlCommand(Sql, cn)
                For i = 0 To Args.Length - 1
                    cmd.Parameters.AddWithValue("@P" & i, Args(i))
                Next
                Return cmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>A mail account of user 1 whose SMTP server is this machine's Port.</summary>
    Private Shared Function NewAccount(Hlavni As Integer, Address As String, Port As Integer) As Integer
        ' Hlavni=1 marks the user's main account; login and password are empty, so the client has
        ' no credentials to send.
        Return CInt(Value("INSERT INTO UZIVATELE_Emaily (ID_Uzivatel, Hlavni, Email, SMTPServer, SMTPPort, SMTPLogin, SMTPPass) VALUES (1, @P0, @P1, N'127.0.0.1', @P2, N'', N''); SELECT SCOPE_IDENTITY()", Hlavni, Address, Port))
    End Function

    Private Function NewPartner(Nazev As String) As Integer
        ' The ID is kept so that Dispose can delete the partner together with the CRM sessions
        ' that the sends create for it.
        Partners.Add(CInt(Value("INSERT INTO SYSTEM_Kontakty (NazevFirmy, TypKontaktu) VALUES (@P0, 0); SELECT SCOPE_IDENTITY()", Nazev)))
        Return Partners.Last
    End Function

    ''' <summary>A port where nothing listens.</summary>
    Private Shared Function ClosedPort() As Integer
        ' Port 0 lets the system pick a free port; once the listener stops, nothing listens there,
        ' so a send through that account fails to connect.
        Dim L As New TcpListener(IPAddress.Loopback, 0)
        L.Start()
        Dim Port = CType(L.LocalEndpoint, IPEndPoint).Port
        L.Stop()
        Return Port
    End Function

    Private Shared Function OpenForm(Of T As Form)() As T
        ' Pumps pending messages so a form that has just been shown is in OpenForms; returns the
        ' newest one of type T, or Nothing when there is none.
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T).LastOrDefault()
    End Function

    ''' <summary>Clicks OK while a timer closes the first modal message box that shows; returns its text.</summary>
    Private Shared Function ClickOK(F As Form) As String
        Dim Message As String = Nothing
        ' A Windows Forms timer ticks on the UI thread, so it still runs while PerformClick blocks
        ' inside a modal box's message loop; closing the box lets PerformClick return.
        Using Tick As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler Tick.Tick, Sub()
                                      Dim Dlg = Application.OpenForms.OfType(Of Form).LastOrDefault(Function(d) d.Visible AndAlso d.Modal)
                                      ' Only the first box is recorded and closed; without any
                                      ' box, Message stays Nothing, which the tests read as a send
                                      ' without errors.
                                      If Dlg Is Nothing OrElse Message IsNot Nothing Then Return
                                      ' The box's text is the Text of all its child controls
                                      ' joined by spaces; under Mono this may be blank, so callers
                                      ' only test it against Nothing.
                                      Message = String.Join(" ", Dlg.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                      Dlg.Close()
                                  End Sub
            Tick.Start()
            Find(Of Button)(F, "BtnOK").PerformClick()
            Application.DoEvents()
            Tick.Stop()
        End Using
        Return Message
    End Function

    ''' <summary>
    ''' A mail server for one test: it takes every message (SMTP: greeting, EHLO, MAIL, RCPT, DATA)
    ''' and keeps its envelope recipients and its text.
    ''' </summary>
    Friend Class SmtpListener
        Implements IDisposable
        Public ReadOnly Messages As New List(Of KeyValuePair(Of List(Of String), String))
        Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)
        Public ReadOnly Port As Integer

        ''' <summary>
        ''' The port is read after Start because with port 0 the system assigns it only then; the
        ''' background thread does not keep the test process alive.
        ''' </summary>
        Public Sub New()
            Listener.Start()
            Port = CType(Listener.LocalEndpoint, IPEndPoint).Port
            Dim T As New Thread(AddressOf Serve) With {.IsBackground = True}
            T.Start()
        End Sub

        ''' <summary>
        ''' Serves one connection at a time: greeting 220, then one command per line until QUIT or
        ''' the client closes the stream (ReadLine returns Nothing).
        ''' </summary>
        Private Sub Serve()
            Try
                Do
                    Using Client = Listener.AcceptTcpClient()
                        Dim S = Client.GetStream()
                        Dim R As New StreamReader(S)
                        Dim W As New StreamWriter(S) With {.AutoFlush = True, .NewLine = vbCrLf}
                        W.WriteLine("220 localhost")
                        Dim Rcpt As New List(Of String)
                        Do
                            Dim Line = R.ReadLine()
                            If Line Is Nothing Then Exit Do
                            Dim Verb = Line.Split(" "c)(0).ToUpperInvariant()
                            Select Case Verb
                                Case "RCPT"
                                    Rcpt.Add(Line.Substring(Line.IndexOf("<") + 1).TrimEnd(">"c))
                                    W.WriteLine("250 OK")
                                Case "DATA"
                                    W.WriteLine("354 go on")
                                    Dim Text As New Text.StringBuilder
                                    ' Message text runs until a line holding only "."; each line
                                    ' is stored with CRLF, so DecodedBody can split headers from
                                    ' the body at the first blank line.
                                    Do
                                        Dim D = R.ReadLine()
                                        If D Is Nothing OrElse D = "." Then Exit Do
                                        Text.Append(D).Append(vbCrLf)
                                    Loop
                                    ' The server thread adds under the list's lock while the test
                                    ' thread reads Messages after the send.
                                    SyncLock Messages
                                        Messages.Add(New KeyValuePair(Of List(Of String), String)(Rcpt, Text.ToString))
                                    End SyncLock
                                    ' A fresh list per message, so a second message on the same
                                    ' connection does not carry the first one's recipients.
                                    Rcpt = New List(Of String)
                                    W.WriteLine("250 queued")
                                Case "QUIT"
                                    W.WriteLine("221 bye")
                                    Exit Do
                                ' EHLO, MAIL and every other command get a bare 250, so the server
                                ' offers no extensions such as authentication.
                                Case Else
                                    W.WriteLine("250 OK")
                            End Select
                        Loop
                    End Using
                Loop
            Catch
                ' Stopped.
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Stopping the listener makes the blocked AcceptTcpClient throw, which the Catch in
            ' Serve ends quietly.
            Listener.Stop()
        End Sub
    End Class

    Private Shared Function Contact(IDPartner As Integer, Address As String, A As Boolean, T As Boolean, O As Boolean) As PartnerContactInfo
        ' A, T and O set the administrative, technical and business roles; the random GUID serves
        ' as the recipient's key in the SortedList.
        Return New PartnerContactInfo With {.GUID = Guid.NewGuid.ToString, .IDPartner = IDPartner, .Content = Address, .IsAdministrative = A, .IsTechnical = T, .IsBussiness = O}
    End Function
#End Region

    <Fact>
    Public Sub NewMessage_IsPrefilledAndSentThroughTheChosenAccount()
        Using Server As New SmtpListener
            ' The extra account points at the listener and the main one at a closed port, so the
            ' mail only arrives if the account chosen in cboFrom is used.
            Dim IDExtra = NewAccount(0, "obchod@firma.cz", Server.Port)
            NewAccount(1, "admin@firma.cz", ClosedPort())
            Dim Attachment = Path.Combine(Path.GetTempPath(), "nabidka-" & Guid.NewGuid.ToString("N") & ".txt")
            File.WriteAllText(Attachment, "nabídka")
            Dim Msg As New EmailMessage(Nothing, "zakaznik@example.cz", "Nabídka", "<p>Dobrý den</p>")
            Msg.RecipientCopy = "kopie@example.cz"
            Msg.Attachments.Add(New AttachmentItem(Attachment))

            Core.NETCore.Communication.Email.Email.GetInterface.ShowNewMessage(Msg)
            Dim F = OpenForm(Of IxleZa.Email.frmSendEmail)()
            Try
                Assert.NotNull(F)
                Assert.Equal("zakaznik@example.cz", Find(Of Control)(F, "txtPrijemce").Text)
                Assert.Equal("Nabídka", Find(Of Control)(F, "txtPredmet").Text)
                Dim Attachments = Find(Of UltraListView)(F, "lstAttachments")
                Assert.Equal(Path.GetFileName(Attachment), Attachments.Items(0).Value)
                ' Senders: the user's own account first, then the additional one.
                Dim From = Find(Of Infragistics.Win.UltraWinEditors.UltraComboEditor)(F, "cboFrom")
                ' The main account (Hlavni=1) comes first even though it was added second.
                Assert.Equal({"admin@firma.cz", "obchod@firma.cz"}, From.Items.Cast(Of Object).Select(Function(i) i.ToString).ToArray)
                From.SelectedIndex = 1
                Assert.Equal(IDExtra, CInt(From.SelectedItem.DataValue))

                Assert.Null(ClickOK(F))
                Assert.False(F.Visible)
                Assert.Single(Server.Messages)
                Dim Sent = Server.Messages(0)
                ' The envelope holds the To address and then the copy address.
                Assert.Equal({"zakaznik@example.cz", "kopie@example.cz"}, Sent.Key.ToArray)
                Assert.Contains("From: obchod@firma.cz", Sent.Value)
                Assert.Contains(Path.GetFileName(Attachment), Sent.Value)
            Finally
                F?.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub NewMessage_StaysOpenWhenTheServerCannotBeReached()
        ' The only account points at a closed port, so the send fails with a message box.
        NewAccount(1, "admin@firma.cz", ClosedPort())
        Core.NETCore.Communication.Email.Email.GetInterface.ShowNewMessage(New EmailMessage(Nothing, "zakaznik@example.cz", "Faktura", "text"))
        Dim F = OpenForm(Of IxleZa.Email.frmSendEmail)()
        Try
            ' A message box tells the user (Mono draws its text, so only its showing is seen).
            Assert.NotNull(ClickOK(F))
            ' Nothing is lost: the form is still open with what was typed.
            Assert.True(F.Visible)
            Assert.Equal("Faktura", Find(Of Control)(F, "txtPredmet").Text)
        Finally
            F.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub NewMessage_WithoutASenderAccountStaysOpen()
        ' The constructor deleted every account of user 1, so there is no sender.
        Core.NETCore.Communication.Email.Email.GetInterface.ShowNewMessage(New EmailMessage(Nothing, "zakaznik@example.cz", "Faktura", "text"))
        Dim F = OpenForm(Of IxleZa.Email.frmSendEmail)()
        Try
            Assert.NotNull(ClickOK(F))
            Assert.True(F.Visible)
        Finally
            F.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MultiMessage_SendsToTheCheckedRolesWithTheirSalutation()
        Using Server As New SmtpListener
            NewAccount(1, "admin@firma.cz", Server.Port)
            Dim IDA = NewPartner("Alfa s.r.o.")
            Dim IDB = NewPartner("Beta a.s.")
            Dim Recipients As New SortedList(Of String, PartnerContactInfo)
            ' C3 holds both the administrative and the business role, so it stays checked when
            ' only the administrative role is left ticked.
            Dim C1 = Contact(IDA, "ucetni@alfa.cz", True, False, False)
            Dim C2 = Contact(IDB, "technik@beta.cz", False, True, False)
            Dim C3 = Contact(IDB, "obchod@beta.cz", True, False, True)
            For Each C In {C1, C2, C3}
                Recipients.Add(C.GUID, C)
            Next
            Dim Before = CInt(Value("SELECT COUNT(*) FROM SYSTEM_Kontakty_CRM_Session WHERE IDKontakt IN (@P0, @P1)", IDA, IDB))

            ' [OSLOVENI] in the body is checked below to be replaced per recipient by its
            ' partner's name.
            Core.NETCore.Communication.Email.Email.GetInterface.ShowNewMessage(New EmailMessage(Nothing, "", "Novinky", "Vážený zákazníku [OSLOVENI]"), Recipients)
            Dim F = OpenForm(Of IxleZa.Email.frmSendMultiEmail)()
            Try
                Assert.NotNull(F)
                Dim List = Find(Of UltraListView)(F, "lstPrijemci")
                Assert.Equal(3, List.CheckedItems.Count)
                ' Filtered on the administrative role alone: a contact stays checked when any ticked role is its own, so the technician drops out.
                Find(Of RadioButton)(F, "OptVybrane").Checked = True
                Find(Of CheckBox)(F, "chkTechnicke").Checked = False
                Find(Of CheckBox)(F, "chkObchodni").Checked = False
                Assert.Equal({"ucetni@alfa.cz", "obchod@beta.cz"}.OrderBy(Function(s) s), List.CheckedItems.Select(Function(i) CStr(i.Value)).OrderBy(Function(s) s))
                ' With the admin copy off, exactly one message per checked recipient goes out: two
                ' in all.
                Find(Of CheckBox)(F, "chkAdminCopy").Checked = False

                Assert.Null(ClickOK(F))
                Assert.False(F.Visible)
                Assert.Equal(2, Server.Messages.Count)
                Dim ToAlfa = Server.Messages.Single(Function(m) m.Key.Contains("ucetni@alfa.cz"))
                Assert.Contains("Alfa s.r.o.", DecodedBody(ToAlfa.Value))
                Dim ToBeta = Server.Messages.Single(Function(m) m.Key.Contains("obchod@beta.cz"))
                Assert.Contains("Beta a.s.", DecodedBody(ToBeta.Value))
                ' Each recipient leaves a CRM session at its partner.
                Assert.Equal(Before + 2, CInt(Value("SELECT COUNT(*) FROM SYSTEM_Kontakty_CRM_Session WHERE IDKontakt IN (@P0, @P1)", IDA, IDB)))
                ' The session's description is "Email :" followed by the subject.
                Assert.Equal("Email :Novinky", CStr(Value("SELECT TOP 1 Popis FROM SYSTEM_Kontakty_CRM_Session WHERE IDKontakt=@P0 ORDER BY ID DESC", IDA)))
            Finally
                F?.Dispose()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub MultiMessage_AdminCopyListsTheRecipients()
        Using Server As New SmtpListener
            NewAccount(1, "admin@firma.cz", Server.Port)
            Dim IDA = NewPartner("Gama v.o.s.")
            Dim Recipients As New SortedList(Of String, PartnerContactInfo)
            Dim C1 = Contact(IDA, "info@gama.cz", False, False, True)
            Recipients.Add(C1.GUID, C1)

            Core.NETCore.Communication.Email.Email.GetInterface.ShowNewMessage(New EmailMessage(Nothing, "", "Akce", "text"), Recipients)
            Dim F = OpenForm(Of IxleZa.Email.frmSendMultiEmail)()
            Try
                ' The user has an own address, so the copy is offered and on.
                Assert.True(Find(Of CheckBox)(F, "chkAdminCopy").Checked)
                Assert.Null(ClickOK(F))
                Assert.Equal(2, Server.Messages.Count)
                Dim Copy = Server.Messages.Single(Function(m) m.Key.Contains("admin@firma.cz"))
                Assert.Contains("info@gama.cz", DecodedBody(Copy.Value))
            Finally
                F?.Dispose()
            End Try
        End Using
    End Sub

    ''' <summary>A send again, after a mistyped address failed and was unchecked, skips the recipients already served.</summary>
    <Fact>
    Public Sub MultiMessage_ASendAgainSkipsTheServedRecipients()
        Using Server As New SmtpListener
            NewAccount(1, "admin@firma.cz", Server.Port)
            Dim IDA = NewPartner("Delta s.r.o.")
            Dim Recipients As New SortedList(Of String, PartnerContactInfo)
            ' "obchod.delta.cz" has no "@", so sending to it fails; SortedList order follows the
            ' random GUIDs, so either contact may come first.
            For Each C In {Contact(IDA, "info@delta.cz", True, False, False), Contact(IDA, "obchod.delta.cz", True, False, False)}
                Recipients.Add(C.GUID, C)
            Next
            Core.NETCore.Communication.Email.Email.GetInterface.ShowNewMessage(New EmailMessage(Nothing, "", "Akce", "text"), Recipients)
            Dim F = OpenForm(Of IxleZa.Email.frmSendMultiEmail)()
            Try
                Find(Of CheckBox)(F, "chkAdminCopy").Checked = False
                Assert.NotNull(ClickOK(F))
                Assert.True(F.Visible)
                Find(Of UltraListView)(F, "lstPrijemci").Items.Cast(Of UltraListViewItem).Single(Function(i) CStr(i.Value) = "obchod.delta.cz").CheckState = CheckState.Unchecked
                Assert.Null(ClickOK(F))
                Assert.False(F.Visible)
                Assert.Single(Server.Messages)
            Finally
                F?.Dispose()
            End Try
        End Using
    End Sub

    ''' <summary>The message's body decoded from its transfer encoding (base64 or quoted-printable).</summary>
    Private Shared Function DecodedBody(Text As String) As String
        ' The split at the first blank line separates the top headers from the body; a message
        ' without a blank line gives an empty body.
        Dim Parts = Text.Split({vbCrLf & vbCrLf}, 2, StringSplitOptions.None)
        Dim Header = Parts(0).ToLowerInvariant, Body = If(Parts.Length > 1, Parts(1), "")
        ' Base64 lines are joined before decoding, and the bytes are read as UTF-8.
        If Header.Contains("base64") Then Return System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(Body.Replace(vbCrLf, "").Trim))
        If Header.Contains("quoted-printable") Then
            ' "=" at the end of a line is a soft break and joins the two lines.
            Body = Body.Replace("=" & vbCrLf, "")
            Dim Bytes As New List(Of Byte)
            Dim i = 0
            While i < Body.Length
                ' "=C3=A1" becomes the bytes C3 and A1, which read as UTF-8 give "á"; an "="
                ' within the last two characters is kept as it stands.
                If Body(i) = "="c AndAlso i + 2 < Body.Length Then
                    Bytes.Add(Convert.ToByte(Body.Substring(i + 1, 2), 16))
                    i += 3
                Else
                    Bytes.AddRange(System.Text.Encoding.UTF8.GetBytes(Body(i)))
                    i += 1
                End If
            End While
            Return System.Text.Encoding.UTF8.GetString(Bytes.ToArray)
        End If
        Return Body
    End Function
End Class
