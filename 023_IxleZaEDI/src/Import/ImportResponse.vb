' An unchangeable import result: a success flag, a description, and three collections for added,
' ignored and failed rows.
Namespace Import

    ''' <summary>Výsledek importu: úspěch, popis chyby a řádky přidané, vynechané a chybné.</summary>
    Public Class ImportResponse
        Public ReadOnly Successfully As Boolean
        Public ReadOnly Description As String
        Public ReadOnly SuccessfulAdd As Collection
        Public ReadOnly IgnoredAdd As Collection
        Public ReadOnly UnSuccessfulAdd As Collection

        ''' <summary>
        ''' Keeps the caller's collection references as they are; ReadOnly stops the fields from
        ''' being reassigned but not the collections from being changed.
        ''' </summary>
        Public Sub New(ByVal Successfully As Boolean, ByVal Description As String, ByVal SuccessfulAdd As Collection, ByVal IgnoredAdd As Collection, ByVal UnSuccessfulAdd As Collection)
            Me.Successfully = Successfully
            Me.Description = Description
            Me.SuccessfulAdd = SuccessfulAdd
            Me.IgnoredAdd = IgnoredAdd
            Me.UnSuccessfulAdd = UnSuccessfulAdd
        End Sub
    End Class

End Namespace
