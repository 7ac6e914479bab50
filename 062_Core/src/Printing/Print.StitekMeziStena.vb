Namespace Printing
Partial Public Module Print

    ''' <summary>
    ''' Tisk stitku na polici IDReport s texty Stitek na tiskarnu Printer v Kopie kopiich, jako
    ''' PrintStitekOnLocal: texty "Pole=hodnota" oddelene ";" jdou s ulohou JobName do tiskove fronty.
    ''' </summary>
    Public Function PrintStitekMeziStenaOnLocal(ByVal IDReport As Integer, ByVal Printer As String, ByVal Kopie As String, ByVal JobName As String, ByVal Stitek As StitekMeziStena, ByVal Nahled As Boolean) As Boolean
        Dim Texty = "Nazev=" & Stitek.Nazev & ";KodZbozi=" & Stitek.KodZbozi & ";CarKod=" & Stitek.CarKod
        If Nahled Then
            NahledTisk(IDReport, Texty, DocName:=JobName)
            Return True
        End If
        Return Print(IDReport, JobName, Texty, Printer:=Printer, Copies:=CInt(Val(Kopie)))
    End Function

End Module
End Namespace
