' Shared helpers for the personnel screens. They convert number strings, read, write and clear
' image blobs in SQL tables, fill UltraComboEditor lists with employees and employment records,
' and recompute employment activity flags. Each database routine builds its SQL text by
' concatenation, runs it on Database.Connection through an SqlDataAdapter (using SelectCommand
' even for UPDATE and DELETE), then passes the adapter to Database.Close. Employment records from
' PERSONALISTIKA_PracovniPomer are classified into enumPracovniPomerStav by comparing their dates
' with Yearbook.GetServerDateTime, and the combo filler builds its labels from that
' classification.
Imports System.Data.SqlClient
Imports System.Reflection
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls
Imports Core.NETCore
Imports Infragistics.Win.UltraWinEditors
Imports Core.NETCore.Users
Imports Core.NETCore.Users.Enums
Imports Core.Ciselniky
Imports Core.Enums

Public Class Fncs
    ''' <summary>
    ''' Holds the file bytes read by UZIVATELE_SaveObrazek until its second UPDATE sends them. Being
    ''' Shared, it is overwritten by every call and seen by all callers.
    ''' </summary>
    Private Shared TheBytes() As Byte

    ''' <summary>
    ''' Checks the text with IsNumeric and converts it to Double under the current culture. When rnd
    ''' is zero or more, it rounds through Decimal to rnd places; Decimal.Round rounds midpoints to
    ''' even by default. It then rebuilds the string with a dot separator. Example under a comma
    ''' culture: "3,14159" with rnd 2 gives 3.14, CStr gives "3,14", the split gives "3" and "14",
    ''' and the result is "3.14". It returns Nothing for non-numeric text. EchoOn False suppresses
    ''' the message box.
    ''' </summary>
    Public Shared Function cTOd(ByVal commaNum As String, Optional ByVal rnd As Integer = -1, Optional ByVal EchoOn As Boolean = True) As String

        If Not IsNumeric(commaNum) Then
            If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated("FATAL ERROR: Converting double comma data type to double dot data type because it is no number " & Chr(13) & Chr(10) & "Wrong number is: " & commaNum, MsgBoxStyle.Critical, "FATAL ERROR")
            Return Nothing
        End If
        Dim db As Double = commaNum
        If rnd >= 0 Then db = Decimal.Round(CDec(db), rnd)
        ' CStr uses the current culture, so a comma appears only where it is the decimal
        ' separator. Under a dot culture there is a single part, and case 0 returns the number
        ' unchanged.
        Dim s() As String = Split(CStr(db), ",")
        Select Case UBound(s)
            Case 0
                Return db.ToString
            Case 1
                Return s(0) & "." & s(1)
            Case Else
                If EchoOn Then Ixleza.Controls.UI.MsgboxTranslated("FATAL ERROR: Converting double comma data type to double dot data type " & Chr(13) & Chr(10) & "Wrong number is: " & commaNum.ToString, MsgBoxStyle.Critical, "FATAL ERROR")
                Return Nothing
        End Select
    End Function
    ''' <summary>
    ''' CInt rounds fractions to the nearest even integer, so "2.5" gives "2" and "3.5" gives "4".
    ''' Text outside the Integer range throws OverflowException instead of returning Nothing.
    ''' </summary>
    Public Shared Function NtoI(ByVal n As String) As String
        If IsNothing(n) Then Return Nothing
        If Not IsNumeric(n) Then Return Nothing
        Return CStr(CInt(n))
    End Function

