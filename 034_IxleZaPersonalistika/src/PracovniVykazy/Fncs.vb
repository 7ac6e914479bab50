' Builds and fills the data behind a monthly task-sheet view of one employee's working days, and
' reads and writes the matching PRACOVNIVYKAZY_UkoloveListy records in SQL Server. A caller first
' gets an empty table from UkoloveListy_CreateDataset, then passes it to UkoloveListy_FillDataset.
' That method adds one row per day of the month and returns working-day, worked and overtime
' totals through ByRef arguments. GetTimeNumber and GetTimeString convert between clock times and
' minute counts, both for those totals and for UpdateRecord, which recomputes one record's hours
' and stores them through UpdateZaznamHodiny. Other helpers fill Infragistics combo editors with
' employees, lock, unlock or rewrite records, and list the months that an employee's records
' cover.
Imports Core
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Personalistika.PredefinedValues
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Core.NETCore

Namespace PracovniVykazy

Public Class Fncs

    ''' <summary>
    ''' Builds a new DataSet holding one empty UkolovyList table, stores it in ds and also returns
    ''' it, so whatever ds referred to before is replaced. Column names and types must match the
    ''' keys that UkoloveListy_FillDataset writes; renaming a column here makes that method fail
    ''' with an ArgumentException on the missing name.
    ''' </summary>
    Public Shared Function UkoloveListy_CreateDataset(ByRef ds As DataSet) As DataSet
        Dim dtc As DataColumn
        Dim dt As DataTable

        Dim ret As DataSet = Nothing

        dt = New DataTable("UkolovyList")

        ' ID
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Int32")
        dtc.ColumnName = "ID"
        ' ReadOnly only blocks changes once a row belongs to the table, so the fill method must
        ' set these columns on the detached row from NewRow before Rows.Add.
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' IDPP
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Int32")
        dtc.ColumnName = "IDPP"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' Locked
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Boolean")
        dtc.ColumnName = "Locked"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' LockedImage
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.String")
        dtc.ColumnName = "LockedImage"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' DBid
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Int32")
        dtc.ColumnName = "dbid"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' den
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Int32")
        dtc.ColumnName = "den"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' mesic
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Int32")
        dtc.ColumnName = "mesic"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' rok
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Int32")
        dtc.ColumnName = "rok"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' datum
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.DateTime")
        dtc.ColumnName = "datum"
        dtc.ReadOnly = True
        ' datum is the only unique column, so adding a second row for the same date throws a
        ' ConstraintException. The table must be emptied or recreated before the same month is
        ' filled again.
        dtc.Unique = True

        dt.Columns.Add(dtc)

        ' denCislo
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Byte")
        dtc.ColumnName = "dencislo"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' denNazev
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.String")
        dtc.ColumnName = "dennazev"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' Holiday
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Boolean")
        dtc.ColumnName = "isholiday"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' druhprace
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.String")
        dtc.ColumnName = "druhprace"
        ' The columns from here on stay editable after the row is in the table, so work type and
        ' times can still be changed.
        dtc.ReadOnly = False
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' druhpraceID
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Int32")
        dtc.ColumnName = "druhpraceID"
        dtc.ReadOnly = False
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' pdod
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.String")
        dtc.ColumnName = "pdod"
        dtc.ReadOnly = False
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' prod
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.String")
        dtc.ColumnName = "prod"
        dtc.ReadOnly = False
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' prdo
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.String")
        dtc.ColumnName = "prdo"
        dtc.ReadOnly = False
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' pddo
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.String")
        dtc.ColumnName = "pddo"
        dtc.ReadOnly = False
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' opod
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.String")
        dtc.ColumnName = "opod"
        dtc.ReadOnly = False
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' opduvod
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.String")
        dtc.ColumnName = "opduvod"
        dtc.ReadOnly = False
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' opdo
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.String")
        dtc.ColumnName = "opdo"
        dtc.ReadOnly = False
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' odpracelkem
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.String")
        dtc.ColumnName = "odprcelkem"
        dtc.ReadOnly = False
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ds = New DataSet
        ds.Tables.Add(dt)

        Return ds
    End Function

    ''' <summary>
    ''' Adds one row to ds.Tables(0) for every day of month in year, using dts for weekday names and
    ''' holidays. Days outside the employment relation IDPP become locked placeholder rows. Other
    ''' days are filled from the user's stored record for that date when exactly one exists. The
    ''' ByRef outputs are the count of non-weekend days inside the relation and the worked and
    ''' overtime totals in minutes; ds must come from UkoloveListy_CreateDataset.
    ''' </summary>
    Public Shared Sub UkoloveListy_FillDataset(ByRef ds As DataSet, ByVal dts As Yearbook, ByVal user As Integer, ByVal IDPP As Integer, ByVal year As Integer, ByVal month As Integer, ByRef PracovnichDnu As Integer, ByRef celkemOdpracovano As Integer, ByRef celkemPrescasy As Integer)
        Dim sdo As SqlDataAdapter
        Dim r As DataRow
        Dim rr As DataRow
        Dim d As New DataSet
        Dim i As Integer
        Dim pc As Integer = 0
        Dim drp As String

        ' odpracovane hodiny v mesici
        Dim odpMes As Integer
        Dim IDPomocnyVar As Integer
        Dim pd As Integer
        Dim pp As Integer
        Dim op As Integer
        Dim pk As Integer
        Dim ok As Integer
        Dim pkbezdph As Integer
        Dim praPomer As IxleZa.Personalistika.Fncs.stctPracovniPomery

        ' -1 marks a duration that was not recorded. The later checks compare against -1 rather
        ' than 0, so a real zero-minute span still counts.
        IDPomocnyVar = -1
        pp = -1
        op = -1
        IDPomocnyVar = -1

        ' praPomer supplies the employment start and end values that decide, day by day, whether
        ' the day belongs to the relation.
        praPomer = IxleZa.Personalistika.Fncs.PracovniPomer_Get(IDPP)

        '  vynulovat uhrnne udaje
        pk = 0
        ok = 0
        pkbezdph = 0

        ' projit vsechny dny v mesici...
        For i = 0 To dts(month).CountOfDays - 1
            ' zjisteni, zda jde o dny zamestnance
            Dim IDstart As Integer
            Dim zz As Yearbook.stctDays

            IDstart = Yearbook.GetDateValueFromParts(year, month, i + 1)
            ' A day is outside the relation when it lies before DatumOdValue, or, only when
            ' JeDatumDo is set, on or after DatumDoValue; a day equal to DatumDoValue therefore
            ' already counts as outside.
            If IDstart < praPomer.DatumOdValue Or (IDstart >= praPomer.DatumDoValue And praPomer.JeDatumDo) Then
                ' neni v ramci PP -> Nastavuji prazdny slot
                ' vytvoreni noveho radku v tabulce a naplneni daty
                ' naplneni datovou tabulkou
                r = ds.Tables(0).NewRow

                r("ID") = Yearbook.GetDateValueFromParts(year, month, i + 1)
                r("IDPP") = praPomer.ID_PracovniPomer
                r("Locked") = 0
                r("druhprace") = "<není zaměstnanec>"
                ' dbid -2 marks a day outside the employment, distinct from -1 for a day inside it
                ' that has no stored record.
                r("dbid") = -2

                ' Placeholder rows end up locked and carry druhpraceID -1; their time columns stay
                ' null and they add nothing to any total.
                r("Locked") = True
                r("druhpraceID") = -1

                ' naplneni dalsimi sloupci
                r("den") = (i + 1)
                r("mesic") = month
                r("rok") = year
                r("datum") = Yearbook.GetDateFromParts(year, month, i + 1)
                ' Days(i) is indexed from 0 while GetDay takes the day number, hence i and i + 1
                ' for the same date.
                r("dencislo") = dts(month).Days(i).DayOfWeek
                r("dennazev") = dts(month).Days(i).DayName
                zz = dts.GetDay(month, i + 1)
                r("isholiday") = zz.IsHoliday
                zz = dts.GetDay(month, i + 1)
                If zz.IsHoliday Then
                    zz = dts.GetDay(month, i + 1)
                    ' On a holiday the holiday's name is appended to the day name after " - ".
                    r("dennazev") = r("dennazev") & " - " & zz.Holiday.Name
                End If
                ' The row is added only after every column is set, because the read-only columns
                ' refuse changes once the row is in the table.
                ds.Tables(0).Rows.Add(r)
            Else
                ' je v ramci Pracovniho pomeru
                ' '' ziskani zaznamu o dnu
                IDPomocnyVar = -1
                ' Reset for each day so that durations from the previous day cannot carry into
                ' this day's total.
                pd = -1
                pp = -1
                op = -1

                r = ds.Tables(0).NewRow

                '  URCITE VECI NABIT -> napr.: IDPP...
                r("ID") = Yearbook.GetDateValueFromParts(year, month, i + 1)
                r("Locked") = 0

                '  vcetne ruznych meznich stavu
                d = New DataSet

                ' Fetches the day's record together with the work-type name and the leaving-reason
                ' text from a_Ciselnik. The LEFT joins keep the record when either lookup has no
                ' match, leaving that name null.
                sdo = New SqlDataAdapter("SELECT dbo.PRACOVNIVYKAZY_UkoloveListy.*, dbo.PRACOVNIVYKAZY_DruhPrace.Nazev AS NazevPrace, dbo.a_Ciselnik.Val_1 AS NazevOpusteni" & _
                    " FROM dbo.PRACOVNIVYKAZY_UkoloveListy LEFT OUTER JOIN" & _
                    " dbo.a_Ciselnik ON dbo.PRACOVNIVYKAZY_UkoloveListy.OpusteniDuvod = dbo.a_Ciselnik.ID LEFT OUTER JOIN" & _
                    " dbo.PRACOVNIVYKAZY_DruhPrace ON dbo.PRACOVNIVYKAZY_UkoloveListy.DruhPrace = dbo.PRACOVNIVYKAZY_DruhPrace.ID" & _
                    " WHERE Mesic = " & month & " AND Rok = " & year & " AND Den = " & i + 1 & " AND ID_Zamestnanec = " & user & " AND ID_PracovniPomer = " & IDPP, _
                    NETCore.Database.Connection)
                sdo.Fill(d)
                NETCore.Database.Close(sdo)

                ' Only a single match fills the row. No record, or more than one for the same day,
                ' falls through to the else branch and leaves the day empty.
                If d.Tables(0).Rows.Count = 1 Then
                    '' nacteni hodnot prvniho radku
                    rr = d.Tables(0).Rows(0)

                    '' druh prace
                    r("druhprace") = rr("NazevPrace") & ""
                    r("dbid") = rr("id") & ""
                    r("Locked") = rr("Locked")
                    r("druhpraceID") = rr("DruhPrace")

                    '' naplneni hodnot dne podle DB
                    '' ----------------------------

                    '' pd
                    If Not IsDBNull(rr("PracovniDobaOd")) Then
                        ' Hours and minutes of the stored time, e.g. 3.5.2010 7:30:00 gives "7:30".
                        r("pdod") = Format(rr("PracovniDobaOd"), "H:mm")
                    End If

                    '' pdo
                    If Not IsDBNull(rr("PracovniDobaDo")) Then
                        ' zobrazeni a naplneni promenne pd
                        r("pddo") = Format(rr("PracovniDobaDo"), "H:mm")

                        ' naplneni hodnoty pro vypocet celkove doby
                        pd = GetTimeNumber(rr("PracovniDobaDo")) - GetTimeNumber(rr("PracovniDobaOd"))
                    End If

                    '' prod
                    If Not IsDBNull(rr("PrestavkaOd")) Then
                        r("prod") = Format(rr("PrestavkaOd"), "H:mm")
                    End If

                    '' prdo
                    If Not IsDBNull(rr("PrestavkaDo")) Then
                        ' zobrazeni a naplneni promenne prestavky
                        r("prdo") = Format(rr("PrestavkaDo"), "H:mm")

                        ' naplneni hodnoty pro vypocet celkove doby
                        pp = GetTimeNumber(rr("PrestavkaDo")) - GetTimeNumber(rr("PrestavkaOd"))
                    End If

                    '' Opusteni
                    If Not IsDBNull(rr("OpusteniOd")) Then
                        r("opod") = Format(rr("OpusteniOd"), "H:mm")
                    End If

                    '' opusteni do
                    If Not IsDBNull(rr("OpusteniDo")) Then
                        ' zobrazeni a naplneni promenne opusteni
                        r("opdo") = Format(rr("OpusteniDo"), "H:mm")

                        ' naplneni hodnot pro vypocet celkove doby
                        op = GetTimeNumber(rr("OpusteniDo")) - GetTimeNumber(rr("OpusteniOd"))
                    End If

                    '' opusteni_duvod
                    If Not IsDBNull(rr("NazevOpusteni")) Then
                        r("opduvod") = rr("NazevOpusteni")
                    End If

                    '' vypocet celkove doby
                    If pd <> -1 Then
                        ' Worked minutes are the working span minus the break and the absence
                        ' where those were recorded. For example, 7:30 to 16:00 is 510 minutes;
                        ' minus a 12:00 to 12:30 break of 30 gives 480, shown as "8:00". Without
                        ' an end of working time the day keeps -1 and gets no total.
                        IDPomocnyVar = pd

                        If pp <> -1 Then
                            ' osetreni, zda dodrzena velikost pausy
                            IDPomocnyVar = IDPomocnyVar - pp
                        End If

                        If op <> -1 Then
                            ' osetreni, zda dodrzena velikost dob uvolneni
                            IDPomocnyVar = IDPomocnyVar - op
                        End If
                    End If

                    ' naplneni celkoveho poctu odpracovanych casu
                    If pd <> -1 Then r("odprcelkem") = GetTimeString(IDPomocnyVar)
                Else
                    ' No usable record: dbid -1 and druhpraceID -1 mark a day inside the
                    ' employment with nothing stored, and its time columns stay null.
                    r("dbid") = -1
                    r("druhpraceID") = -1
                End If

                ' vyplneni zakladnich kolon
                r("IDPP") = praPomer.ID_PracovniPomer
                r("den") = (i + 1)
                r("mesic") = month
                r("rok") = year
                ' datum
                r("datum") = Yearbook.GetDateFromParts(year, month, i + 1)
                r("dencislo") = dts(month).Days(i).DayOfWeek
                r("dennazev") = dts(month).Days(i).DayName
                zz = dts.GetDay(month, i + 1)
                r("isholiday") = zz.IsHoliday
                zz = dts.GetDay(month, i + 1)
                If zz.IsHoliday Then
                    zz = dts.GetDay(month, i + 1)
                    r("dennazev") = r("dennazev") & " - " & zz.Holiday.Name
                End If

                '' vlozeni radku do kolekce
                ds.Tables(0).Rows.Add(r)

                '' vypocet celkove odpracovane doby
                zz = dts.GetDay(month, i + 1)
                ' pc counts every non-weekend day inside the relation, with or without a record,
                ' and later sets the cap on regular time.
                If Not zz.IsWeekend Then
                    pc = pc + 1
                End If

                zz = dts.GetDay(month, i + 1)
                ' Minutes worked on a weekend go straight to the overtime total pkbezdph, not to
                ' regular time.
                If zz.IsWeekend And Not IDPomocnyVar = -1 Then
                    If pkbezdph = -1 Then pkbezdph = 0
                    pkbezdph = pkbezdph + IDPomocnyVar
                Else
                    zz = dts.GetDay(month, i + 1)
                    ' A weekday holiday is credited with a full shift of DelkaUvazku * 60 minutes
                    ' whatever was recorded, e.g. 480 when DelkaUvazku is 8.
                    If zz.IsHoliday And Not dts.GetDay(month, i + 1).IsWeekend Then
                        If ok = -1 Then ok = 0
                        ok = ok + (DelkaUvazku * 60)
                    Else
                        ' An ordinary day adds its worked minutes only when a working span was
                        ' recorded; otherwise it adds nothing.
                        If pd <> -1 Then
                            If ok = -1 Then ok = 0
                            ok = ok + IDPomocnyVar
                        End If
                    End If
                End If
            End If
        Next

        ' Regular time is capped at pc full shifts and any excess moves to overtime. With pc = 21
        ' and DelkaUvazku = 8 the cap is 10080 minutes, so ok = 10200 becomes 10080 and 120
        ' minutes are added to pkbezdph.
        If pc * DelkaUvazku * 60 < ok Then
            If pkbezdph = -1 Then pkbezdph = 0
            pkbezdph = pkbezdph + (ok - (pc * DelkaUvazku * 60))
            ok = pc * DelkaUvazku * 60
        End If

        ' All three outputs are written even when no day of the month lies inside the relation; in
        ' that case each of them is 0.
        PracovnichDnu = pc
        celkemOdpracovano = ok
        celkemPrescasy = pkbezdph
    End Sub

    ''' <summary>
    ''' Returns minutes since midnight from the time part, ignoring date and seconds, so 7:30 gives
    ''' 450. A difference of two results is a duration only within one day; an end earlier than the
    ''' start gives a negative number.
    ''' </summary>
    Public Shared Function GetTimeNumber(ByVal dt As Date) As Integer
        GetTimeNumber = dt.Hour * 60 + dt.Minute
    End Function

    ''' <summary>
    ''' Turns a minute count into hours and two-digit minutes, e.g. 485 gives "8:05". Hours do not
    ''' wrap at 24, so 1500 gives "25:00".
    ''' </summary>
    Public Shared Function GetTimeString(ByVal dtn As Integer) As String
        Dim dt As String
        Dim hod, minuty As Integer

        ' vypocet minut
        minuty = dtn Mod 60

        ' vypocet hodin
        hod = (dtn - minuty) / 60

        ' A one-digit minute value gets a leading zero, so 0 minutes become "00".
        dt = hod & ":" & IIf(CStr(minuty).Length = 1, "0" & minuty, minuty)

        Return dt
    End Function

    ''' <summary>
    ''' Selects the first item whose DataValue equals ID and stops there. When ID is DBNull or no
    ''' item matches, the first item is selected instead; an empty combo is left unchanged.
    ''' </summary>
    Public Shared Sub FindComboItem(ByVal sender As UltraWinEditors.UltraComboEditor, ByVal ID As Object)
        If Not IsDBNull(ID) Then
            For i = 0 To sender.Items.Count - 1
                If sender.Items(i).DataValue = ID Then
                    sender.SelectedItem = sender.Items(i)
                    Exit Sub
                End If
            Next
        End If
        If sender.Items.Count > 0 Then
            sender.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Appends active employees to sender's items, each shown as Prijmeni followed by Jmeno and
    ''' ordered by Prijmeni, then selects SelectedID through FindComboItem. Existing items are not
    ''' removed first, so a second call lists everyone twice.
    ''' </summary>
    Public Shared Sub FillZamestnanci(ByVal sender As UltraWinEditors.UltraComboEditor, ByVal SelectedID As Object, Optional ByVal AllowFree As Boolean = False)
        Dim sdo As SqlDataAdapter
        Dim d As DataSet
        Dim r As DataRowCollection

        sdo = New SqlDataAdapter("SELECT ID, ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') AS tJmeno FROM UZIVATELE WHERE Je_Zamestnanec = 1 AND PracovniPomer_Aktivni=1 ORDER BY Prijmeni", NETCore.Database.Connection)
        d = New DataSet
        sdo.Fill(d)

        r = d.Tables(0).Rows
        ' The "<není>" entry with value -1 goes first, and only when AllowFree is False.
        ' FindComboItem then falls back to it when SelectedID is not found.
        If AllowFree = False Then
            sender.Items.Add(-1, "<není>")
        End If
        For i = 0 To r.Count - 1
            sender.Items.Add(r(i)("ID"), r(i)("tJmeno").ToString)
        Next
        FindComboItem(sender, SelectedID)
        NETCore.Database.Close(sdo)
    End Sub

    ''' <summary>
    ''' Fills sender with IDUzivatel and then, level by level, the employees below that user in the
    ''' organisational structure as of Datum. Names come from all users, but only employment records
    ''' valid on Datum take part in the walk down the tree.
    ''' </summary>
    Public Shared Sub FillZamestnanciTree(ByVal sender As UltraWinEditors.UltraComboEditor, ByVal IDUzivatel As Integer, ByVal Datum As Date)
        Dim sdo As SqlDataAdapter
        Dim sdozam As SqlDataAdapter
        Dim dzam As DataSet
        Dim d As DataSet
        Dim r As DataRowCollection
        Dim rzam As DataRowCollection

        Dim ArrParent() As Integer
        Dim Arr() As Integer
        Dim i, j As Integer

        sdo = New SqlDataAdapter("SELECT ID, ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') AS tJmeno FROM UZIVATELE ORDER BY Prijmeni", NETCore.Database.Connection)
        d = New DataSet
        sdo.Fill(d)
        NETCore.Database.Close(sdo)

        r = d.Tables(0).Rows

        ' An employment counts on Datum when it began on or before that date and either ends after
        ' it or has no end date.
        sdozam = New SqlDataAdapter("SELECT ID_Zamestnanec, Funkce FROM PERSONALISTIKA_PracovniPomer WHERE (Vznik <= @Datum) AND ((RozvazaniDen > @Datum) OR (RozvazaniDen IS NULL))", NETCore.Database.Connection)
        sdozam.SelectCommand.Parameters.AddWithValue("@Datum", Datum)
        dzam = New DataSet
        sdozam.Fill(dzam)
        NETCore.Database.Close(sdozam)

        rzam = dzam.Tables(0).Rows

        ' naplneni zaznamu uzivatelem
        FillCboByRec(sender, IDUzivatel, r)
        ' The walk starts with the user alone as the current level. The user's own entry is added
        ' to the combo only if that ID exists in r.
        ReDim ArrParent(0)
        ArrParent(0) = IDUzivatel

        ' Naplneni potomkama uzivatele
        Do
            ' Arr collects the next level. It is cleared once per level, and GetZamestnanecChild
            ' appends to it for each parent in the current level.
            Arr = Nothing

            For i = 0 To ArrParent.Length - 1
                GetZamestnanecChild(ArrParent(i), rzam, Arr)
            Next

            ' Found children are added to the combo and become the parents for the next pass; the
            ' loop ends on the first level that yields no children.
            If Arr Is Nothing = False Then
                For j = 0 To Arr.Length - 1
                    ' naplneni potomka
                    FillCboByRec(sender, Arr(j), r)
                Next
                ArrParent = Arr
            End If
        Loop Until Arr Is Nothing

        ' Selects the starting user if the list holds that user, otherwise the first item.
        FindComboItem(sender, IDUzivatel)
    End Sub

    ''' <summary>
    ''' Ziskani ID potomka v organizacni strukture na zaklade ID parenta
    ''' </summary>
    ''' <param name="ParentID">Hledane ID parenta</param>
    ''' <param name="rw">Rozprostreni datove sady</param>
    ''' <param name="Arr">Vystupni pole s nalezenymi hladanymi ID uzivatelu</param>
    Private Shared Sub GetZamestnanecChild(ByVal ParentID As Integer, ByVal rw As DataRowCollection, ByRef Arr() As Integer)
        ' Finds ParentID's first employment record, then asks the database for positions whose
        ' ID_Parent is that record's Funkce. Every employee in rw holding one of those positions
        ' is appended to Arr. Arr is grown, not replaced, and stays untouched when ParentID has no
        ' record or no Funkce.
        Dim i, ii, c As Integer
        Dim f As Boolean
        Dim sdo As SqlDataAdapter
        Dim d As DataSet

        ' nalezeni hodnoty v datove sade
        f = False
        ' Exit For leaves i on the matching row, which the code below reads.
        For i = 0 To rw.Count - 1
            If ParentID = rw(i)("ID_Zamestnanec") Then
                f = True
                Exit For
            End If
        Next

        ' nebyl nalezen zaznam
        If f = False Then Exit Sub

        If IsDBNull(rw(i)("Funkce")) = False Then
            sdo = New SqlDataAdapter("SELECT ID, ID_Parent FROM ORGANIZACNISTRUKTURA_Funkce WHERE ID_Parent = " & rw(i)("Funkce"), NETCore.Database.Connection)
            d = New DataSet
            sdo.Fill(d)
            NETCore.Database.Close(sdo)

            If d.Tables(0).Rows.Count > 0 Then
                For i = 0 To d.Tables(0).Rows.Count - 1
                    For ii = 0 To rw.Count - 1
                        If Not IsDBNull(rw(ii)("Funkce")) AndAlso rw(ii)("Funkce") = d.Tables(0).Rows(i)("ID") Then
                            If Arr Is Nothing Then
                                ReDim Arr(0)
                            Else
                                ' ReDim Preserve with the old length as the upper bound grows the
                                ' array by one slot, and the new last slot receives the employee.
                                ReDim Preserve Arr(Arr.Length)
                            End If
                            Arr(Arr.Length - 1) = rw(ii)("ID_Zamestnanec")
                        End If
                    Next
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Naplneni comba na zaklade zaznamu v tabulce
    ''' </summary>
    ''' <param name="sender">Odkaz na combo</param>
    ''' <param name="ID">Hledane ID</param>
    ''' <param name="rw">Kolekce zaznamu</param>
    Private Shared Sub FillCboByRec(ByVal sender As UltraWinEditors.UltraComboEditor, ByVal ID As Integer, ByVal rw As DataRowCollection)
        Dim i As Integer

        ' Adds the first row whose ID matches, with its tJmeno as the text; an ID that is not in
        ' rw adds nothing.
        For i = 0 To rw.Count - 1
            If rw(i)("ID") = ID Then
                sender.Items.Add(CInt(rw(i)("ID")), rw(i)("tJmeno").ToString)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sets Locked = 1 on each record listed in RecID, with one UPDATE per ID on the same command.
    ''' An error goes to the error handler and stops the loop, but records already updated stay
    ''' locked because no transaction wraps the updates.
    ''' </summary>
    Public Shared Sub UkoloveListy_LockUser(ByVal UserID As Integer, ByVal RecID() As Object)
        Dim cmd As New SqlCommand
        Dim i As Integer

        cmd.Connection = NETCore.Database.Connection

        Try
            ' prochazeni a uzamykani vybranych zaznamu
            For i = 0 To RecID.Length - 1

                cmd.CommandText = "UPDATE PRACOVNIVYKAZY_UkoloveListy SET Locked = 1 WHERE ID = @ID"
                ' Parameters are cleared on each pass because the command object is reused, and
                ' declaring @ID a second time would make the statement fail.
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@ID", RecID(i))
                cmd.ExecuteNonQuery()

            Next
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Works like UkoloveListy_LockUser but sets Locked = 0, with the same per-ID updates and the
    ''' same behaviour on error.
    ''' </summary>
    Public Shared Sub UkoloveListy_UnlockUser(ByVal UserID As Integer, ByVal RecID() As Object)
        Dim cmd As New SqlCommand
        Dim i As Integer

        cmd.Connection = NETCore.Database.Connection

        Try
            ' prochazeni a uzamykani vybranych zaznamu
            For i = 0 To RecID.Length - 1

                cmd.CommandText = "UPDATE PRACOVNIVYKAZY_UkoloveListy SET Locked = 0 WHERE ID = @ID"
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@ID", RecID(i))
                cmd.ExecuteNonQuery()

            Next
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the existing record with this ID: owner, date parts, lock flag and work type, and
    ''' it resets PraceSpec and OpusteniAno. When no record has that ID, the UPDATE changes nothing
    ''' and raises no error.
    ''' </summary>
    Public Shared Sub UkoloveListy_CreateRec(ByVal ID As Integer, ByVal UserID As Integer, ByVal Year As Integer, ByVal Month As Integer, ByVal Day As Integer, ByVal Locked As Boolean, Optional ByVal DruhPrace As Integer = -1)
        Dim Den As String
        ' Datum is sent as day.month.year text, e.g. 3.5.2010, which the server converts by its
        ' own date settings.
        Den = Day & "." & Month & "." & Year

        Dim cmd As New SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            ' CInt(True) is -1 in Visual Basic, so a locked record is written with Locked = -1 and
            ' an unlocked one with 0. DruhPrace is -1 when the caller does not pass it.
            cmd.CommandText = "UPDATE PRACOVNIVYKAZY_UkoloveListy SET ID_Zamestnanec = " & UserID & ", Rok = " & Year & ", Mesic = " & Month & ", Den = " & Day & ", Datum = '" & Den & "', Locked = " & CInt(Locked) & ", PraceSpec = '', OpusteniAno = 0, DruhPrace = " & DruhPrace & " WHERE ID = " & ID
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new DataSet with an empty PracovniPomerObdobi table, assigns it to ds and returns
    ''' it. Column order matters because PracovniPomerObdobi_FillDataset writes to the columns by
    ''' position.
    ''' </summary>
    Public Shared Function PracovniPomerObdobi_CreateDataset(ByRef ds As DataSet) As DataSet
        Dim dtc As DataColumn
        Dim dt As DataTable

        Dim ret As DataSet = Nothing

        dt = New DataTable("PracovniPomerObdobi")

        ' ID
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Int32")
        dtc.ColumnName = "ID"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' IDPracovniPomer
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Int32")
        dtc.ColumnName = "IDPP"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' Rok
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Int32")
        dtc.ColumnName = "Rok"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' Mesic
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.Int32")
        dtc.ColumnName = "Mesic"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ' Obdobi
        dtc = New DataColumn
        dtc.DataType = System.Type.GetType("System.String")
        dtc.ColumnName = "Obdobi"
        dtc.ReadOnly = True
        dtc.Unique = False

        dt.Columns.Add(dtc)

        ds = New DataSet
        ds.Tables.Add(dt)

        Return ds
    End Function
    ''' <summary>
    ''' Adds one row to ds.Tables(0) for each month and year in which the employee has records under
    ''' this employment, with Obdobi set to the month name followed by the year. ds must come from
    ''' PracovniPomerObdobi_CreateDataset.
    ''' </summary>
    Public Shared Sub PracovniPomerObdobi_FillDataset(ByRef ds As DataSet, ByVal ID_PracovniPomer As Integer, ByVal ID_Zamestnanec As Integer)
        Dim sdo As SqlDataAdapter
        Dim d As DataSet
        Dim i As Integer
        Dim r As DataRow
        Dim rr As DataRowCollection

        ' Grouping by employee, employment, month and year collapses the daily records to one row
        ' per month. The query has no ORDER BY, so rows come in whatever order the server returns
        ' them.
        sdo = New SqlDataAdapter("SELECT dbo.PRACOVNIVYKAZY_UkoloveListy.Rok, dbo.PRACOVNIVYKAZY_UkoloveListy.Mesic" & _
                                " FROM dbo.PRACOVNIVYKAZY_UkoloveListy LEFT OUTER JOIN dbo.PRACOVNIVYKAZY_DruhPrace ON dbo.PRACOVNIVYKAZY_UkoloveListy.DruhPrace = dbo.PRACOVNIVYKAZY_DruhPrace.ID" & _
                                " WHERE ID_Zamestnanec = " & ID_Zamestnanec & " AND ID_PracovniPomer = " & ID_PracovniPomer & _
                                " GROUP BY dbo.PRACOVNIVYKAZY_UkoloveListy.ID_Zamestnanec, dbo.PRACOVNIVYKAZY_UkoloveListy.ID_PracovniPomer, dbo.PRACOVNIVYKAZY_UkoloveListy.Mesic, dbo.PRACOVNIVYKAZY_UkoloveListy.Rok", _
                                NETCore.Database.Connection)
        Try
            d = New DataSet
            sdo.Fill(d)
            NETCore.Database.Close(sdo)

            rr = d.Tables(0).Rows

            For i = 0 To rr.Count - 1
                r = ds.Tables(0).NewRow
                ' naplneni datovou tabulkou
                r(0) = ID_Zamestnanec ' ID poradove
                r(1) = ID_PracovniPomer
                r(2) = rr(i)("Rok")
                r(3) = rr(i)("Mesic")
                r(4) = Yearbook.GetMonthName(rr(i)("Mesic")) & " " & rr(i)("Rok")
                ds.Tables(0).Rows.Add(r)
                r = Nothing
            Next

            rr = Nothing
            d = Nothing

        Catch Ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(Ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(sdo)
            sdo = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Aktualizace vykazu o pracovnich hodinach
    ''' </summary>
    ''' <param name="IDZaznam">ID zaznamu vzorce</param>
    Public Shared Sub UpdateRecord(ByVal IDZaznam As Integer)
        ' Recomputes the hours of one record from its stored times and writes them to its Hodiny
        ' column. Worked minutes are the working span minus break and absence, divided by 60, so
        ' 7:30 to 16:00 with a 30-minute break gives 480 minutes and 8 hours. A record with
        ' DruhPrace below 1 gets 0 and a weekday holiday gets DelkaUvazku. If no record has this
        ' ID, the final update matches no row.
        Dim cmd As New SqlCommand
        Dim rcmd As SqlDataReader = Nothing
        Dim hodiny As Decimal
        cmd.Connection = NETCore.Database.Connection

        Try
            cmd.CommandText = "SELECT * from PRACOVNIVYKAZY_UkoloveListy WITH (NOLOCK) where ID=" & IDZaznam
            rcmd = cmd.ExecuteReader

            If rcmd.Read Then
                ' The Yearbook is built for the record's own year so that GetDay can report
                ' weekend and holiday for its month and day.
                Dim dts As New Yearbook(Val(rcmd("Rok") & ""))
                Dim ds As DataSet = New DataSet
                Dim celkemOpracovano As Integer = 0

                ' odpracovane hodiny v mesici
                Dim odpMes As Integer = 0
                Dim IDPomocnyVar As Integer
                Dim pd As Integer = 0
                Dim pp As Integer = 0
                Dim op As Integer = 0
                Dim pk As Integer = 0
                Dim ok As Integer = 0
                Dim pkbezdph As Integer = 0

                ' vypocet celkove doby
                pk = 0
                ' Unlike UkoloveListy_FillDataset, a missing duration counts as 0 here rather than
                ' -1, so it simply drops out of the subtraction.
                ok = 0
                pkbezdph = 0
                pd = 0
                op = 0
                pp = 0
                IDPomocnyVar = 0

                If Not IsDBNull(rcmd("PracovniDobaDo")) Then
                    ' naplneni hodnoty pro vypocet celkove doby
                    pd = GetTimeNumber(rcmd("PracovniDobaDo")) - GetTimeNumber(rcmd("PracovniDobaOd"))
                End If
                If Not IsDBNull(rcmd("PrestavkaDo")) Then
                    ' naplneni hodnoty pro vypocet celkove doby
                    pp = GetTimeNumber(rcmd("PrestavkaDo")) - GetTimeNumber(rcmd("PrestavkaOd"))
                End If
                If Not IsDBNull(rcmd("OpusteniDo")) Then
                    ' naplneni hodnot pro vypocet celkove doby
                    op = GetTimeNumber(rcmd("OpusteniDo")) - GetTimeNumber(rcmd("OpusteniOd"))
                End If

                If pd <> -1 Then
                    IDPomocnyVar = pd

                    If pp <> -1 Then
                        ' osetreni, zda dodrzena velikost pausy
                        IDPomocnyVar = IDPomocnyVar - pp
                    End If

                    If op <> -1 Then
                        ' osetreni, zda dodrzena velikost dob uvolneni
                        IDPomocnyVar = IDPomocnyVar - op
                    End If
                End If

                ' Val of a null DruhPrace joined with "" is 0, so a record without a work type
                ' also gets 0 hours.
                If Val(rcmd("DruhPrace") & "") < 1 Then
                    hodiny = 0
                Else
                    ' The / operator keeps fractions, so 450 minutes give 7.5 hours.
                    hodiny = IDPomocnyVar / 60
                End If

                ' Only a holiday on a weekday overrides the value, with a full shift of
                ' DelkaUvazku hours even when no work type is set. Weekends and ordinary days keep
                ' the hours computed above.
                If dts.GetDay(rcmd("Mesic"), rcmd("Den")).IsWeekend And Not IDPomocnyVar = -1 Then
                    ' vikend

                ElseIf dts.GetDay(rcmd("Mesic"), rcmd("Den")).IsHoliday And Not dts.GetDay(rcmd("Mesic"), rcmd("Den")).IsWeekend Then
                    ' svatek
                    hodiny = DelkaUvazku

                ElseIf pd <> -1 Then
                    ' normalni vypocet

                End If
            End If

            UpdateZaznamHodiny(IDZaznam, hodiny)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            NETCore.Database.Close(rcmd, cmd)

        End Try
    End Sub

    ''' <summary>
    ''' Aktualizace pocet hodin v databazi
    ''' </summary>
    Public Shared Sub UpdateZaznamHodiny(ByVal IDZaznam As Integer, ByVal Hodiny As Decimal)
        ' Writes Hodiny into the record with ID IDZaznam, after cSQLnum turns the decimal into SQL
        ' text that is joined into the statement. Errors go to the error handler, and the command
        ' is closed in the Finally block.
        Dim cmd As New SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            cmd.CommandText = "UPDATE PRACOVNIVYKAZY_UkoloveListy SET Hodiny=" & Core.NETCore.Database.cSQLnum(Hodiny) & " WHERE ID=" & IDZaznam
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            NETCore.Database.Close(cmd)
        End Try

    End Sub
End Class
End Namespace
