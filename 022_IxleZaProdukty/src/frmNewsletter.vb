' Builds an HTML newsletter about price promotions and hands it, with the newsletter contact list,
' to the application's email interface. The constructor stores a comma-separated list of promotion
' IDs. Pressing OK runs SendNewsLetter, which reads those promotions from the database. Three
' checkboxes decide whether each promotion's name, description and item list go into the body.
' Contacts are then deduplicated by GUID before the message is shown.
Imports Ixleza.Controls
Imports Core.NETCore.Communication
Imports Core.NETCore.Partneri
Imports Core.NETCore.Communication.Email
Imports Core.Settings
Imports System.Data.SqlClient
Public Class frmNewsletter
    Inherits IForm
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Comma-separated promotion IDs passed to the constructor; SendNewsLetter turns them into the
    ''' SQL IN list.
    ''' </summary>
    Dim iIDs As String

    Public Sub New(ByVal IDs As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        iIDs = IDs
        Nacist()
    End Sub

    Public Sub Nacist()

    End Sub

    Private Sub Ulozit()

    End Sub

    Private Sub SendNewsLetter()
        Dim smtp As SMTPSetting
        Dim partnerList As New SortedList(Of String, PartnerContactInfo)
        Dim message As EmailMessage
        Dim contacts As SortedList(Of String, PartnerContactInfo)
        Dim subject As String = "Newsletter"
        Dim content As String
        Dim akce As String = ""
        Dim sqlcmd As New SqlClient.SqlCommand
        Dim sqlcmd1 As New SqlClient.SqlCommand
        Dim Input As SqlDataReader
        Dim ID_Akce As Integer
        Dim Input1 As SqlDataReader

        Try

            ' Each non-blank piece goes through Val and CLng, so only whole numbers reach the SQL
            ' text. For example, " 12, 7x,," becomes "12" and "7".
            Dim safeIDs As New List(Of String)
            For Each idPart As String In Split(iIDs & "", ",")
                If Trim(idPart) <> "" Then safeIDs.Add(CLng(Val(idPart)).ToString)
            Next

            sqlcmd = New SqlCommand("SELECT ID, Nazev, Popis FROM SKLAD_Produkty_Akce WHERE ID in (" & String.Join(",", safeIDs) & ")", Core.NETCore.Database.Connection)
            Input = sqlcmd.ExecuteReader

            While Input.Read()
                ' Kept for the nested item query below, which filters on this promotion ID.
                ID_Akce = Val(Trim(Input("ID") & ""))
                If chkAddName.Checked Then
                    akce &= "<h2>" + Trim(Input("Nazev") & "") + "</h2>"
                End If
                If chkAddDescription.Checked Then
                    ' CR becomes a line break and LF is dropped, so a CRLF pair yields exactly one
                    ' break.
                    akce &= "<p style='margin:0px 0px 0px 20px'>" + Trim(Input("Popis") & "").Replace(vbCr, "<br />").Replace(vbLf, "") + "</p>"
                End If
                If chkAddItems.Checked Then

                    ' Runs while the outer reader is still open on the same shared connection, so
                    ' that connection must allow a second active reader.
                    sqlcmd1 = New SqlCommand(" SELECT p.Kod_Zbozi, n.Nazev, ap.Cena " & _
                                            " FROM   SKLAD_Produkty_Akce_Polozky ap left join " & _
                                            "        SKLAD_Produkty p on ap.ID_Produkt = p.ID left join  	    SKLAD_CIS_Nazvy n on p.ID_Nazev = n.ID " & _
                                            " WHERE  ID_Akce = " & ID_Akce.ToString, Core.NETCore.Database.Connection)
                    Input1 = sqlcmd1.ExecuteReader
                    akce &= "<dl>"
                    While Input1.Read()
                        ' Each item renders as a term holding its name, followed by definitions
                        ' for product code and price.
                        akce &= "<dt>" + Trim(Input1("Nazev") & "") + "</dt>" & _
                        "<dd>Kód produktu: " + Trim(Input1("Kod_Zbozi") & "") + "</dd>" & _
                        "<dd>Cena: " + Trim(Input1("Cena") & "") + "</dd>"

                    End While
                    akce &= "</dl>"

                    Core.NETCore.Database.Close(Input1, sqlcmd1)


                End If

            End While

            Core.NETCore.Database.Close(Input, sqlcmd)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally

            ' Both commands are closed even when an exception was handled. Execution then
            ' continues, building the message from whatever HTML had accumulated.
            Core.NETCore.Database.Close(sqlcmd)
            Core.NETCore.Database.Close(sqlcmd1)
        End Try

        'Content of email body
        content = "<h1>Právě probíhající cenové akce</h1><div>%AKCE%</div>"
        ' The promotion HTML replaces the %AKCE% placeholder inside the fixed heading and div
        ' template.
        content = content.Replace("%AKCE%", akce)
        message = New EmailMessage(smtp, "", subject, content)

        contacts = Core.NETCore.Partneri.Email.GetNewsletterEmails()
        For Each pc As Core.NETCore.Partneri.PartnerContactInfo In contacts.Values
            ' Only the first contact seen for each GUID is kept, so a partner appearing twice gets
            ' one entry.
            If Not partnerList.ContainsKey(pc.GUID) Then
                partnerList.Add(pc.GUID, pc)
            End If
        Next
        Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
        ' Nothing is sent here; the message and recipient list are handed to the email interface
        ' to display.
        Core.NETCore.Communication.Email.Email.GetInterface.ShowNewMessage(message, partnerList)
    End Sub



    ''' <summary>
    ''' The dialog closes with OK after the newsletter has been handed off.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        SendNewsLetter()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub ChkVraceno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub SetTlacitka()
    End Sub
End Class