#Region "Image Load/Save s BD"

    ' Načtení obrázku dle Params
    ' Nenalezeno = null
    Public Shared Function Image_Get(ByVal ID As Integer, ByVal ImgTableName As String, ByVal ImgColName As String) As Image
        ' The table and column names are inserted into the SQL as given. The method expects
        ' exactly one row, and zero rows, several rows or a DBNull cell all yield Nothing.
        ' Exceptions are reported through ErrorHandler and also yield Nothing rather than
        ' propagating.
        Try
            Dim adapt As SqlDataAdapter
            Dim dataset As DataSet

            adapt = New SqlDataAdapter("SELECT " & ImgColName & " FROM " & ImgTableName & " WHERE ID = " & ID, Database.Connection)
            dataset = New DataSet()
            adapt.Fill(dataset)
            If dataset.Tables(0).Rows.Count = 1 Then
                If Not IsDBNull(dataset.Tables(0).Rows(0).Item(0)) Then
                    Dim ByteArray As System.Array
                    ByteArray = CType(dataset.Tables(0).Rows(0).Item(0), Array)
                    ' The stream is left open, which Image.FromStream needs for as long as the
                    ' returned image is in use.
                    Dim MemStream As New IO.MemoryStream(CType(ByteArray, Byte()))
                    Image_Get = Image.FromStream(MemStream)
                Else
                    Image_Get = Nothing
                End If
            Else
                Image_Get = Nothing
            End If

            Database.Close(adapt)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Image_Get = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Saves an image in two statements. The first fills the metadata of the row whose ID comes
    ''' from Database.NewID, and the second writes the bytes into the same row. Both UPDATEs rely on
    ''' a row with ID iZnak existing. On success it returns IDSpec, the value passed in, not the new
    ''' image ID. It returns -1 after any error.
    ''' </summary>
    Public Shared Function UZIVATELE_SaveObrazek(ByVal Soubor As String, ByVal IDSpec As Integer, ByVal Nazev As String, ByVal Popis As String) As Integer
        ' Any runtime error jumps to ErrHandl, which closes file number 1 and shows
        ' Err.Description.
        On Error GoTo ErrHandl
        Dim iZnak As Integer
        Dim adapt As SqlDataAdapter

        ' Otevření souboru a načtení do pole
        FileOpen(1, Soubor, OpenMode.Binary, OpenAccess.Read)
        ' The upper bound is the length minus one, so the array matches the file size exactly. An
        ' empty file gives an empty array.
        ReDim TheBytes(FileLen(Soubor) - 1)
        FileGet(1, TheBytes)
        FileClose({1})

        iZnak = Database.NewID("UZIVATELE_Obrazky")

        adapt = New SqlDataAdapter("UPDATE UZIVATELE_Obrazky SET ID_Uzivatel = " & CStr(IDSpec) & ", Obrazek_Nazev = @Nazev, Obrazek_Popis = @Popis, Obrazek_Soubor = @Soubor, Obrazek_Pripona = @Pripona WHERE ID = " & iZnak, Database.Connection)
        adapt.SelectCommand.Parameters.AddWithValue("@Nazev", If(Nazev, String.Empty))
        adapt.SelectCommand.Parameters.AddWithValue("@Popis", If(Popis, String.Empty))
        ' Rnd() lies in [0,1), so CLng rounds it to 0 or 1 and the name ends in that digit. In the
        ' pattern, hh is a 12-hour hour.
        adapt.SelectCommand.Parameters.AddWithValue("@Soubor", Trim(Format(Now, "ddMMyyyyhhmmss" & CStr(CLng(Rnd()) \ 1))))
        ' The extension is the last three characters of the path, so "photo.jpg" gives "jpg". A
        ' path shorter than three characters throws and ends in ErrHandl.
        adapt.SelectCommand.Parameters.AddWithValue("@Pripona", Soubor.Substring(Soubor.Length - 3, 3))
        adapt.SelectCommand.ExecuteNonQuery()
        Database.Close(adapt)

        adapt = New SqlDataAdapter

        adapt.UpdateCommand = New SqlCommand("UPDATE UZIVATELE_Obrazky SET Obrazek = @Obrazek WHERE ID = " & CStr(iZnak), Database.Connection)
        ' Passing the array as a parameter sends the binary content unaltered.
        adapt.UpdateCommand.Parameters.AddWithValue("@Obrazek", TheBytes)
        adapt.UpdateCommand.ExecuteNonQuery()
        Database.Close(adapt)

        ' This return sits before the label so that a successful call does not fall into the
        ' handler.
        Return IDSpec
