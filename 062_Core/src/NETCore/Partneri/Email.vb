Namespace NETCore.Partneri
''' <summary>
''' E-maily partnera: co se mu posila s vydanymi doklady a dodacimi listy (SYSTEM_KONTAKTY_Emailing)
''' a jeho e-mailove kontakty (SYSTEM_Kontakty_SeznamKontaktu).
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

    Public Class EmailingSettings
        Public ReadOnly Property VydaneDoklady As New DocumentEmailing
        Public ReadOnly Property DodaciListy As New DocumentEmailing
    End Class

    ''' <summary>Nastaveni posilani dokladu partnerovi; bez radku nic se neposila.</summary>
    Public Shared Function GetPartnerEmailingSettings(ByVal IDPartner As Integer) As EmailingSettings
        Dim r As New EmailingSettings
        Dim cm As New SqlCommand("SELECT * FROM SYSTEM_KONTAKTY_Emailing WHERE IDKontakt=@ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", IDPartner)
            rd = cm.ExecuteReader
            If rd.Read Then
                For Each p In {Tuple.Create("VD_", r.VydaneDoklady), Tuple.Create("DL_", r.DodaciListy)}
                    p.Item2.SendPDF = Val(rd(p.Item1 & "SendPDF") & "") = 1
                    p.Item2.SendIxlezaXML = Val(rd(p.Item1 & "SendIxlezaXML") & "") = 1
                    p.Item2.SendItems = Val(rd(p.Item1 & "SendItems") & "") = 1
                    p.Item2.SendApsi = Val(rd(p.Item1 & "SendApsi") & "") = 1
                    p.Item2.ItemsExportType = CType(CInt(Val(rd(p.Item1 & "ItemsExportType") & "")), Exporting.DataExporter.ExportType)
                    p.Item2.EmailRecipients = Trim(rd(p.Item1 & "EmailRecipients") & "")
                Next
            End If
        Finally
            Database.Close(rd, cm)
        End Try
        Return r
    End Function

    ''' <summary>E-mailove kontakty partnera (obsah kontaktu s @), podle adresy.</summary>
    Public Shared Function GetPartnerOthersEmails(ByVal IDPartner As Integer) As SortedList(Of String, PartnerContactInfo)
        Dim r As New SortedList(Of String, PartnerContactInfo)
        Dim cm As New SqlCommand("SELECT ID, ObsahKontaktu, TypO, TypA, TypT FROM SYSTEM_Kontakty_SeznamKontaktu WHERE ID_Kontakt=@ID AND ObsahKontaktu LIKE '%@%'", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", IDPartner)
            rd = cm.ExecuteReader
            While rd.Read
                Dim adresa As String = Trim(rd("ObsahKontaktu") & "")
                If r.ContainsKey(adresa) Then Continue While
                r.Add(adresa, New PartnerContactInfo With {.GUID = CStr(rd("ID")), .IDPartner = IDPartner, .Content = adresa,
                      .IsBussiness = Val(rd("TypO") & "") = 1, .IsAdministrative = Val(rd("TypA") & "") = 1, .IsTechnical = Val(rd("TypT") & "") = 1})
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Return r
    End Function

End Class
End Namespace
