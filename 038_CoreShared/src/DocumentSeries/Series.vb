' Holds a document type and its number in a NumLine; only the two-argument constructor sets Valid
' to True.
Namespace DocumentSeries
Friend Class Series


    Public Shared Function GetFinalSeries(ByVal DruhDokladuID As Enums.DocumentType, ByVal IDStredisko As Integer) As NumLine
        ' Both arguments are ignored; the result has Valid False, an empty Number and
        ' DocumentType._NA.
        Return New NumLine
    End Function

    Public Class NumLine
        Public Property DruhDokladu As Enums.DocumentType = Enums.DocumentType._NA
        Public Property Number As String = ""
        Public Property Valid As Boolean = False

        Public Sub New(ByVal DruhDokladu As Enums.DocumentType, ByVal Cislo As String)
            Me.DruhDokladu = DruhDokladu
            Me.Number = Cislo
            Me.Valid = True
        End Sub

        Public Sub New()
            Me.Valid = False
        End Sub
    End Class
End Class
End Namespace
