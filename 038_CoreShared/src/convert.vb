Public Class Convert

    Public Shared Function NUMERIC_GetFromString(ByVal cNum As String) As Double
        Dim res As Double
        Try
            ' Underscores and spaces are dropped. The first try turns commas into the current
            ' culture's decimal separator and the second turns dots into commas, so whichever
            ' separator the current culture expects can parse. Text that parses neither way gives 0.
            res = CDbl(Replace(Replace(Replace(cNum, "_", ""), " ", ""), ",", System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator))
        Catch
            Try
                res = CDbl(Replace(Replace(Replace(cNum, "_", ""), " ", ""), ".", ","))
            Catch
                res = 0
            End Try
        End Try
        Return res
    End Function

    Public Shared Function NUMERIC_IsNumber(ByVal Num As String) As Boolean
        Try
            Dim snum As Double = Num
            Return True
        Catch
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Pads with leading zeros to NumCount digits; for example, Number 42 with NumCount 5 gives
    ''' "00042".
    ''' </summary>
    Public Shared Function NUMERIC_FormatInt(Number As Long, NumCount As Integer) As String

        Dim FormatString As String = ""
        Dim i As Integer

        For i = 1 To NumCount

            FormatString = FormatString & "0"

        Next i

        NUMERIC_FormatInt = Format(Number, FormatString)

    End Function


End Class
