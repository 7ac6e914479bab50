' Creates the monthly pay proposal in steps that depend on each other. NavrhnoutVyplatu finds or
' creates the MZDY_Navrhy header and empties an unlocked one. For each qualifying employment it
' then inserts an item row first, because SlozkyOsoby, the rating loop and Detail all write detail
' rows keyed by that item's ID, and it stores the gross pay last. The Databaze helpers build a
' parameterised command with Novy on Database.Connection and pass it to Database.Close in a
' Finally block.
Namespace NETCore.Salaries
''' <summary>
''' Navrh mezd za obdobi (MZDY_Navrhy): jedna polozka na pracovni pomer (MZDY_Navrhy_Polozky) se
''' zakladnim platem a slozkami mzdy (MZDY_Navrhy_Polozky_Detaily) z odmen a pokut, priplatku a
''' srazek a hodnoceni nadrizenym.
''' </summary>
Public Class Salary

    ''' <summary>
    ''' Vytvori navrh mezd za Rok a Mesic. Neuzamceny navrh obdobi se vytvori znovu; uzamceny
    ''' zustane a uzivatel dostane zpravu. Pracovni pomery: aktivni, vznikle do konce mesice a
    ''' nerozvazane pred jeho zacatkem. Slozky:
    ''' odmeny (+) a pokuty (-) s vyplatou v tomto mesici;
    ''' priplatky (+) a srazky (-), jejichz obdobi vyplaty mesic zahrnuje; s PomerovatDny se castka
    ''' pomeri dny trvani pomeru v mesici (PomerovanoDny=1);
    ''' hodnoceni nadrizenym: castka hodnoceni skupiny (Hodnoceni_Castka) krat procenta vysledku.
    ''' Hruby plat je zakladni plat a soucet slozek. Slozky osoby (odmeny, pokuty, priplatky, srazky)
    ''' jdou k jejimu prvnimu pomeru, hodnoceni ke svemu pomeru.
    ''' </summary>
    Public Shared Sub NavrhnoutVyplatu(ByVal Rok As Integer, ByVal Mesic As Integer)
        Dim Od As Date = DateSerial(Rok, Mesic, 1)
        ' Do is the last day of the month: the first day plus one month minus one day, for example
        ' day 30 in a 30-day month.
        Dim [Do] As Date = Od.AddMonths(1).AddDays(-1)

        Dim Navrh As DataTable = Tabulka("SELECT ID, isnull(Uzamceno,0) AS Uzamceno FROM MZDY_Navrhy WHERE Rok=@Rok AND Mesic=@Mesic", "@Rok", Rok, "@Mesic", Mesic)
        Dim IDNavrh As Integer
        If Navrh.Rows.Count > 0 Then
            ' A locked proposal is left untouched and nothing else runs.
            If Val(Navrh.Rows(0)("Uzamceno") & "") = 1 Then
                Ixleza.Controls.UI.MsgboxTranslated("Návrh pro toto období je již vytvořen a uzamčen.", MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If
            IDNavrh = CInt(Navrh.Rows(0)("ID"))
            ' Details are deleted before items because they are found by joining through the
            ' items; removing the items first would leave the details unreachable by this
            ' statement.
            Prikaz("DELETE MZDY_Navrhy_Polozky_Detaily FROM MZDY_Navrhy_Polozky_Detaily JOIN MZDY_Navrhy_Polozky ON MZDY_Navrhy_Polozky_Detaily.ID_Polozka=MZDY_Navrhy_Polozky.ID WHERE MZDY_Navrhy_Polozky.ID_Navrh=@ID", "@ID", IDNavrh)
            Prikaz("DELETE MZDY_Navrhy_Polozky WHERE ID_Navrh=@ID", "@ID", IDNavrh)
            ' The header ID is kept; only its date and author are refreshed.
            Prikaz("UPDATE MZDY_Navrhy SET Datum=getdate(), ID_Uzivatel=@IDUzivatel WHERE ID=@ID", "@IDUzivatel", CurrentConnection.mdCurrent.User.ID, "@ID", IDNavrh)
        Else
            IDNavrh = CInt(Hodnota("INSERT INTO MZDY_Navrhy (Datum, Rok, Mesic, ID_Uzivatel, Uzamceno) VALUES (getdate(), @Rok, @Mesic, @IDUzivatel, 0); SELECT SCOPE_IDENTITY()", "@Rok", Rok, "@Mesic", Mesic, "@IDUzivatel", CurrentConnection.mdCurrent.User.ID))
        End If

        ' An employment qualifies if it overlaps the month at all; ORDER BY ID decides which
        ' employment counts as a person's first.
        Dim Pomery As DataTable = Tabulka("SELECT ID, ID_Zamestnanec, isnull(ZakladniPlat,0) AS ZakladniPlat, Vznik, RozvazaniDen FROM PERSONALISTIKA_PracovniPomer " &
                                          "WHERE Aktivni=1 AND Vznik <= @Do AND (RozvazaniDen IS NULL OR RozvazaniDen >= @Od) ORDER BY ID", "@Do", [Do], "@Od", Od)
        ' Odmeny, pokuty, priplatky a srazky patri osobe: jdou k jejimu prvnimu pomeru.
        Dim Osoby As New HashSet(Of Integer)
        For Each Pomer As DataRow In Pomery.Rows
            Dim IDPomer As Integer = CInt(Pomer("ID"))
            Dim IDOsoba As Integer = CInt(Pomer("ID_Zamestnanec"))
            Dim ZakladniPlat As Double = CDbl(Pomer("ZakladniPlat"))
            ' Dny trvani pomeru v mesici, pro pomerovane slozky.
            Dim Zacatek As Date = If(CDate(Pomer("Vznik")) > Od, CDate(Pomer("Vznik")).Date, Od)
            Dim Konec As Date = If(Not IsDBNull(Pomer("RozvazaniDen")) AndAlso CDate(Pomer("RozvazaniDen")) < [Do], CDate(Pomer("RozvazaniDen")).Date, [Do])
            ' Adding 1 counts both end days: an employment that starts on day 10 of a 30-day month
            ' and is not ended gives 30 - 10 + 1 = 21 days.
            Dim Dny As Integer = CInt((Konec - Zacatek).TotalDays) + 1
            ' The day number of the last day equals the month's length.
            Dim DnuMesice As Integer = [Do].Day

            ' HrubyPlat starts as the base pay and is overwritten at the end with the base plus
            ' all components.
            Dim IDPolozka As Integer = CInt(Hodnota("INSERT INTO MZDY_Navrhy_Polozky (ID_Navrh, ID_Osoba, ID_PracovniPomer, ZakladniPlat, HrubyPlat) VALUES (@ID_Navrh, @ID_Osoba, @ID_PracovniPomer, @ZakladniPlat, @ZakladniPlat); SELECT SCOPE_IDENTITY()",
                                                "@ID_Navrh", IDNavrh, "@ID_Osoba", IDOsoba, "@ID_PracovniPomer", IDPomer, "@ZakladniPlat", ZakladniPlat))
            Dim Soucet As Double = 0
            ' HashSet.Add returns True only for a person's first employment, so later employments
            ' get only base pay and their own ratings, and proration uses the first employment's
            ' days.
            If Osoby.Add(IDOsoba) Then SlozkyOsoby(IDPolozka, IDOsoba, Rok, Mesic, Dny, DnuMesice, Soucet)

            For Each r As DataRow In Tabulka("SELECT V.Hodnoceni, isnull(S.Hodnoceni_Castka,0) AS Hodnoceni_Castka FROM MZDY_Hodnoceni_Vysledky V " &
                                             "JOIN PERSONALISTIKA_PracovniPomer P ON P.ID=V.ID_PracPomer LEFT JOIN MZDY_CIS_Skupiny S ON S.ID=P.ID_MzdovaSkupina " &
                                             "WHERE V.ID_PracPomer=@ID_PracPomer AND V.Rok=@Rok AND V.Mesic=@Mesic", "@ID_PracPomer", IDPomer, "@Rok", Rok, "@Mesic", Mesic).Rows
                Dim Procenta As Double = Val(r("Hodnoceni") & "")
                ' Example: Hodnoceni_Castka 2000 and a result of 75 give 2000 / 100 * 75 =
                ' 1500.00; a missing pay group gives 0 through the LEFT JOIN and isnull.
                Dim Castka As Double = Math.Round(CDbl(r("Hodnoceni_Castka")) / 100 * Procenta, 2)
                Soucet += Castka
                Detail(IDPolozka, False, "Hodnocení nadřízeným", Procenta & " % z " & r("Hodnoceni_Castka"), "", Castka)
            Next

            ' Components may be negative, so the gross pay can fall below the base pay.
            Prikaz("UPDATE MZDY_Navrhy_Polozky SET HrubyPlat=@HrubyPlat WHERE ID=@ID", "@HrubyPlat", ZakladniPlat + Soucet, "@ID", IDPolozka)
        Next
    End Sub

    ''' <summary>
    ''' Slozky osoby za mesic k polozce: odmeny a pokuty, priplatky a srazky (s PomerovatDny
    ''' pomerene Dny/DnuMesice). Pricte je k Soucet.
    ''' </summary>
    Private Shared Sub SlozkyOsoby(ByVal IDPolozka As Integer, ByVal IDOsoba As Integer, ByVal Rok As Integer, ByVal Mesic As Integer, ByVal Dny As Integer, ByVal DnuMesice As Integer, ByRef Soucet As Double)
        ' Year and month packed as Rok*100+Mesic compare in order as integers: month 12 of year Y
        ' gives Y*100+12, which is below Y*100+101 for month 1 of the next year.
        Dim Obdobi As Integer = Rok * 100 + Mesic
        For Each r As DataRow In Tabulka("SELECT OP.ID_Typ, OP.Popis, isnull(OP.Castka,0) AS Castka, Druh.Val_1 AS Druh FROM MZDY_OdmenyPokuty OP LEFT JOIN a_Ciselnik Druh ON Druh.ID=OP.ID_Druh " &
                                         "WHERE OP.ID_Osoba=@ID_Osoba AND OP.Vyplata_Rok=@Rok AND OP.Vyplata_Mesic=@Mesic ORDER BY OP.ID", "@ID_Osoba", IDOsoba, "@Rok", Rok, "@Mesic", Mesic).Rows
            ' ID_Typ 1 is a reward and adds the amount; any other type subtracts it.
            Dim Odmena As Boolean = Val(r("ID_Typ") & "") = 1
            Dim Castka As Double = If(Odmena, 1, -1) * CDbl(r("Castka"))
            Soucet += Castka
            Detail(IDPolozka, False, Nazev(If(Odmena, "Odměna", "Pokuta"), r("Druh") & ""), r("Popis") & "", "", Castka)
        Next

        ' Matches entries whose first payout period is not after this month and whose last payout
        ' period is not before it, or which run indefinitely.
        For Each r As DataRow In Tabulka("SELECT PS.ID_Typ, PS.Popis, isnull(PS.Castka,0) AS Castka, isnull(PS.PomerovatDny,0) AS PomerovatDny, PS.Prvni_Vyplata_Mesic, PS.Prvni_Vyplata_Rok, " &
                                         "PS.Posledni_Vyplata_Mesic, PS.Posledni_Vyplata_Rok, isnull(PS.DobaNeurcita,0) AS DobaNeurcita, Druh.Val_1 AS Druh " &
                                         "FROM MZDY_PriplatkySrazky PS LEFT JOIN a_Ciselnik Druh ON Druh.ID=PS.ID_Druh " &
                                         "WHERE PS.ID_Osoba=@ID_Osoba AND PS.Prvni_Vyplata_Rok*100+PS.Prvni_Vyplata_Mesic <= @Obdobi " &
                                         "AND (PS.DobaNeurcita=1 OR PS.Posledni_Vyplata_Rok*100+PS.Posledni_Vyplata_Mesic >= @Obdobi) ORDER BY PS.ID", "@ID_Osoba", IDOsoba, "@Obdobi", Obdobi).Rows
            ' ID_Typ 2 is a surcharge and adds the amount; any other type is a deduction.
            Dim Priplatek As Boolean = Val(r("ID_Typ") & "") = 2
            Dim Pomerovat As Boolean = Val(r("PomerovatDny") & "") = 1
            Dim Castka As Double = If(Priplatek, 1, -1) * CDbl(r("Castka"))
            Dim Podminky As String = "Od " & r("Prvni_Vyplata_Mesic") & "/" & r("Prvni_Vyplata_Rok") & If(Val(r("DobaNeurcita") & "") = 1, "", " do " & r("Posledni_Vyplata_Mesic") & "/" & r("Posledni_Vyplata_Rok"))
            If Pomerovat Then
                ' Example: a surcharge of 3000 over 21 of 30 days gives 3000 * 21 / 30 = 2100.00;
                ' a deduction of 600 over the same days gives -420.00.
                Castka = Math.Round(Castka * Dny / DnuMesice, 2)
                Podminky &= ", poměrováno dny " & Dny & "/" & DnuMesice
            End If
            Soucet += Castka
            Detail(IDPolozka, Pomerovat, Nazev(If(Priplatek, "Příplatek", "Srážka"), r("Druh") & ""), r("Popis") & "", Podminky, Castka)
        Next
    End Sub

    Private Shared Function Nazev(ByVal Typ As String, ByVal Druh As String) As String
        ' A blank kind leaves just the type, such as Pokuta; otherwise the result is the type, a
        ' dash and the kind.
        Return If(Trim(Druh) = "", Typ, Typ & " - " & Trim(Druh))
    End Function

    Private Shared Sub Detail(ByVal IDPolozka As Integer, ByVal Pomerovano As Boolean, ByVal Nazev As String, ByVal Popis As String, ByVal Podminky As String, ByVal Castka As Double)
        Prikaz("INSERT INTO MZDY_Navrhy_Polozky_Detaily (ID_Polozka, PomerovanoDny, Nazev, Popis, Podminky, Castka) VALUES (@ID_Polozka, @PomerovanoDny, @Nazev, @Popis, @Podminky, @Castka)",
               "@ID_Polozka", IDPolozka, "@PomerovanoDny", If(Pomerovano, 1, 0), "@Nazev", Nazev, "@Popis", Popis, "@Podminky", Podminky, "@Castka", Castka)
    End Sub

#Region "Databaze"
    Private Shared Function Novy(ByVal Sql As String, ByVal Parametry() As Object) As SqlCommand
        Dim cm As New SqlCommand(Sql, Database.Connection)
        ' Parametry alternates names and values; the loop stops at Length - 2, so a trailing name
        ' without a value is ignored, and Nothing values are sent as DBNull.
        For i As Integer = 0 To Parametry.Length - 2 Step 2
            cm.Parameters.AddWithValue(CStr(Parametry(i)), If(Parametry(i + 1), DBNull.Value))
        Next
        Return cm
    End Function

    Private Shared Sub Prikaz(ByVal Sql As String, ByVal ParamArray Parametry() As Object)
        Dim cm As SqlCommand = Novy(Sql, Parametry)
        Try
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    Private Shared Function Hodnota(ByVal Sql As String, ByVal ParamArray Parametry() As Object) As Object
        Dim cm As SqlCommand = Novy(Sql, Parametry)
        Try
            Return cm.ExecuteScalar
        Finally
            Database.Close(cm)
        End Try
    End Function

    Private Shared Function Tabulka(ByVal Sql As String, ByVal ParamArray Parametry() As Object) As DataTable
        Dim cm As SqlCommand = Novy(Sql, Parametry)
        Dim t As New DataTable
        Try
            ' Load reads the whole reader into the table before Database.Close runs.
            t.Load(cm.ExecuteReader)
        Finally
            Database.Close(cm)
        End Try
        Return t
    End Function
#End Region

End Class
End Namespace
