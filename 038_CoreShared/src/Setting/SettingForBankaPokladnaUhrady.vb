' Builds a NastaveniBankovnihoUctu for a contact and a currency, using queries on the shared
' Connection. The contact's centre decides where the account comes from. When SamostatnaFirma
' reports False for that centre, the account is read from GLOBAL_BankovniUcty, with the search
' widened in up to three steps. Otherwise it is read from the bank account columns of the centre's
' own row in PROVOZOVNY_CIS_Strediska. One command and one reader variable are reused for every
' query, and each later query replaces CommandText.
Imports Core.Shared.Partneri
Imports System.Data.SqlClient
Imports Core.Shared.WorldRegions
Imports Core.Shared.Strediska
Imports Core.Shared.Setting.Structures

Namespace Setting
''' <summary>
''' Třída slouží jako rozhraní pro čtení globáních nastavení z databáze (Kod vyuzivaji kolem 14ti formularu pro zaúčtování hotovostní platby)
''' </summary>
''' <remarks>Zavedení této třídy a inherritace části původního <see cref="ClsSetting">Setting objektu</see> z důvodu:
''' 1. redundance kodu mezi asi cca 14-ti formulari.
''' 2. potreba rychleho vyhledani v databazi pomoci IL, ktery tvori vyuziti indexu (rychle vyhledani jednoho radku z 10000)</remarks>
Public Class SettingForBankaPokladnaUhrady
#Region "Vlastnosti"
    ''' <summary>
    ''' Nastavení(uctu) pro doplnění bankovniho uctu při tvorbe dokladu. Na vstupu definicni obor, vrací objekt (struktura) s nactenym klicem aktivního rádku
    ''' </summary>
    ''' <param name="MenaUctu">Pozadovaná měna tvořeného dokladu</param>
    ''' <returns>Vrací plně obsazený objekt BankovniUcet</returns>
    Public Shared ReadOnly Property BankovniUcet(idKontakt As Integer, MenaUctu As Integer) As NastaveniBankovnihoUctu
        Get
            ' Every failure goes on to the caller, after the reader and command are closed in
            ' Finally.
            Dim Ucet As New NastaveniBankovnihoUctu
            Dim cmSCL As New SqlCommand
            ' Starts as Nothing so the Finally block can pass it along even when a query fails
            ' before any reader exists.
            Dim dr As SqlDataReader = Nothing
            cmSCL.Connection = Connection

            Try
                Dim IDStrediskoUctu As Integer = Partneri.Partner.IDStredisko(idKontakt)
                ' The contact ID itself is the ID_Provozovna filter in all three account queries.
                Dim IDProvozovnaUctu As Integer = idKontakt

                If Strediska.Stredisko.SamostatnaFirma(IDStrediskoUctu) = False Then
                    ' Blank defaults mean that a search with no matching row still returns a fully
                    ' filled structure, with ID_Mena -1 and TisknoutUcet as the print option.
                    Ucet.NazevBanky = ""
                    Ucet.KodBanky = ""
                    Ucet.ID_Mena = -1
                    Ucet.Mena = ""
                    Ucet.Ucet_Predcisli = ""
                    Ucet.Ucet_Cislo = ""
                    Ucet.Ucet_Kompletni = ""
                    Ucet.VolbyTisku = Enums.VolbyTiskuBankovnihoUctu.TisknoutUcet
                    Ucet.num_BLZ = ""
                    Ucet.num_IBAN = ""
                    Ucet.num_Swift = ""

                    Ucet.JePlatny = False
                    Ucet.JeHlavni = False
                    Ucet.Popis = ""
                    Ucet.SystemoveCisloUctu = ""
                    Ucet.CisloUctuProTisk = ""
                    ' This is the narrowest search: branch, centre and currency. Rows are sorted
                    ' with Je_Hlavni = 1 first and NULL counted as 0, so the single Read below
                    ' takes the main account when there is one.
                    cmSCL.CommandText = "SELECT     * FROM      GLOBAL_BankovniUcty with (nolock) Where     ID_Provozovna=" & IDProvozovnaUctu & " AND           ID_Stredisko=" & IDStrediskoUctu & " AND           ID_Mena=" & MenaUctu & " ORDER BY  Isnull(Je_Hlavni,0) Desc "
                    dr = cmSCL.ExecuteReader
                    If dr.HasRows = False Then
                        ' The reader is closed before the same command runs ExecuteReader again.
                        dr.Close()
                        ' The second search drops the centre filter but keeps the requested
                        ' currency.
                        cmSCL.CommandText = "SELECT     * FROM      GLOBAL_BankovniUcty with (nolock) Where     ID_Provozovna=" & IDProvozovnaUctu & " AND           ID_Mena=" & MenaUctu & " ORDER BY  Isnull(Je_Hlavni,0) Desc "
                        dr = cmSCL.ExecuteReader
                    End If
                    If dr.HasRows = False Then
                        dr.Close()
                        ' The last search drops the requested currency and uses
                        ' SettingForMenaKurz.HlavniObchodniMena instead. The returned ID_Mena can
                        ' then differ from MenaUctu.
                        cmSCL.CommandText = "SELECT     * FROM      GLOBAL_BankovniUcty with (nolock) Where     ID_Provozovna=" & IDProvozovnaUctu & " AND           ID_Mena=" & SettingForMenaKurz.HlavniObchodniMena & " ORDER BY  Isnull(Je_Hlavni,0) Desc "
                        dr = cmSCL.ExecuteReader
                    End If

                    If dr.Read = True Then
                        ' Appending "" turns a DBNull column into an empty string before Trim, so
                        ' NULL columns become "" rather than raising an error.
                        Ucet.NazevBanky = Trim(dr.Item("Banka_Text") & "")
                        Ucet.KodBanky = Trim(dr.Item("CisloUctu_KodBanky") & "")
                        Ucet.Ucet_Predcisli = Trim(dr.Item("CisloUctu_Predcisli") & "")
                        Ucet.Ucet_Cislo = Trim(dr.Item("CisloUctu_Text") & "")
                        If Trim(Ucet.Ucet_Predcisli).Length > 0 Then
                            ' With a prefix the number is written as prefix-number/bank code, for
                            ' example 19, 123456789 and 0100 give "19-123456789/0100". Without a
                            ' prefix the same account gives "123456789/0100".
                            Ucet.Ucet_Kompletni = Trim(Ucet.Ucet_Predcisli & "-" & Ucet.Ucet_Cislo & "/" & Ucet.KodBanky)
                        Else
                            Ucet.Ucet_Kompletni = Trim(Ucet.Ucet_Cislo & "/" & Ucet.KodBanky)
                        End If
                        Ucet.SystemoveCisloUctu = Trim(dr.Item("CisloUctu_System") & "")
                        Ucet.ID_Mena = Val(dr.Item("ID_Mena") & "")
                        Ucet.Mena = Ciselniky.Ciselnik.GetItem(Val(dr.Item("ID_Mena") & ""), Ciselniky.Trida.MENA_Kod)
                        ' Val of an empty or NULL column gives 0, which then falls through the
                        ' print Select Case below.
                        Ucet.VolbyTisku = Val(dr.Item("VolbaTisku") & "")
                        Ucet.num_BLZ = Trim(dr.Item("BLZ") & "")
                        Ucet.num_IBAN = Trim(dr.Item("IBAN") & "")
                        Ucet.num_Swift = Trim(dr.Item("Swift") & "")

                        ' Only a stored 1 sets the flag; NULL, 0 or any other number gives False.
                        ' The same rule applies to Je_Platny.
                        If Val(dr.Item("Je_Hlavni") & "") = 1 Then
                            Ucet.JeHlavni = True
                        Else
                            Ucet.JeHlavni = False
                        End If
                        If Val(dr.Item("Je_Platny") & "") = 1 Then
                            Ucet.JePlatny = True
                        Else
                            Ucet.JePlatny = False
                        End If
                        Ucet.Popis = Trim(dr.Item("Popis") & "")
                        ' A print option other than these two leaves CisloUctuProTisk at the ""
                        ' default set above.
                        Select Case Ucet.VolbyTisku
                            Case Enums.VolbyTiskuBankovnihoUctu.TisknoutUcet
                                Ucet.CisloUctuProTisk = Ucet.Ucet_Kompletni
                            Case Enums.VolbyTiskuBankovnihoUctu.TisknoutIBAN
                                Ucet.CisloUctuProTisk = Ucet.num_IBAN
                        End Select

                    End If
                    dr.Close()
                    ' Leaves the Try so the centre query is skipped; the Finally block still runs.
                    Exit Try
                End If
                ' Used when SamostatnaFirma is True for the centre: the account is the single
                ' ADR_BankUcet text on the centre row, with no bank code or prefix.
                cmSCL.CommandText = "SELECT * FROM PROVOZOVNY_CIS_Strediska with (nolock) where ID=" & IDStrediskoUctu
                dr = cmSCL.ExecuteReader
                If dr.Read = True Then
                    Ucet.NazevBanky = Trim(dr.Item("ADR_BankUcetBanka") & "")
                    Ucet.KodBanky = ""
                    Ucet.Ucet_Predcisli = ""
                    Ucet.Ucet_Cislo = Trim(dr.Item("ADR_BankUcet") & "")
                    Ucet.Ucet_Kompletni = Trim(dr.Item("ADR_BankUcet") & "")
                    Ucet.SystemoveCisloUctu = Trim(dr.Item("ADR_BankUcet") & "")
                    Ucet.CisloUctuProTisk = Ucet.Ucet_Kompletni
                    ' The currency is always Currency.MainCurrency.ID here, whatever MenaUctu was
                    ' asked for, and Mena is left empty.
                    Ucet.ID_Mena = Currency.MainCurrency.ID
                    Ucet.Mena = ""
                    Ucet.JeHlavni = True
                    Ucet.JePlatny = True
                    Ucet.VolbyTisku = Enums.VolbyTiskuBankovnihoUctu.TisknoutUcet
                    Ucet.num_BLZ = ""
                    Ucet.num_IBAN = ""
                    Ucet.num_Swift = ""
                    Ucet.Popis = ""

                End If
                ' If the centre row is missing, Ucet is returned as it was created, without these
                ' assignments.
                dr.Close()
                Exit Try


            Finally
                Database.Close(dr, cmSCL)
            End Try
            Return Ucet
        End Get
    End Property

#End Region

End Class
End Namespace
