' Stand-in for the shared types of the Crystal Reports engine (CrystalDecisions.Shared): the logon
' that a report's tables take and the parameters that a report asks for.
Namespace CrystalDecisions.Shared

    ''' <summary>Server, database and account that a report table reads its rows from.</summary>
    Public Class ConnectionInfo
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""
    End Class

    Public Class TableLogOnInfo
        Public ReadOnly Property ConnectionInfo As New ConnectionInfo
    End Class

    ''' <summary>The values given to one parameter.</summary>
    Public Class ParameterValues
        Inherits List(Of Object)
        Public Sub AddValue(ByVal Value As Object)
            Add(Value)
        End Sub
    End Class

    ''' <summary>A parameter of the report; its formula name is {?Name}.</summary>
    Public Class ParameterField
        Public Property Name As String
        Public ReadOnly Property CurrentValues As New ParameterValues
    End Class

    Public Class ParameterFields
        Inherits List(Of ParameterField)
    End Class

End Namespace
