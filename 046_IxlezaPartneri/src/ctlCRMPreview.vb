''' <summary>
''' Shows one CRM session record. Init either shows a "no info" label or the content panel, and only
''' for a positive ID does InitInternal read the session row into the labels. InitInternal also
''' chooses whether the description appears in the web browser or as plain text, and sets
''' iIDPartner, which decides whether the turnover trend control is loaded and shown. PerformZoom
''' and the DocumentCompleted handler then work on the embedded browser once content is in it.
''' </summary>
Public Class ctlCRMPreview
    Inherits System.Windows.Forms.UserControl

    Dim iID As Integer = -1
    ''' <summary>
    ''' Set only when a session row is read; a value above zero makes InitInternal load and show the
    ''' turnover trend.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    Dim InitialZoom As Integer = 100
    Public Enum Exec As Integer
        OLECMDID_OPTICAL_ZOOM = 63
    End Enum

    Private Enum execOpt
        OLECMDEXECOPT_DODEFAULT = 0
        OLECMDEXECOPT_PROMPTUSER = 1
        OLECMDEXECOPT_DONTPROMPTUSER = 2
        OLECMDEXECOPT_SHOWHELP = 3
    End Enum

    Public Sub Init(ByVal ID As Integer)
        iID = ID
        ' Zero and negative IDs show the no-info label without querying the database.
        If iID > 0 Then
            InitInternal()
            lblNoInfo.Visible = False
            pnContent.Visible = True
        Else
            lblNoInfo.Visible = True
            pnContent.Visible = False
        End If
    End Sub

    Private Sub InitInternal()
        Dim Reader As SqlClient.SqlDataReader = Nothing
        Try
            Dim Cmd As New SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty_CRM_Session WHERE ID=" & iID, Core.NETCore.Database.Connection)
            Reader = Cmd.ExecuteReader
            If Reader.Read Then
                ' Appending "" turns a DBNull into an empty string, so Val gives 0 and the trend
                ' control stays hidden.
                iIDPartner = Val(Reader("IDKontakt") & "")
                lblPartner.Text = Core.NETCore.Partneri.Partner.Nazev(Val(Reader("IDKontakt") & ""))
                lblID.Text = Format(iID, "#000000")
                lblDatum.Text = Format(Reader("Datum"), "dd.MM.yyyy HH:mm")
                lblSupervisor.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(Reader("IDUzivatel") & ""), "")
                lblSubject.Text = Trim(Reader("Duvod") & "")
                ' The description goes to the browser only when it contains both "W3C" and "HTML";
                ' any other text shows in the label.
                If Trim(Reader("Popis") & "").Contains("W3C") And Trim(Reader("Popis") & "").Contains("HTML") Then
                    WebBrowser1.DocumentText = Trim(Reader("Popis") & "")
                    WebBrowser1.Visible = True
                    lblContent.Visible = False
                Else
                    lblContent.Text = Trim(Reader("Popis") & "")
                    WebBrowser1.Visible = False
                    lblContent.Visible = True
                End If


                lblType.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Val(Reader("IDTypCRMKontakt") & ""), 1)

            End If
            ' This closes the reader on success; the Catch block closes it when an exception is
            ' thrown first.
            Core.NETCore.Database.Close(Reader, Cmd)

            If iIDPartner > 0 Then
                CtlCustomerTurnoverTrend1.Nacist(iIDPartner)
                CtlCustomerTurnoverTrend1.Visible = True
            Else
                CtlCustomerTurnoverTrend1.Visible = False
            End If

        Catch ex As Exception
            If Reader IsNot Nothing AndAlso Not Reader.IsClosed Then Reader.Close()
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub


    Public Sub PerformZoom(ByVal Value As Integer)
        Try
            Dim objActiveX = Nothing
            Dim v
            v = Me.WebBrowser1.ActiveXInstance
            ' Late-bound call on the browser's ActiveX object passes Value as the zoom input; any
            ' failure is shown in a message box.
            v.ExecWB(Exec.OLECMDID_OPTICAL_ZOOM, _
                         execOpt.OLECMDEXECOPT_PROMPTUSER, Value, IntPtr.Zero)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted


        ' The browser grows to the document's full scroll height and loses its scroll bars, so the
        ' whole page shows without inner scrolling.
        WebBrowser1.Height = WebBrowser1.Document.Body.ScrollRectangle.Height
        WebBrowser1.ScrollBarsEnabled = False
    End Sub
End Class
