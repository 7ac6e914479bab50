Namespace NakladoveListy
''' <summary>
''' Nakladove listy (DOPRAVA_NakladoveListy) podle ID.
''' </summary>
Public Class NakladovyList

    ''' <summary>Kod zasilky dle dopravni sluzby (EAN_Dynamic); neexistujici list da "".</summary>
    Public Shared Property EANDynamic(ByVal ID As Integer) As String
        Get
            Return Trim(NETCore.Database.Scalar("SELECT EAN_Dynamic FROM DOPRAVA_NakladoveListy WHERE ID=@ID", "@ID", ID) & "")
        End Get
        Set(ByVal value As String)
            NETCore.Database.Execute("UPDATE DOPRAVA_NakladoveListy SET EAN_Dynamic=@EAN WHERE ID=@ID", "@EAN", value & "", "@ID", ID)
        End Set
    End Property

End Class
End Namespace
