' Builds address records for the company's registered office and for its branches from the
' database. AdresaSidla reads the single GLOBAL_SidloFirmy row with ID 1 into a new Adresa.
' AdresaProvozovny starts from that head-office record and replaces only the address and contact
' fields, and only when the PROVOZOVNY row's ADR_JakoSidlo flag is 0. So the name, ICO, DIC, VAT
' payer flag and register marks of a branch always come from the head office. Each getter runs its
' query on the shared Database.Connection and hands the command to Database.Close.
Imports InterfaceDefinition

Namespace Sidla
Public Class Sidlo
    ''' <summary>
    ''' Every read of this property runs the query again and builds a new Adresa, so each caller
    ''' gets its own instance.
    ''' </summary>
    Public Shared ReadOnly Property AdresaSidla() As RALMETECPartners.Adresa
        Get
            Dim retAdr As New RALMETECPartners.Adresa
            Dim rd As SqlClient.SqlDataReader = Nothing
            Dim cmd As New SqlClient.SqlCommand
            Try
                With retAdr
                    cmd = New SqlClient.SqlCommand

                    ' The row with ID 1 is the only one read, so a missing row sends the getter to
                    ' the Else branch below.
                    cmd = New SqlClient.SqlCommand("SELECT * FROM GLOBAL_SidloFirmy with (nolock) WHERE ID=1 ", Database.Connection)
                    rd = cmd.ExecuteReader
                    If rd.Read Then
                        ' Concatenating with "" turns a DBNull column into an empty string before
                        ' Trim, so NULL text columns end up as "".
                        .Nazev = Trim(rd.Item("ADR_Nazev") & "")
                        .AdrUlice = Trim(rd.Item("ADR_Ulice") & "")
                        .AdrMesto = Trim(rd.Item("ADR_Mesto") & "")
                        .AdrPSC = Trim(rd.Item("ADR_PSC") & "")
                        .AdrOkres = Trim(rd.Item("ADR_Okres") & "")
                        .AdrKraj = Trim(rd.Item("ADR_Kraj") & "")
                        .AdrStat = Trim(rd.Item("ADR_Stat") & "")
                        ' Val turns a NULL or non-numeric ADR_IDStat into 0 before the Country
                        ' lookup.
                        .AdrStatZkratka = Country.Country(Val(rd.Item("ADR_IDStat") & "")).CountryName
                        ' DBNull.ToString returns an empty string, so a NULL phone also ends up as
                        ' "".
                        .AdrTelefon = rd.Item("ADR_Telefon").ToString.Trim()
                        .AdrTelefon2 = rd.Item("ADR_Telefon2").ToString.Trim()
                        ' An empty second phone falls back to the first. For example, ADR_Telefon
                        ' "123" with ADR_Telefon2 NULL gives "123" in both fields; the fax and
                        ' e-mail pairs below follow the same rule.
                        If .AdrTelefon2.Length = 0 Then .AdrTelefon2 = .AdrTelefon
                        .AdrFax = rd.Item("ADR_Fax").ToString.Trim()
                        .AdrFax2 = rd.Item("ADR_Fax2").ToString.Trim()
                        If .AdrFax2.Length = 0 Then .AdrFax2 = .AdrFax
                        .AdrMobil = Trim(rd.Item("ADR_Mobil") & "")
                        .AdrEmail = rd.Item("ADR_Email").ToString.Trim()
                        .AdrEmail2 = rd.Item("ADR_Email2").ToString.Trim()
                        If .AdrEmail2.Length = 0 Then .AdrEmail2 = .AdrEmail
                        .AdrWww = Trim(rd.Item("ADR_Www") & "")
                        .AdrIDStat = Val(rd.Item("ADR_IDStat") & "")
                        .ICO = Trim(rd.Item("ICO") & "")
                        .DIC = Trim(rd.Item("DIC") & "")
                        .DIC2 = Trim(rd.Item("ICDPH") & "")
                        ' Only a numeric value of exactly 1 marks a VAT payer; NULL, 0 or 2 all
                        ' give False.
                        If Val(rd.Item("PlatceDPH") & "") = 1 Then
                            .PlatceDPH = True
                        Else
                            .PlatceDPH = False
                        End If
                        .SpisZnacka1 = Trim(rd.Item("SpisovaZnacka1") & "")
                        .SpisZnacka2 = Trim(rd.Item("SpisovaZnacka2") & "")
                        .SpisZnacka3 = Trim(rd.Item("SpisovaZnacka3") & "")
                        .SpisZnacka4 = Trim(rd.Item("SpisovaZnacka4") & "")
                        ' The four parts are joined with single spaces even when some are empty.
                        ' For example, "A", "B", "", "" gives "A B" followed by two trailing
                        ' spaces.
                        .SpisZnacka = .SpisZnacka1 & " " & .SpisZnacka2 & " " & .SpisZnacka3 & " " & .SpisZnacka4
                    Else
                        ' With no office row, the listed fields are blanked and AdrIDStat becomes
                        ' -1. Fields not listed here keep whatever a new Adresa starts with.
                        .Nazev = ""
                        .AdrUlice = ""
                        .AdrMesto = ""
                        .AdrPSC = ""
                        .AdrOkres = ""
                        .AdrKraj = ""
                        .AdrStat = ""
                        .AdrTelefon = ""
                        .AdrFax = ""
                        .AdrMobil = ""
                        .AdrEmail = ""
                        .AdrWww = ""
                        .AdrIDStat = -1
                        .ICO = ""
                        .DIC = ""
                        .DIC2 = ""
                        .PlatceDPH = False
                        .SpisZnacka1 = ""
                        .SpisZnacka2 = ""
                        .SpisZnacka3 = ""
                        .SpisZnacka4 = ""
                    End If
                End With
            Finally
                ' Runs on success and on exception, so the reader and command are handed back even
                ' when reading a column fails.
                Database.Close(rd, cmd)
            End Try
            Return retAdr
        End Get
    End Property

    ''' <summary>
    ''' The isnull in the query makes a NULL flag count as 1 (same address as head office). A
    ''' missing branch row makes ExecuteScalar return Nothing, which becomes "" and then Val 0, so
    ''' the result is False.
    ''' </summary>
    Public Shared ReadOnly Property AdresaProvozovnyStejnaJakoSidlo(ByVal IDProvozovna As Integer) As Boolean
        Get
            Dim cmd As New SqlClient.SqlCommand
            Dim res As Boolean

            cmd = New SqlClient.SqlCommand("SELECT isnull(ADR_JakoSidlo,1) as ADR_JakoSidlo FROM PROVOZOVNY with (nolock) WHERE ID=" & IDProvozovna, Database.Connection)
            res = Val(cmd.ExecuteScalar & "") <> 0
            If res Then
                res = True
            Else
                res = False
            End If
            Database.Close(cmd)
            Return res
        End Get
    End Property

    ''' <summary>
    ''' An ID below 1 returns the head-office address unchanged without touching PROVOZOVNY.
    ''' </summary>
    Public Shared ReadOnly Property AdresaProvozovny(ByVal ID As Integer) As RALMETECPartners.Adresa
        Get
            Dim retAdr As New RALMETECPartners.Adresa
            Dim rd As SqlClient.SqlDataReader = Nothing
            Dim cmd As New SqlClient.SqlCommand
            Try
                If ID < 1 Then
                    retAdr = AdresaSidla()

                    Return retAdr
                Else
                    ' Starting from the head-office record is what makes the non-address fields
                    ' carry over to the branch.
                    retAdr = AdresaSidla()
                End If

                With retAdr
                    cmd = New SqlClient.SqlCommand

                    cmd = New SqlClient.SqlCommand("SELECT * FROM PROVOZOVNY with (nolock) WHERE ID=" & ID, Database.Connection)
                    rd = cmd.ExecuteReader
                    If rd.Read Then
                        ' Val of a NULL flag is also 0, so a NULL takes this branch as well.
                        ' Telefon2, Fax2 and Email2 are not assigned here and keep the head-office
                        ' values.
                        If Val(rd.Item("ADR_JakoSidlo") & "") = 0 Then
                            .AdrUlice = Trim(rd.Item("ADR_Ulice") & "")
                            .AdrMesto = Trim(rd.Item("ADR_Mesto") & "")
                            .AdrPSC = Trim(rd.Item("ADR_PSC") & "")
                            .AdrOkres = Trim(rd.Item("ADR_Okres") & "")
                            .AdrKraj = Trim(rd.Item("ADR_Kraj") & "")
                            .AdrStat = Trim(rd.Item("ADR_Stat") & "")
                            .AdrStatZkratka = Country.Country(Val(rd.Item("ADR_IDStat") & "")).CountryName
                            .AdrTelefon = Trim(rd.Item("ADR_Telefon") & "")
                            .AdrFax = Trim(rd.Item("ADR_Fax") & "")
                            .AdrMobil = Trim(rd.Item("ADR_Mobil") & "")
                            .AdrEmail = Trim(rd.Item("ADR_Email") & "")
                            .AdrWww = Trim(rd.Item("ADR_Www") & "")
                            .AdrIDStat = Val(rd.Item("ADR_IDStat") & "")
                        End If
                    Else
                        ' For an unknown branch ID the address and contact fields are blanked, but
                        ' the company identity fields stay as copied from the head office.
                        .AdrUlice = ""
                        .AdrMesto = ""
                        .AdrPSC = ""
                        .AdrOkres = ""
                        .AdrKraj = ""
                        .AdrStatZkratka = ""
                        .AdrStat = ""
                        .AdrTelefon = ""
                        .AdrFax = ""
                        .AdrMobil = ""
                        .AdrEmail = ""
                        .AdrWww = ""
                        .AdrIDStat = -1
                    End If
                End With
            Finally
                ' Runs before the Return below and also when an exception leaves the getter.
                Database.Close(rd, cmd)
            End Try
            Return retAdr
        End Get
    End Property


End Class
End Namespace
