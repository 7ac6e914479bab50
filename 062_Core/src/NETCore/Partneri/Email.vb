Namespace NETCore.Partneri
''' <summary>
''' Emailove adresy partnera ze seznamu jeho kontaktu (SYSTEM_Kontakty_SeznamKontaktu):
''' adresy e-shopu (typ kontaktu 424) a ostatni emailove adresy.
''' </summary>
Public Class Email
    Friend Const TypEshopEmail As Integer = 424

    Public Shared Function GetPartnerEshopEmails(ByVal IDPartner As Integer) As SortedList(Of String, PartnerContactInfo)
        Return Read("TypKontaktuID = @Typ", IDPartner)
    End Function

    Public Shared Function GetPartnerOthersEmails(ByVal IDPartner As Integer) As SortedList(Of String, PartnerContactInfo)
        Return Read("TypKontaktuID <> @Typ AND ObsahKontaktu LIKE '%@%'", IDPartner)
    End Function

    Private Shared Function Read(ByVal Podminka As String, ByVal IDPartner As Integer) As SortedList(Of String, PartnerContactInfo)
        Dim L As New SortedList(Of String, PartnerContactInfo)
        Dim Cmd As New SqlCommand("SELECT ID, ObsahKontaktu FROM SYSTEM_Kontakty_SeznamKontaktu WITH (NOLOCK) WHERE KontaktID = @ID AND " & Podminka & " ORDER BY ID", NETCore.Database.Connection)
        Cmd.Parameters.AddWithValue("@ID", IDPartner)
        Cmd.Parameters.AddWithValue("@Typ", TypEshopEmail)
        Dim R As SqlDataReader = Cmd.ExecuteReader
        Try
            While R.Read
                L.Add(CStr(R("ID")), New PartnerContactInfo With {.GUID = CStr(R("ID")), .IDPartner = IDPartner, .Content = Trim(R("ObsahKontaktu") & "")})
            End While
        Finally
            R.Close()
            NETCore.Database.Close(Cmd)
        End Try
        Return L
    End Function
End Class
End Namespace
