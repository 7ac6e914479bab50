Namespace Export

    ''' <summary>Společné typy exportů do jiných systémů.</summary>
    Public Class Export

        ''' <summary>Výsledek exportu: úspěch a popis (text chyby nebo zpráva o přerušení).</summary>
        Public Class ExportResponse
            Public ReadOnly Successfully As Boolean
            Public ReadOnly Description As String

            Public Sub New(ByVal Successfully As Boolean, Optional ByVal Description As String = "")
                Me.Successfully = Successfully
                Me.Description = Description
            End Sub
        End Class

    End Class

End Namespace