ErrHandl:
        FileClose({1})
        Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.Critical)
        Return -1
    End Function

    ' Provede rychlé smazání obrázku dle Params
    Public Shared Sub Image_Clear(ByVal ID As Integer, ByVal ImgTableName As String, ByVal ImgColName As String)
        ' Sets the column to NULL and keeps the row, so Image_Get for the same ID then returns
        ' Nothing. Errors are reported and not rethrown.
        Try
            Dim adapt As SqlDataAdapter

            adapt = New SqlDataAdapter("UPDATE " & ImgTableName & " SET " & ImgColName & " = NULL WHERE ID = " & ID, Database.Connection)
            adapt.SelectCommand.ExecuteNonQuery()
            Database.Close(adapt)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ' Provede smazání obrázkového řádku z DB dle Params
    Public Shared Sub Image_DeleteTableRow(ByVal ID As Integer, ByVal ImgTableName As String)
        ' Removes the whole row; T-SQL accepts DELETE without FROM. Errors are reported and not
        ' rethrown.
        Try
            Dim adapt As SqlDataAdapter
            adapt = New SqlDataAdapter("DELETE " & ImgTableName & " WHERE ID = " & ID, Database.Connection)
            adapt.SelectCommand.ExecuteNonQuery()
            Database.Close(adapt)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region "Zamestnanci"

    ''' <summary>
    ''' Lists employees as "Prijmeni Jmeno", sorted by Prijmeni, and then selects SelectedID through
    ''' FindComboItem. The -1 "&lt;není&gt;" entry is added only when AllowFree is False. Items are
    ''' appended without clearing, so repeated calls duplicate them.
    ''' </summary>
    Public Shared Sub FillZamestnanci(ByVal sender As UltraComboEditor, ByVal SelectedID As Object, Optional ByVal AllowFree As Boolean = False)
        Dim adapt As New SqlDataAdapter("SELECT ID, ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') AS tJmeno FROM UZIVATELE WHERE Je_Zamestnanec = 1 ORDER BY Prijmeni", Database.Connection)
        Dim ds As New DataSet
        Dim dr As DataRowCollection
        Dim xi As Integer

        adapt.Fill(ds)
        dr = ds.Tables(0).Rows
        If Not AllowFree Then sender.Items.Add(-1, "<není>")
        For xi = 0 To dr.Count - 1
            sender.Items.Add(CInt(dr(xi).Item("ID")), dr(xi).Item("tJmeno").ToString)
        Next
        FindComboItem(sender, SelectedID)

    End Sub

    ''' <summary>
    ''' The DataValue comparison is late-bound between Objects. A DBNull ID skips the search. With
    ''' no match the first item is selected, which is the -1 placeholder when FillZamestnanci added
    ''' it. An empty list is left untouched.
    ''' </summary>
    Public Shared Sub FindComboItem(ByVal sender As UltraComboEditor, ByVal ID As Object)
        Dim xi As Integer

        If Not IsDBNull(ID) Then
            For xi = 0 To sender.Items.Count - 1
                If sender.Items(xi).DataValue = ID Then
                    sender.SelectedItem = sender.Items(xi)
                    Exit Sub
                End If
            Next
        End If
        If sender.Items.Count > 0 Then sender.SelectedIndex = 0
    End Sub

    Public Shared Sub FillNadrizenaOsoba(ByVal sender As UltraComboEditor, ByVal SelectedID As Object)

        ' SelectedID must convert to Integer, and CInt throws on DBNull.
        Core.NETCore.Users.UI.FillListOfUsers(sender, CInt(SelectedID), UserTypes.vedouci, False, False, False)

    End Sub

    Public Shared Function Zamestnanec_CreateNew(ByVal IsAdmin As Boolean) As stctZamestnanec
        ' Returning Nothing for a Structure yields its default value, with both IDs 0 and IsOK
        ' False.
        Return Nothing
    End Function

    Public Shared Function GetZamestnanecNameByID(ByVal ID As Integer) As String
        Dim adapt As SqlDataAdapter
        Dim ds As DataSet

        ' LTRIM removes only the leading space left by an empty Titul_Pred. With empty titles,
        ' Jmeno "X" and Prijmeni "Y" give "X Y " with a trailing space. Any count of rows other
        ' than one returns Nothing.
        adapt = New SqlDataAdapter("SELECT LTRIM(ISNULL(dbo.UZIVATELE.Titul_Pred, '') + N' ' + ISNULL(dbo.UZIVATELE.Jmeno, '') + N' ' + ISNULL(dbo.UZIVATELE.Prijmeni, '') + N' ' + ISNULL(dbo.UZIVATELE.Titul_Za, '')) AS Zamestnanec FROM UZIVATELE WHERE ID = " & CStr(ID), Database.Connection)
        ds = New DataSet()
        adapt.Fill(ds)
        If ds.Tables(0).Rows.Count = 1 Then
            GetZamestnanecNameByID = CStr(ds.Tables(0).Rows(0).Item("Zamestnanec"))
        Else
            GetZamestnanecNameByID = Nothing
        End If

        ds = Nothing
        adapt = Nothing
    End Function

