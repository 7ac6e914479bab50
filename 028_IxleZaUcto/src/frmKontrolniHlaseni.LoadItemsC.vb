' Builds the section 9 summary row of a control statement and fills the header combo boxes.
' LoadItemsC runs a series of SQL aggregate queries over the statement's items in sections 1, 2
' and 4 to 8, each joined to per-document VAT data. It collects the results in local Doubles and
' then either inserts a new section 9 row or updates the existing one. Several totals can be
' replaced by values typed into the form's manual fields, which are read while the query results
' are consumed. The FillListOf methods each clear a combo, load code and description pairs from a
' table or a fixed list, and preselect an item by its code.
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports Core
Imports Core.NETCore.Database

Partial Public Class frmKontrolniHlaseni
    Inherits IForm

    ''' <summary>
    ''' Rucni chooses the write: 0 inserts a new section 9 row for IDKh, and any other value updates
    ''' the existing section 9 row and also stores the manual values. Every query reads IDKh, so it
    ''' must be set before the call. The fields nmZaklady_Dane_A4_A5_ZSRucni, A4_A5_SSRucni,
    ''' B2_B3_ZSRucni and B2_B3_SSRucni must hold text CDbl can convert whenever they are read, or
    ''' the call throws before anything is written.
    ''' </summary>
    Private Sub LoadItemsC(ByVal Rucni As Integer)
        Dim SumaC21 As Double = 0.0

        Dim SumaC20 As Double = 0.0

        Dim SumaC20S As Double = 0.0
        ' The Rucni variables hold manual values taken from the form; only the UPDATE branch
        ' writes them.
        Dim SumaC20RucniS As Double = 0.0
        Dim SumaC20RucniZ As Double = 0.0

        Dim SumaC22S As Double = 0.0
        Dim SumaC22Rucni As Double = 0.0

        Dim SumaC23 As Double = 0.0
        Dim SumaC23D As Double = 0.0
        Dim SumaC23DS As Double = 0.0

        Dim CMD2 As New SqlClient.SqlCommand
        CMD2.Connection = NETCore.Database.Connection()
        Dim CMD As New SqlClient.SqlCommand
        CMD.Connection = NETCore.Database.Connection()

        Dim _Read As SqlClient.SqlDataReader

        ' The base at every rate is the discounted line total, which is net of VAT. Only items
        ' not marked deleted are included.
        CMD.CommandText = "select kh.ID_Sekce,(isnull(sum(DPH0.Zaklad),0) + isnull(sum(DPH10.Zaklad),0) + isnull(sum(DPH15.Zaklad),0) + isnull(sum(DPH21.Zaklad),0)) as Suma from UCTO_Kontrolni_Hlaseni_Polozka kh join Doklady d on d.ID = kh.ID_Dokladu left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan  from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad ) DPH21 on d.ID = DPH21.ID_Doklad left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad ) DPH15 on d.ID = DPH15.ID_Doklad left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad ) DPH10 on d.ID = DPH10.ID_Doklad left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as Zaklad, ((sum(Cena_Celkem_PoSleve) / 100) * 21) as Dan from DOKLADY_Polozky where DPHSazba = 0 group by id_doklad ) DPH0 on d.ID = DPH0.ID_Doklad where isnull(kh.IsSmazano,0) = 0 and kh.ID_Kontrolni_Hlaseni = " & IDKh & " and kh.ID_Sekce = " & 2 & " group by kh.ID_Sekce "
        _Read = CMD.ExecuteReader()
        ' The query groups by the single section, so it yields one row or none; with no section 2
        ' items SumaC21 stays 0. Example: one document with 21% lines summing 1000 and 0% lines
        ' summing 200 gives Suma 1200.
        While _Read.Read
            SumaC21 = _Read("Suma")
        End While
        ' Each reader is closed before CMD runs its next query, because the same command and
        ' connection are reused for every statement.
        _Read.Close()
        ' Sections 4 and 5 take their bases from the per-rate rows of DOKLADY_DPH instead of the
        ' item lines. Suma is the 21% base and SumaS is the 10% and 15% bases together.
        CMD.CommandText = "select kh.ID_Sekce, sum(isnull(DPH21.Zaklad,0)) as Suma,(sum(isnull(DPH15.Zaklad,0)) + sum(isnull(DPH10.Zaklad,0))) as SumaS from UCTO_Kontrolni_Hlaseni_Polozka kh join Doklady d on d.ID = kh.ID_Dokladu left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad where kh.ID_Kontrolni_Hlaseni = " & IDKh & " And kh.ID_Sekce = " & 4 & " group by kh.ID_Sekce "
        _Read = CMD.ExecuteReader()
        While _Read.Read
            ' A nonzero manual field overrides the computed total: the query value is ignored, the
            ' typed value goes to the Rucni variable and the computed variable stays 0. Example:
            ' ZSRucni holds 5000, so SumaC20RucniZ = 5000 and SumaC20 = 0. The fields are read
            ' only inside this loop, so they are picked up only when section 4 returns a row.
            If CDbl(Me.nmZaklady_Dane_A4_A5_ZSRucni.Text) = 0 Then
                SumaC20 = _Read("Suma")
            Else
                SumaC20RucniZ = CDbl(Me.nmZaklady_Dane_A4_A5_ZSRucni.Text)
            End If
            If CDbl(Me.nmZaklady_Dane_A4_A5_SSRucni.Text) = 0 Then
                SumaC20S = _Read("SumaS")
            Else
                SumaC20RucniS = CDbl(Me.nmZaklady_Dane_A4_A5_SSRucni.Text)
            End If
        End While
        _Read.Close()
        CMD.CommandText = "select kh.ID_Sekce, sum(isnull(DPH21.Zaklad,0)) as Suma, (sum(isnull(DPH15.Zaklad,0)) + sum(isnull(DPH10.Zaklad,0))) as SumaS from UCTO_Kontrolni_Hlaseni_Polozka kh join doklady d on d.ID = kh.ID_Dokladu left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad where kh.ID_Kontrolni_Hlaseni = " & IDKh & " And kh.ID_Sekce = " & 5 & " group by kh.ID_Sekce "
        _Read = CMD.ExecuteReader()
        While _Read.Read
            If CDbl(Me.nmZaklady_Dane_A4_A5_ZSRucni.Text) = 0 Then
                ' Section 5 is added onto the section 4 totals only while the matching manual
                ' field is 0, so the computed figure covers both sections.
                SumaC20 += _Read("Suma")
            End If
            If CDbl(Me.nmZaklady_Dane_A4_A5_SSRucni.Text) = 0 Then
                SumaC20S += _Read("SumaS")
            End If
        End While
        _Read.Close()
        Dim C22Suma As Double = 0.0
        Dim _21Suma As Double = 0.0

        'Sazba 21%

        CMD.CommandText = "select  kh.ID_Sekce, sum(isnull(DPH21.zaklad,0)) as Suma from UCTO_Kontrolni_Hlaseni_Polozka kh join Doklady d on d.ID = kh.ID_Dokladu left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad ) DPH21 on d.ID = DPH21.ID_Doklad where kh.ID_Kontrolni_Hlaseni = " & IDKh & " and kh.ID_Sekce = " & 7 & " group by kh.ID_Sekce"
        _Read = CMD.ExecuteReader()
        While _Read.Read
            ' The same override rule as for A4/A5 applies here against the B2/B3 standard-rate
            ' field; a nonzero value leaves C22Suma at 0 and goes to _21Suma.
            If CDbl(Me.nmZaklady_Dane_B2_B3_ZSRucni.Text) = 0 Then
                C22Suma = _Read("Suma")
            Else
                _21Suma = CDbl(Me.nmZaklady_Dane_B2_B3_ZSRucni.Text)
            End If
        End While
        _Read.Close()

        ' Section 8 is first expanded to one row per item with its document's 21% base. Grouping
        ' by the constant sazba then makes the outer query return a single summed row.
        CMD.CommandText = " select sum(Zaklad21) as Suma from ( " &
          "select '21' as sazba, isnull(DPH21.Zaklad,0) as Zaklad21 " &
          "from UCTO_Kontrolni_Hlaseni_Polozka kh join doklady d on d.ID = kh.ID_Dokladu " &
          "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad " &
          "from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad) DPH21 " &
          "on d.ID = DPH21.ID_Doklad where kh.ID_Kontrolni_Hlaseni = " & IDKh & " And kh.ID_Sekce = " & 8 & " " &
          ") p group by sazba "
        _Read = CMD.ExecuteReader()
        While _Read.Read
            If CDbl(Me.nmZaklady_Dane_B2_B3_ZSRucni.Text) = 0 Then
                C22Suma += _Read("Suma")
            End If
        End While
        _Read.Close()
        '/Sazba 15%  
        CMD.CommandText = "select  kh.ID_Sekce, (sum(isnull(DPH10.Zaklad,0)) + sum(isnull(DPH15.Zaklad,0))) as Suma from UCTO_Kontrolni_Hlaseni_Polozka kh join Doklady d on d.ID = kh.ID_Dokladu left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad ) DPH15 on d.ID = DPH15.ID_Doklad left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad ) DPH10 on d.ID = DPH10.ID_Doklad where kh.ID_Kontrolni_Hlaseni = " & IDKh & " and kh.ID_Sekce = " & 7 & " group by kh.ID_Sekce"
        _Read = CMD.ExecuteReader()
        While _Read.Read
            If CDbl(Me.nmZaklady_Dane_B2_B3_SSRucni.Text) = 0 Then
                SumaC22S = _Read("Suma")
            Else
                SumaC22Rucni = CDbl(Me.nmZaklady_Dane_B2_B3_SSRucni.Text)
            End If
        End While
        _Read.Close()

        ' Section 8 reduced rates are read in two queries, 10% here and 15% below. Both are added
        ' to SumaC22S when the manual field is 0.
        CMD.CommandText = " select sum(Zaklad10) as Suma from ( " &
          "select '10' as sazba, isnull(DPH10.Zaklad,0) as Zaklad10 " &
          "from UCTO_Kontrolni_Hlaseni_Polozka kh join doklady d on d.ID = kh.ID_Dokladu " &
          "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, " &
          "sum(Cena_Celkem_DPH) as dan, " &
          "sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph " &
          "from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad) DPH10 on d.ID = DPH10.ID_Doklad " &
          "where kh.ID_Kontrolni_Hlaseni = " & IDKh & " And kh.ID_Sekce = " & 8 &
          ") p group by sazba "

        _Read = CMD.ExecuteReader()
        While _Read.Read
            If CDbl(Me.nmZaklady_Dane_B2_B3_SSRucni.Text) = 0 Then
                SumaC22S += _Read("Suma")
            End If
        End While
        _Read.Close()

        CMD.CommandText = "select sum(Zaklad15) as Suma from ( select '15' as sazba, isnull(DPH15.Zaklad,0) as Zaklad15, isnull(DPH15.dan,0) as Dan15 from UCTO_Kontrolni_Hlaseni_Polozka kh join doklady d on d.ID = kh.ID_Dokladu left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan, sum(Cena_Celkem_PoSleve) + sum(Cena_Celkem_DPH) as CelekmsDph from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad) DPH15 on d.ID = DPH15.ID_Doklad where kh.ID_Kontrolni_Hlaseni = " & IDKh & " And kh.ID_Sekce = " & 8 & ") p group by sazba "
        _Read = CMD.ExecuteReader()
        While _Read.Read
            If CDbl(Me.nmZaklady_Dane_B2_B3_SSRucni.Text) = 0 Then
                SumaC22S += _Read("Suma")
            End If
        End While
        _Read.Close()
        ' Section 1 sums the SDani column of DOKLADY_DPH over rates 0, 10, 15 and 21, leaving out
        ' 0% rows marked IsRounding = 1. A document with no row at a rate contributes 0 for that
        ' rate through isnull.
        CMD.CommandText = "select sum(Zaklad) as Suma from ( " &
        "select     '21' as sazba,(isnull(DPH0.SDani,0) + isnull(DPH21.SDani,0) + isnull(DPH15.SDani,0) + isnull(DPH10.SDani,0)) as Zaklad from UCTO_Kontrolni_Hlaseni_Polozka kh " &
        "join Doklady d on d.ID = kh.ID_Dokladu " &
        "left join UCTO_CIS_Predmet_Plneni on UCTO_CIS_Predmet_Plneni.ID = kh.Id_Kod_Predmetu_Plneni " &
        "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " &
        "left join (select * from DOKLADY_DPH where Sazba = 0 and IsRounding <> 1 ) DPH0 on  d.ID = DPH0.ID_Doklad " &
        "left join (select * from DOKLADY_DPH where Sazba = 10) DPH10 on d.ID = DPH10.ID_Doklad " &
        "left join (select * from DOKLADY_DPH where Sazba = 15) DPH15 on d.ID = DPH15.ID_Doklad " &
        "left join (select * from DOKLADY_DPH where Sazba = 21) DPH21 on d.ID = DPH21.ID_Doklad " &
        "where kh.ID_Kontrolni_Hlaseni = " & IDKh & " And kh.ID_Sekce = " & 1 & ") p group by sazba"

        _Read = CMD.ExecuteReader()
        While _Read.Read
            SumaC23 = _Read("Suma")
        End While
        _Read.Close()

        ' Section 6 takes only the 0% item base. Each item's base is rounded to two decimals
        ' before summing, and items marked deleted are skipped.
        CMD.CommandText = "select sum(Zaklad) as Suma from ( " &
          "select '21' as sazba, cast(round(isnull(DPH0.Zaklad,0),2) as numeric(14,2)) as Zaklad, " &
          " isnull(kh.IsSmazano,0) as IsSmazano" &
          " from UCTO_Kontrolni_Hlaseni_Polozka kh join Doklady d on d.ID = kh.ID_Dokladu" &
          " left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as Zaklad, ((sum(Cena_Celkem_PoSleve) / 100) * 21) as Dan from DOKLADY_Polozky where DPHSazba = 0 group by id_doklad ) DPH0 on d.ID = DPH0.ID_Doklad " &
          " where kh.ID_Kontrolni_Hlaseni = " & IDKh & " and kh.ID_Sekce = " & 6 & " and isnull(kh.IsSmazano,0) = 0) p group by sazba"
        _Read = CMD.ExecuteReader()
        While _Read.Read
            SumaC23D = _Read("Suma")
        End While
        _Read.Close()

        ' The inserted section 9 row maps section 2 to A2, sections 4 and 5 to A4_A5, sections 7
        ' and 8 to B2_B3, section 1 to A1 and section 6 to B1_ZS. Each Double goes through cSQLnum
        ' before it is concatenated, and the row is stamped with GetDate() and the current user's
        ' ID.
        If Rucni = 0 Then

            CMD.CommandText = "INSERT INTO UCTO_Kontrolni_Hlaseni_Polozka ( ID_Kontrolni_Hlaseni,ID_Sekce,Zaklady_Dane_A2,Zaklady_Dane_A4_A5_ZS,Zaklady_Dane_A4_A5_SS,Zaklady_Dane_B2_B3_ZS,Zaklady_Dane_B2_B3_SS,Zaklady_Dane_A1,Zaklady_Dane_B1_ZS,Zaklady_Dane_B1_SS,Datum_Vytvoreni,ID_Uzivatele)" _
          & "VALUES (" & IDKh & "," & 9 & "," & cSQLnum(SumaC21) & "," & cSQLnum(SumaC20) & "," & cSQLnum(SumaC20S) & "," & cSQLnum(C22Suma) & "," & cSQLnum(SumaC22S) & "," & cSQLnum(SumaC23) & "," & cSQLnum(SumaC23D) & "," & cSQLnum(SumaC23DS) & ",GetDate(), " & CurrentConnection.mdCurrent.User.ID & ")"

            CMD.ExecuteNonQuery()

        Else
            ' The update rewrites the section 9 row of this statement only. It leaves the computed
            ' A4_A5 columns as they are.
            CMD.CommandText = "UPDATE UCTO_Kontrolni_Hlaseni_Polozka SET " _
          & " Zaklady_Dane_A2 = " & cSQLnum(SumaC21) & ",Zaklady_Dane_A1 = " & cSQLnum(SumaC23) & ",Zaklady_Dane_B1_ZS = " & cSQLnum(SumaC23D) & ",Zaklady_Dane_B1_SS = " & cSQLnum(SumaC23DS) & ",Zaklady_Dane_B2_B3_ZS = " & cSQLnum(C22Suma) & ",Zaklady_Dane_B2_B3_SS = " & cSQLnum(SumaC22S) & ",Zaklady_Dane_A4_A5_ZS_Rucni = " & cSQLnum(SumaC20RucniZ) & ",Zaklady_Dane_A4_A5_SS_Rucni = " & cSQLnum(SumaC20RucniS) & "" _
          & ",Zaklady_Dane_B2_B3_ZS_Rucni = " & cSQLnum(_21Suma) & ",Zaklady_Dane_B2_B3_SS_Rucni = " & cSQLnum(SumaC22Rucni) & ",Datum_Vytvoreni = GetDate() ,ID_Uzivatele = " & CurrentConnection.mdCurrent.User.ID & " WHERE ID_Sekce = " & 9 & "  AND ID_Kontrolni_Hlaseni = " & IDKh
            CMD.ExecuteNonQuery()

        End If
        ' Both commands are handed to NETCore.Database.Close once every reader has been closed.
        NETCore.Database.Close(CMD)
        NETCore.Database.Close(CMD2)

    End Sub

    Private Sub FillListOfUzemniPracoviste(cBox As UltraComboEditor, ByVal SelectedID As String)
        cBox.Items.Clear()

        ' Every row of the code table is loaded. Each item's data value is _c_pracufo, and its
        ' text is that code followed by _nazu_pracufo.
        Dim CMD As New SqlClient.SqlCommand("SELECT * FROM UCTO_CIS_Uzemni_Pracoviste ", NETCore.Database.Connection())
        Dim _read As SqlClient.SqlDataReader
        _read = CMD.ExecuteReader()

        While _read.Read
            cBox.Items.Add(_read("_c_pracufo"), _read("_c_pracufo") & " - " & _read("_nazu_pracufo"))
        End While
        NETCore.Database.Close(_read, CMD)
        ' The first item is selected by default and stays selected when SelectedID is empty or
        ' matches nothing.
        cBox.SelectedIndex = 0
        ' SelectedID = "" = False compares the result of SelectedID = "" with False, so the search
        ' runs only for a non-empty code. It also runs only with more than one item, and the first
        ' item whose DataValue equals SelectedID is selected.
        If SelectedID = "" = False AndAlso cBox.Items.Count > 1 Then
            For i As Integer = 0 To cBox.Items.Count - 1
                If cBox.Items(i).DataValue = SelectedID Then
                    cBox.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub FillListOfFinancniOrgany(cBox As UltraComboEditor, ByVal SelectedID As String)
        cBox.Items.Clear()

        ' This follows the same pattern for financial authorities, keyed by _c_ufo with _nazu_ufo
        ' in the text.
        Dim CMD As New SqlClient.SqlCommand("SELECT * FROM UCTO_CIS_Financi_Organy  ", NETCore.Database.Connection())
        Dim _read As SqlClient.SqlDataReader
        _read = CMD.ExecuteReader()

        While _read.Read
            cBox.Items.Add(_read("_c_ufo"), _read("_c_ufo") & " - " & _read("_nazu_ufo"))
        End While
        NETCore.Database.Close(_read, CMD)
        cBox.SelectedIndex = 0
        If SelectedID = "" = False AndAlso cBox.Items.Count > 1 Then
            For i As Integer = 0 To cBox.Items.Count - 1
                If cBox.Items(i).DataValue = SelectedID Then
                    cBox.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub FillListOfDruhKontrolnihoHlaseni(cBox As UltraComboEditor, ByVal SelectedID As String)
        cBox.Items.Clear()

        ' This is a fixed list of statement kinds; B stays preselected unless SelectedID names
        ' another code.
        cBox.Items.Add("B", "B - řádné")
        cBox.Items.Add("O", "O - opravné")
        cBox.Items.Add("N", "N - následné")
        cBox.Items.Add("E", "E - následné/opravné")
        cBox.SelectedIndex = 0
        If SelectedID = "" = False AndAlso cBox.Items.Count > 1 Then
            For i As Integer = 0 To cBox.Items.Count - 1
                If cBox.Items(i).DataValue = SelectedID Then
                    cBox.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub FillListOfRychlaOdpoved(cBox As UltraComboEditor, ByVal SelectedID As String)
        cBox.Items.Clear()

        ' With only two fixed codes, an unknown SelectedID leaves B selected.
        cBox.Items.Add("B", "B - Nemám povinnost podat KH (nulové KH)")
        cBox.Items.Add("P", "P - Potvrzuji správnost naposledy podaného KH")
        cBox.SelectedIndex = 0
        If SelectedID = "" = False AndAlso cBox.Items.Count > 1 Then
            For i As Integer = 0 To cBox.Items.Count - 1
                If cBox.Items(i).DataValue = SelectedID Then
                    cBox.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub FillListOfDruhOsoby(cBox As UltraComboEditor, ByVal SelectedID As String)
        cBox.Items.Clear()
        ' The empty code comes first, so a SelectedID of "" skips the search and leaves this unset
        ' entry selected, while "F" selects index 1.
        cBox.Items.Add("", "<není nastaveno>")
        cBox.Items.Add("F", "F - Fyzická osoba")
        cBox.Items.Add("P", "P - Právnícká osoba")
        cBox.SelectedIndex = 0
        If SelectedID = "" = False AndAlso cBox.Items.Count > 1 Then
            For i As Integer = 0 To cBox.Items.Count - 1
                If cBox.Items(i).DataValue = SelectedID Then
                    cBox.SelectedIndex = i
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub UlozHlavicku_Click(sender As Object, e As EventArgs) Handles IStandardButton1.Click
        ' Ulozit runs first, and the confirmation appears only after it returns; the message text
        ' goes through MsgboxTranslated.
        Ulozit()

        MsgboxTranslated("Uloženo", MsgBoxStyle.Information, Nothing, "")
    End Sub

End Class
