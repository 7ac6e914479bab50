' Reads partner e-mail data: per-document sending settings from the emailing table, and e-mail
' contacts from the partner's contact list. The contacts come through one query helper, Read,
' which takes a WHERE fragment. GetPartnerEshopEmails, GetPartnerOthersEmails and
' GetNewsletterEmails differ only in that fragment and the partner filter.
' UpdatePartnerEmailContacts uses the other-emails list to fill blank recipient fields.
Namespace NETCore.Partneri
''' <summary>
''' Emailove adresy partnera ze seznamu jeho kontaktu (SYSTEM_Kontakty_SeznamKontaktu):
''' adresy e-shopu (typ kontaktu 424) a ostatni emailove adresy.
''' </summary>
Public Class Email
    ''' <summary>Co se posila s jednim druhem dokladu.</summary>
    Public Class DocumentEmailing
        Public Property SendPDF As Boolean
        Public Property SendIxlezaXML As Boolean
        Public Property SendItems As Boolean
        Public Property SendApsi As Boolean
        Public Property ItemsExportType As Exporting.DataExporter.ExportType
        Public Property EmailRecipients As String = ""
    End Class

    ''' <summary>
    ''' Holds one DocumentEmailing per document kind: issued documents read the VD_ column prefix,
    ''' delivery notes DL_.
    ''' </summary>
    Public Class EmailingSettings
        Public ReadOnly Property VydaneDoklady As New DocumentEmailing
        Public ReadOnly Property DodaciListy As New DocumentEmailing
    End Class

    ''' <summary>Nastaveni posilani dokladu partnerovi; bez radku nic se neposila.</summary>
    Public Shared Function GetPartnerEmailingSettings(ByVal IDPartner As Integer) As EmailingSettings
        ' With no row found, both parts keep their defaults: all flags False, no recipients,
        ' export type 0.
        Dim r As New EmailingSettings
        Dim cm As New SqlCommand("SELECT * FROM SYSTEM_KONTAKTY_Emailing WHERE IDKontakt=@ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", IDPartner)
            rd = cm.ExecuteReader
            If rd.Read Then
                For Each p In {Tuple.Create("VD_", r.VydaneDoklady), Tuple.Create("DL_", r.DodaciListy)}
                    ' The value of the text is compared with 1, so NULL, an empty value or any
                    ' other number means False.
                    p.Item2.SendPDF = Val(rd(p.Item1 & "SendPDF") & "") = 1
                    p.Item2.SendIxlezaXML = Val(rd(p.Item1 & "SendIxlezaXML") & "") = 1
                    p.Item2.SendItems = Val(rd(p.Item1 & "SendItems") & "") = 1
                    p.Item2.SendApsi = Val(rd(p.Item1 & "SendApsi") & "") = 1
                    ' NULL becomes 0 through Val before the cast to the enum.
                    p.Item2.ItemsExportType = CType(CInt(Val(rd(p.Item1 & "ItemsExportType") & "")), Exporting.DataExporter.ExportType)
                    p.Item2.EmailRecipients = Trim(rd(p.Item1 & "EmailRecipients") & "")
                Next
            End If
        Finally
            Database.Close(rd, cm)
        End Try
        Return r
    End Function

    Friend Const TypEshopEmail As Integer = 424

    Public Shared Function GetPartnerEshopEmails(ByVal IDPartner As Integer) As SortedList(Of String, PartnerContactInfo)
        Return Read("TypKontaktuID = @Typ", IDPartner)
    End Function

    Public Shared Function GetPartnerOthersEmails(ByVal IDPartner As Integer) As SortedList(Of String, PartnerContactInfo)
        ' Any contact type other than 424 counts when its content contains "@".
        Return Read("TypKontaktuID <> @Typ AND ObsahKontaktu LIKE '%@%'", IDPartner)
    End Function

    Private Shared Function Read(ByVal Podminka As String, ByVal IDPartner As Integer) As SortedList(Of String, PartnerContactInfo)
        Dim L As New SortedList(Of String, PartnerContactInfo)
        ' IDPartner -1: kontakty vsech partneru.
        Dim Cmd As New SqlCommand("SELECT ID, KontaktID, ObsahKontaktu FROM SYSTEM_Kontakty_SeznamKontaktu WITH (NOLOCK) WHERE (@ID = -1 OR KontaktID = @ID) AND " & Podminka & " ORDER BY ID", NETCore.Database.Connection)
        Cmd.Parameters.AddWithValue("@ID", IDPartner)
        Cmd.Parameters.AddWithValue("@Typ", TypEshopEmail)
        Dim R As SqlDataReader = Cmd.ExecuteReader
        Try
            While R.Read
                ' The keys are row IDs as strings, so the SortedList orders them as text and
                ' overrides ORDER BY ID: IDs 9 and 10 come out as "10" then "9".
                L.Add(CStr(R("ID")), New PartnerContactInfo With {.GUID = CStr(R("ID")), .IDPartner = CInt(Val(R("KontaktID") & "")), .Content = Trim(R("ObsahKontaktu") & "")})
            End While
        Finally
            R.Close()
            NETCore.Database.Close(Cmd)
        End Try
        Return L
    End Function
    ''' <summary>
    ''' Doplni emailove adresy partnera (ostatni emaily ze seznamu kontaktu) do prazdnych prijemcu
    ''' posilani dokladu (SYSTEM_KONTAKTY_Emailing VD_/DL_EmailRecipients).
    ''' </summary>
    Public Shared Sub UpdatePartnerEmailContacts(ByVal IDPartner As Integer)
        ' Joins the keys of the other-emails list with ";"; when there are no such contacts,
        ' nothing is updated.
        Dim Adresy As String = String.Join(";", GetPartnerOthersEmails(IDPartner).Keys)
        If Adresy = "" Then Exit Sub
        ' Only blank recipient fields receive the joined text, and fields that already hold a
        ' value are kept. Being an UPDATE, it leaves partners without an emailing row untouched.
        Dim cm As New SqlCommand("UPDATE SYSTEM_KONTAKTY_Emailing SET VD_EmailRecipients=CASE WHEN isnull(VD_EmailRecipients,'')='' THEN @A ELSE VD_EmailRecipients END, " &
                                 "DL_EmailRecipients=CASE WHEN isnull(DL_EmailRecipients,'')='' THEN @A ELSE DL_EmailRecipients END WHERE IDKontakt=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@A", Adresy)
            cm.Parameters.AddWithValue("@ID", IDPartner)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>
    ''' Adresy pro rozesilani novinek a cenovych akci (022 frmNewsletter): emailove adresy e-shopu
    ''' (typ kontaktu 424) vsech partneru, podle ID kontaktu.
    ''' </summary>
    Public Shared Function GetNewsletterEmails() As SortedList(Of String, PartnerContactInfo)
        ' -1 reads every partner. Unlike GetPartnerEshopEmails, it skips e-shop entries that
        ' contain no "@".
        Return Read("TypKontaktuID = @Typ AND ObsahKontaktu LIKE '%@%'", -1)
    End Function
End Class
End Namespace