#Region "Pracovní pomery zaměstnanců"

    ''' <summary>
    ''' The numbers for Ukoncen, Aktivni and BudeNastoupen (0, 1, 2) match what
    ''' Zamestnanec_AktualizaceZamestance writes to PracovniPomer_Aktivni in the corresponding
    ''' situations.
    ''' </summary>
    Public Enum enumPracovniPomerStav
        Neexistuje = -1
        Ukoncen = 0
        Aktivni = 1
        BudeNastoupen = 2
    End Enum

    ''' <summary>
    ''' JeDatumOd and JeDatumDo record whether Vznik and RozvazaniDen were non-null. When one is
    ''' False, the matching Date and Value fields keep their defaults.
    ''' </summary>
    Public Structure stctPracovniPomery
        Dim ID_PracovniPomer As Integer
        Dim ID_Zamestnanec As Integer
        Dim DatumOd As Date
        Dim DatumOdValue As Integer
        Dim JeDatumOd As Boolean
        Dim DatumDo As Date
        Dim DatumDoValue As Integer
        Dim JeDatumDo As Boolean
        Dim Stav As enumPracovniPomerStav
    End Structure

    Public Structure stctZamestnanec
        Dim ID_Zamestnanec As Integer
        Dim ID_PracovniPomer As Integer
        Dim IsOK As Boolean
    End Structure

    ' Vrací poslední platný pracovní poměr
    Public Shared Function PracovniPomer_GetLast(ByVal ID_Zamestnanec As Integer) As stctPracovniPomery
        Dim adapt As SqlDataAdapter
        Dim ds As New DataSet
        Dim dr As DataRowCollection
        Dim xx As New stctPracovniPomery
        adapt = New SqlDataAdapter("SELECT ID, Vznik, RozvazaniDen, Aktivni FROM PERSONALISTIKA_PracovniPomer WHERE (ID_Zamestnanec = " & CStr(ID_Zamestnanec) & ") ORDER BY Vznik DESC", Database.Connection)
        adapt.Fill(ds)
        Database.Close(adapt)

        If ds.Tables(0).Rows.Count = 0 Then
            xx.ID_PracovniPomer = -1
            xx.Stav = enumPracovniPomerStav.Neexistuje
        Else
            dr = ds.Tables(0).Rows
            xx.ID_PracovniPomer = CInt(dr(0).Item("ID"))
            If IsDBNull(dr(0).Item("Vznik")) Then
                xx.JeDatumOd = False
            Else
                xx.JeDatumOd = True
                xx.DatumOd = CDate(dr(0).Item("Vznik"))
                xx.DatumOdValue = Yearbook.GetDateToValue(xx.DatumOd)
            End If
            If IsDBNull(dr(0).Item("RozvazaniDen")) Then
                xx.JeDatumDo = False
            Else
                xx.JeDatumDo = True
                xx.DatumDo = CDate(dr(0).Item("RozvazaniDen"))
                xx.DatumDoValue = Yearbook.GetDateToValue(xx.DatumDo)
            End If
            ' A missing start means Neexistuje. With no end date, a start at or before now is
            ' Aktivni and a later start is BudeNastoupen. With both dates, a future start is
            ' BudeNastoupen, an end at or before now is Ukoncen, and otherwise it is Aktivni.
            ' Example: start yesterday and end tomorrow gives Aktivni; an end exactly now already
            ' counts as Ukoncen.
            If Not xx.JeDatumOd Then
                xx.Stav = enumPracovniPomerStav.Neexistuje
            ElseIf Not xx.JeDatumDo Then
                If xx.DatumOd <= Yearbook.GetServerDateTime() Then xx.Stav = enumPracovniPomerStav.Aktivni Else xx.Stav = enumPracovniPomerStav.BudeNastoupen
            ElseIf xx.DatumOd > Yearbook.GetServerDateTime() Then
                xx.Stav = enumPracovniPomerStav.BudeNastoupen
            ElseIf xx.DatumDo <= Yearbook.GetServerDateTime() Then
                xx.Stav = enumPracovniPomerStav.Ukoncen
            Else
                xx.Stav = enumPracovniPomerStav.Aktivni
            End If
        End If

        ds = Nothing
        adapt.Dispose()
        adapt = Nothing

        Return xx
    End Function

    ''' <summary>
    ''' Reads one record by its ID with the same status rules as PracovniPomer_GetLast, and
    ''' additionally fills ID_Zamestnanec from the row.
    ''' </summary>
    Public Shared Function PracovniPomer_Get(ByVal ID_PracovniPomer As Integer) As stctPracovniPomery
        Dim adapt As SqlDataAdapter
        Dim ds As New DataSet
        Dim dr As DataRowCollection
        Dim xx As New stctPracovniPomery

        adapt = New SqlDataAdapter("SELECT ID, ID_Zamestnanec, Vznik, RozvazaniDen, Aktivni FROM PERSONALISTIKA_PracovniPomer WHERE (ID = " & CStr(ID_PracovniPomer) & ") ORDER BY Vznik DESC", Database.Connection)
        adapt.Fill(ds)

        If ds.Tables(0).Rows.Count = 0 Then
            xx.ID_PracovniPomer = -1
            xx.Stav = enumPracovniPomerStav.Neexistuje
        Else
            dr = ds.Tables(0).Rows
            xx.ID_PracovniPomer = CInt(dr(0).Item("ID"))
            xx.ID_Zamestnanec = CInt(dr(0).Item("ID_Zamestnanec"))
            If IsDBNull(dr(0).Item("Vznik")) Then
                xx.JeDatumOd = False
            Else
                xx.JeDatumOd = True
                xx.DatumOd = CDate(dr(0).Item("Vznik"))
                xx.DatumOdValue = Yearbook.GetDateToValue(xx.DatumOd)
            End If
            If IsDBNull(dr(0).Item("RozvazaniDen")) Then
                xx.JeDatumDo = False
            Else
                xx.JeDatumDo = True
                xx.DatumDo = CDate(dr(0).Item("RozvazaniDen"))
                xx.DatumDoValue = Yearbook.GetDateToValue(xx.DatumDo)
            End If
            If Not xx.JeDatumOd Then
                xx.Stav = enumPracovniPomerStav.Neexistuje
            ElseIf Not xx.JeDatumDo Then
                If xx.DatumOd <= Yearbook.GetServerDateTime() Then xx.Stav = enumPracovniPomerStav.Aktivni Else xx.Stav = enumPracovniPomerStav.BudeNastoupen
            ElseIf xx.DatumOd > Yearbook.GetServerDateTime() Then
                xx.Stav = enumPracovniPomerStav.BudeNastoupen
            ElseIf xx.DatumDo <= Yearbook.GetServerDateTime() Then
                xx.Stav = enumPracovniPomerStav.Ukoncen
            Else
                xx.Stav = enumPracovniPomerStav.Aktivni
            End If
        End If

        Database.Close(adapt)
        Return xx
    End Function

    ''' <summary>
    ''' Returns one element per record, newest start first, each classified like
    ''' PracovniPomer_GetLast. It never returns an empty array. With no rows, it returns a single
    ''' element with ID -1 and Neexistuje, so callers can always loop over the result.
    ''' </summary>
    Public Shared Function PracovniPomer_GetCollection(ByVal ID_Zamestnanec As Integer) As stctPracovniPomery()
        Dim adapt As SqlDataAdapter
        Dim ds As New DataSet
        Dim dr As DataRowCollection
        Dim xx() As stctPracovniPomery = Nothing
        Dim xi As Integer

        adapt = New SqlDataAdapter("SELECT ID, Vznik, RozvazaniDen, Aktivni FROM PERSONALISTIKA_PracovniPomer WHERE ID_Zamestnanec = " & CStr(ID_Zamestnanec) & " ORDER BY Vznik DESC", Database.Connection)
        adapt.Fill(ds)
        Database.Close(adapt)
        If ds.Tables(0).Rows.Count = 0 Then
            ReDim xx(0)
            xx(0).ID_PracovniPomer = -1
            xx(0).Stav = enumPracovniPomerStav.Neexistuje
        Else
            dr = ds.Tables(0).Rows
            For xi = 0 To ds.Tables(0).Rows.Count - 1
                ' The array grows by one element per row.
                ReDim Preserve xx(xi)
                xx(xi).ID_PracovniPomer = CInt(dr(xi).Item("ID"))
                ' The employee ID is copied from the argument, not read from the row.
                xx(xi).ID_Zamestnanec = ID_Zamestnanec
                If IsDBNull(dr(xi).Item("Vznik")) Then
                    xx(xi).JeDatumOd = False
                Else
                    xx(xi).JeDatumOd = True
                    xx(xi).DatumOd = CDate(dr(xi).Item("Vznik"))
                    xx(xi).DatumOdValue = Yearbook.GetDateToValue(xx(xi).DatumOd)
                End If
                If IsDBNull(dr(xi).Item("RozvazaniDen")) Then
                    xx(xi).JeDatumDo = False
                Else
                    xx(xi).JeDatumDo = True
                    xx(xi).DatumDo = CDate(dr(xi).Item("RozvazaniDen"))
                    xx(xi).DatumDoValue = Yearbook.GetDateToValue(xx(xi).DatumDo)
                End If
                If Not xx(xi).JeDatumOd Then
                    xx(xi).Stav = enumPracovniPomerStav.Neexistuje
                ElseIf Not xx(xi).JeDatumDo Then
                    If xx(xi).DatumOd <= Yearbook.GetServerDateTime() Then xx(xi).Stav = enumPracovniPomerStav.Aktivni Else xx(xi).Stav = enumPracovniPomerStav.BudeNastoupen
                ElseIf xx(xi).DatumOd > Yearbook.GetServerDateTime() Then
                    xx(xi).Stav = enumPracovniPomerStav.BudeNastoupen
                ElseIf xx(xi).DatumDo <= Yearbook.GetServerDateTime() Then
                    xx(xi).Stav = enumPracovniPomerStav.Ukoncen
                Else
                    xx(xi).Stav = enumPracovniPomerStav.Aktivni
                End If
            Next
        End If
        ds = Nothing
        adapt.Dispose()
        adapt = Nothing

        Return xx
    End Function

    ''' <summary>
    ''' Rebuilds the combo from PracovniPomer_GetCollection. Each record becomes an item labelled by
    ''' its state, its start and, when present, " - end". A record with only a start that is still
    ''' running shows as "Aktivní: " followed by the start date. Each Neexistuje element, whether
    ''' from no records or a null Vznik, becomes a "&lt;Není&gt;" item with value -1.
    ''' </summary>
    Public Shared Sub PracovniPomer_FillCombo(ByVal ID_Zamestnanec As Integer, ByVal CboObject As UltraComboEditor, Optional ByVal Selected_PP As Integer = 0)
        Dim xi As Integer
        Dim xx() As stctPracovniPomery
        Dim xp As String = ""

        CboObject.Items.Clear()

        xx = PracovniPomer_GetCollection(ID_Zamestnanec)
        For xi = 0 To xx.Length - 1
            If xx(xi).Stav = enumPracovniPomerStav.Neexistuje Then
                CboObject.Items.Add(-1, "<Není>")
            Else
                Select Case xx(xi).Stav
                    Case enumPracovniPomerStav.Aktivni
                        xp = "Aktivní: "
                    Case enumPracovniPomerStav.BudeNastoupen
                        xp = "Bude nastoupen: "
                    Case enumPracovniPomerStav.Ukoncen
                        xp = "Ukončen: "
                End Select

                xp = xp & xx(xi).DatumOd.ToShortDateString
                If xx(xi).JeDatumDo Then xp = xp & " - " & xx(xi).DatumDo.ToShortDateString

                CboObject.Items.Add(xx(xi).ID_PracovniPomer, xp)
            End If
        Next xi
        xx = Nothing

        ' After Exit For, xi holds the matching index. If the loop runs out, xi equals
        ' Items.Count, and the next line then selects the first, newest item. That is the outcome
        ' for the default Selected_PP of 0 unless a record has ID 0.
        For xi = 0 To CboObject.Items.Count - 1
            If CboObject.Items(xi).DataValue = Selected_PP Then
                CboObject.SelectedIndex = xi
                Exit For
            End If
        Next
        If xi = CboObject.Items.Count Then CboObject.SelectedIndex = 0
    End Sub

