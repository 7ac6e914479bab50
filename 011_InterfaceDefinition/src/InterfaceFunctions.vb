' Shared helpers for turning values into SQL literal text, converting numbers and dates between
' Czech-style text and .NET values, closing ADO.NET readers and connections, fitting an image into
' a frame and building URL slugs. The class keeps no state, so its members can be called in any
' order. Shorter overloads of CorrectSQLString and cStringDate pass defaults to the longest
' overload, which does the work. GenerateSeoUrl relies on RemoveDiacritics to reduce accented
' letters to plain ones before punctuation and stop words are stripped.
Imports System.Data.SqlClient
Imports System.Drawing

Public Class InterfaceFunctions

    Shared ReadOnly Property Version As String
        Get
            Return My.Application.Info.Version.ToString
        End Get
    End Property

    ''' <summary>
    ''' Tries CDbl and reports whether it threw, so the test follows the current culture's number
    ''' format rather than Visual Basic's built-in IsNumeric rules.
    ''' </summary>
    Shared Function IsNumeric(ByVal Retezec As String) As Boolean
        Dim Cislo As Double
        Try
            Cislo = CDbl(Retezec)
            IsNumeric = True
        Catch
            IsNumeric = False
        End Try
    End Function

    ''' <summary>
    ''' Closes the reader before the command's connection; neither may be used by the caller
    ''' afterwards.
    ''' </summary>
    Shared Sub Close(ByVal rd As SqlDataReader, ByVal cm As SqlCommand)
        rd.Close()
        cm.Connection.Close()
    End Sub

    Shared Sub Close(ByVal cm As SqlCommand)
        cm.Connection.Close()
    End Sub

    ''' <summary>
    ''' The Double becomes text in the current culture, so a comma decimal separator is swapped for
    ''' the point SQL expects, e.g. 3,5 becomes "3.5".
    ''' </summary>
    Shared Function cSQLnum(ByVal num As Double) As String
        cSQLnum = Replace(num, ",", ".")
    End Function

    ''' <summary>
    ''' Nothing, DateTime's default value (year 1) and any value CDate rejects all yield the
    ''' unquoted SQL keyword Null; other dates are quoted as day.month.year with 24-hour time.
    ''' </summary>
    Shared Function cSQLDat(ByVal d As Object) As String
        Dim DateObject As DateTime
        Try
            If d Is Nothing Then
                Return "Null"
            End If

            DateObject = CDate(d)
            If DateObject.Year = 1 Then
                Return "Null"
            End If
            cSQLDat = "'" & Format$(DateObject, "dd.MM.yyyy HH:mm:ss") & "'"
        Catch
            cSQLDat = "Null"
        End Try
    End Function

    Shared Function cStringDate(ByVal d As Object, ByVal NullText As String) As String
        Return cStringDate(d, "dd.MM.yyyy HH:mm:ss", NullText)
    End Function

    Shared Function cStringDate2(ByVal D As String, ByVal DayStart As Boolean) As DateTime
        ' Z retezce vrati datovy format, pokud je ve spravnem format-u
        '  Vstupni retezec musi byt v ceskem formatu
        Dim CastiDatum As Array
        CastiDatum = Split(D, ".")
        ' The string is split on dots, so part 0 is the day, part 1 the month and part 2 the year;
        ' Val turns a non-numeric part into 0.
        cStringDate2 = New DateTime(Val(CastiDatum(2)), Val(CastiDatum(1)), Val(CastiDatum(0)))
        If DayStart Then
            ' A day start is 00:00:01 and a day end is 23:59:59, giving inclusive bounds for range
            ' filters.
            cStringDate2 = cStringDate2.AddHours(0)
            cStringDate2 = cStringDate2.AddMinutes(0)
            cStringDate2 = cStringDate2.AddSeconds(1)
        Else
            cStringDate2 = cStringDate2.AddHours(23)
            cStringDate2 = cStringDate2.AddMinutes(59)
            cStringDate2 = cStringDate2.AddSeconds(59)
        End If
    End Function

    Shared Function cStringDate(ByVal d As Object, ByVal Format As String, ByVal NullText As String) As String
        Try
            ' Database nulls are checked explicitly because Format would otherwise render DBNull
            ' instead of returning NullText.
            If d Is Nothing OrElse IsDBNull(d) Then Return NullText
            cStringDate = Strings.Format(d, Format)
        Catch
            cStringDate = NullText
        End Try
    End Function

    Shared Function cSysnum(ByVal num As String) As Double
        If num Is Nothing Then
            Return 0
        End If
        If Trim$(num).Length = 0 Then
            Return 0
        End If
        ' Commas become the current culture's decimal separator and spaces are dropped first, so
        ' "1 234,5" becomes "1234,5" in Czech and "1234.5" in English. CDbl follows the current
        ' culture. If it rejects a point, the last attempt retries with a comma. Text that still
        ' fails gives 0.
        num = Replace(num, ",", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
        num = Replace(num, " ", "")
        Try
            cSysnum = CDbl(num)
        Catch
            Try
                ' After the culture swap, commas can only remain when the culture itself uses a
                ' comma, so this attempt covers cultures that reject the comma in CDbl.
                cSysnum = CDbl(Replace(num, ",", "."))
                Exit Function
            Catch
                Try
                    cSysnum = CDbl(Replace(num, ".", ","))
                    Exit Function
                Catch
                    cSysnum = 0
                End Try
            End Try
        End Try
    End Function

    Shared Function CorrectSQLString(ByVal s As String) As String
        Return CorrectSQLString(s, 0)
    End Function

    Shared Function CorrectSQLString(ByVal s As String, ByVal MaxLen As Integer) As String
        Return CorrectSQLString(s, MaxLen, False)
    End Function

    ''' <summary>
    ''' Removes apostrophes and square brackets so the text can be embedded in a quoted SQL literal
    ''' or bracketed name; MaxLen 0 or less means no truncation, and truncation happens after
    ''' removal, e.g. "O'Neil [x]" with MaxLen 5 gives "ONeil".
    ''' </summary>
    Shared Function CorrectSQLString(ByVal s As String, ByVal MaxLen As Integer, ByVal ExtractUnsupportedChars As Boolean) As String
        Dim Spravne As String
        If s Is Nothing Then
            Return ""
        End If
        If s.Length = 0 Then
            Return s
        End If
        If ExtractUnsupportedChars Then
            ' With ExtractUnsupportedChars, spaces, dots, commas, hyphens, underscores, slashes
            ' and backslashes are also removed before the common step.
            s = Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(Replace(s, " ", ""), ".", ""), ",", ""), "-", ""), "_", ""), "/", ""), "\", ""), "[", ""), "]", "")
        End If
        Spravne = Replace(Replace(Replace(s, "'", ""), "[", ""), "]", "")
        If Spravne.Length > MaxLen And MaxLen > 0 Then Spravne = Left(Spravne, MaxLen)
        CorrectSQLString = Spravne
    End Function

    ''' <summary>
    ''' Images already smaller than the frame in both dimensions keep their size; otherwise the
    ''' dimension that overflows more fills the frame and the other shrinks by the ratio of the two
    ''' percentages. Example: an 800x600 image in a 400x400 frame gives 200 and 150 percent, so the
    ''' result is 400 by 400*150/200 = 300.
    ''' </summary>
    Public Shared Function GetOptimalImageSize(ByVal ImageSize As Size, ByVal FrameSize As Size) As Size
        Dim WidthPercentage, HeightPercentage As Integer
        Dim OptimalSize As Size

        If FrameSize.IsEmpty Then
            Return ImageSize
        End If

        If ImageSize.Width < FrameSize.Width And ImageSize.Height < FrameSize.Height Then
            Return ImageSize
        End If

        ' Percentages are rounded to whole numbers when assigned, so the aspect ratio is only
        ' approximate.
        WidthPercentage = 100 / FrameSize.Width * ImageSize.Width
        HeightPercentage = 100 / FrameSize.Height * ImageSize.Height
        If WidthPercentage > HeightPercentage Then
            OptimalSize.Width = FrameSize.Width
            OptimalSize.Height = FrameSize.Height * HeightPercentage / WidthPercentage
        ElseIf WidthPercentage < HeightPercentage Then
            OptimalSize.Width = FrameSize.Width * WidthPercentage / HeightPercentage
            OptimalSize.Height = FrameSize.Height
        Else
            If WidthPercentage = HeightPercentage Then
                Return FrameSize
            Else
                Return FrameSize
            End If
        End If

        Return OptimalSize
    End Function

    Public Shared Function GetDateFromXMLAttribute(ByVal Datum As String) As Date
        ' Slash-separated text is read with the invariant culture's month/day/year order; anything
        ' else goes through CDate in the current culture.
        If Datum.Contains("/") = True Then
            Return DateTime.Parse(Datum, System.Globalization.CultureInfo.InvariantCulture)
        Else
            Return CDate(Datum)
        End If
    End Function

    ''' <summary>
    ''' Builds "/folder/slug[/id]". Example: folder "News", title "The Café at Night", id "42" gives
    ''' "/news/cafe-night/42", since the accent is stripped and "the" and "at" are dropped.
    ''' </summary>
    Public Shared Function GenerateSeoUrl(ByVal folderPart As String, ByVal titlePart As String, ByVal idPart As String) As String
        Dim seoUrl As String
        Dim urlReplaceTitle As String = titlePart.Trim.ToLower
        urlReplaceTitle = urlReplaceTitle.Replace("<br/>", " ")
        urlReplaceTitle = urlReplaceTitle.Replace("<br />", " ")
        urlReplaceTitle = RemoveDiacritics(urlReplaceTitle)

        Dim testCharAry() As Char = "$%#@!*?;:~`+=()[]{}|\'<>,/^&"".".ToCharArray()
        urlReplaceTitle = urlReplaceTitle.Replace(".", "")
        For Each c As Char In testCharAry
            Dim cV As String = c.ToString()
            If urlReplaceTitle.Contains(cV) Then
                urlReplaceTitle = urlReplaceTitle.Replace(cV, String.Empty)
            End If
        Next
        urlReplaceTitle = urlReplaceTitle.Trim()
        urlReplaceTitle = urlReplaceTitle.Trim("-"c)

        Dim stopWords As New ArrayList()
        stopWords.Add("to")
        stopWords.Add("in")
        stopWords.Add("the")
        stopWords.Add("a")
        stopWords.Add("an")
        stopWords.Add("at")
        stopWords.Add("or")
        stopWords.Add("?")

        Dim words() As String = urlReplaceTitle.Split(" ".ToCharArray(), StringSplitOptions.RemoveEmptyEntries)
        Dim SEOTitle As String = String.Empty

        If words.Length > 0 Then
            For i As Integer = 0 To words.Length - 1
                ' The length test runs before a word is appended, so the slug can exceed 50
                ' characters by one word, and once it reaches 50 no later word is added.
                If Not stopWords.Contains(words(i)) AndAlso SEOTitle.Length < 50 Then
                    SEOTitle += words(i) & " "
                End If
            Next
            If SEOTitle.Length > 0 Then SEOTitle = SEOTitle.Remove(SEOTitle.Length - 1, 1)
        End If
        urlReplaceTitle = SEOTitle.Replace(" ", "-")
        seoUrl = "/" + folderPart.ToLower() + "/" + urlReplaceTitle
        If Not String.IsNullOrEmpty(idPart) Then
            seoUrl += "/" & idPart
        End If
        Return seoUrl
    End Function

    Public Shared Function RemoveDiacritics(ByVal s As String) As String
        ' FormD decomposes accented letters into a base letter plus combining marks, e.g. "č" into
        ' "c" and a caron; dropping the non-spacing marks leaves the base letter.
        s = s.Normalize(System.Text.NormalizationForm.FormD)
        Dim sb As New System.Text.StringBuilder()
        For i As Integer = 0 To s.Length - 1
            If Globalization.CharUnicodeInfo.GetUnicodeCategory(s.Chars(i)) <> Globalization.UnicodeCategory.NonSpacingMark Then
                sb.Append(s.Chars(i))
            End If
        Next
        Return sb.ToString()
    End Function


End Class
