Namespace Printing
Partial Public Module Print

    ''' <summary>Kod data na skladovem stitku: rok a mesic (yyMM).</summary>
    Public Function GenerateLabelCode(ByVal Datum As Date) As String
        Return Datum.ToString("yyMM")
    End Function

    ''' <summary>
    ''' Tisk skladoveho stitku IDReport s obsahem Obsah na tiskarnu Printer v Kopie kopiich: uloha
    ''' JobName jde do tiskove fronty (Print), texty stitku jako "Pole=hodnota" oddelene ";" v
    ''' prvnim vyberu. S Nahled se stitek jen zobrazi.
    ''' </summary>
    Public Function PrintStitekOnLocal(ByVal IDReport As Integer, ByVal Printer As String, ByVal Kopie As String, ByVal JobName As String, ByVal Obsah As ObsahStitku, ByVal Nahled As Boolean) As Boolean
        Dim Texty = String.Join(";", GetType(ObsahStitku).GetFields.Select(Function(f) f.Name & "=" & f.GetValue(Obsah)))
        If Nahled Then
            NahledTisk(IDReport, Texty, DocName:=JobName)
            Return True
        End If
        Return Print(IDReport, JobName, Texty, Printer:=Printer, Copies:=CInt(Val(Kopie)))
    End Function

End Module
End Namespace