#End Region

    ' Aktualizuje zaměstnance
    Public Shared Sub Zamestnanec_AktualizaceZamestance(ByVal ID_Zamestnanec As Integer)
        Dim adapt, adaptUPD As SqlDataAdapter
        Dim ds As New DataSet

        adapt = New SqlDataAdapter("SELECT * FROM PERSONALISTIKA_PracovniPomer WHERE (ID_Zamestnanec = " & CStr(ID_Zamestnanec) & ") AND (Vznik <= GETDATE()) AND ((RozvazaniAno = 0) OR ((RozvazaniAno = 1) AND (RozvazaniDen > GETDATE())))", Database.Connection)
        adapt.Fill(ds)
        Database.Close(adapt)

        If ds.Tables(0).Rows.Count = 1 Then
            adaptUPD = New SqlDataAdapter("UPDATE UZIVATELE SET PracovniPomer_Aktivni = 1, PracovniPomer_ID = " & ds.Tables(0).Rows(0).Item("ID") & " " & "WHERE ID = " & ID_Zamestnanec, Database.Connection)
            adaptUPD.SelectCommand.ExecuteNonQuery()
            Database.Close(adaptUPD)
        ElseIf ds.Tables(0).Rows.Count > 1 Then
            adaptUPD = New SqlDataAdapter("UPDATE UZIVATELE SET PracovniPomer_Aktivni = 0, PracovniPomer_ID = -1 WHERE ID = " & ID_Zamestnanec, Database.Connection)
            adaptUPD.SelectCommand.ExecuteNonQuery()
            Database.Close(adaptUPD)
        Else
            adapt = New SqlDataAdapter("SELECT * FROM PERSONALISTIKA_PracovniPomer WHERE (ID_Zamestnanec = " & CStr(ID_Zamestnanec) & ") AND (Vznik > GETDATE()) AND (RozvazaniAno = 0)", Database.Connection)
            ds = New DataSet
            adapt.Fill(ds)
            Database.Close(adapt)

            If ds.Tables(0).Rows.Count = 1 Then
                adaptUPD = New SqlDataAdapter("UPDATE UZIVATELE SET PracovniPomer_Aktivni = 2, PracovniPomer_ID = -1 WHERE ID = " & ID_Zamestnanec, Database.Connection)
            Else
                adaptUPD = New SqlDataAdapter("UPDATE UZIVATELE SET PracovniPomer_Aktivni = 0, PracovniPomer_ID = -1 WHERE ID = " & ID_Zamestnanec, Database.Connection)
            End If
            adaptUPD.SelectCommand.ExecuteNonQuery()
            Database.Close(adaptUPD)
        End If
    End Sub

    ''' <summary>
    ''' Uses the same condition as the first query of Zamestnanec_AktualizaceZamestance to set
    ''' Aktivni on every record of the employee. Example: a past Vznik with RozvazaniAno 1 and a
    ''' past RozvazaniDen gives 0.
    ''' </summary>
    Public Shared Sub Zamestnanec_AktualizujAktivituPracovnihoPomeru(ByVal ID_Zamestnanec As Integer)
        Dim adapt As SqlDataAdapter

        adapt = New SqlDataAdapter("UPDATE PERSONALISTIKA_PracovniPomer SET Aktivni = CASE WHEN (Vznik <= GETDATE()) AND ((RozvazaniAno = 0) OR ((RozvazaniAno = 1) AND (RozvazaniDen > GETDATE()))) THEN 1 ELSE 0 END WHERE ID_Zamestnanec = " & CStr(ID_Zamestnanec), Database.Connection)
        adapt.SelectCommand.ExecuteNonQuery()
        Database.Close(adapt)
    End Sub

    ''' <summary>
    ''' For every user with Je_Zamestnanec = 1, it refreshes the per-record Aktivni flags and then
    ''' the UZIVATELE summary. That costs one UPDATE plus two or three further statements per
    ''' employee.
    ''' </summary>
    Public Shared Sub Zamestnanec_DopocitejVsechnyAktivity()
        Dim adapt As SqlDataAdapter
        Dim ds As New DataSet
        Dim xi As Integer

        adapt = New SqlDataAdapter("SELECT ID FROM UZIVATELE WHERE Je_Zamestnanec = 1", Database.Connection)
        adapt.Fill(ds)
        Database.Close(adapt)

        For xi = 0 To ds.Tables(0).Rows.Count - 1
            Zamestnanec_AktualizujAktivituPracovnihoPomeru(CInt(ds.Tables(0).Rows(xi).Item("ID")))
            Zamestnanec_AktualizaceZamestance(CInt(ds.Tables(0).Rows(xi).Item("ID")))
        Next

        ds = Nothing
        adapt.Dispose()
        adapt = Nothing
    End Sub

#End Region

End Class
