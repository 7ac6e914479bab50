Imports System.Data.SqlClient

Namespace NETCore.Documents
''' <summary>Nastaveni dokladu: vychozi (zakladni) tiskopisy.</summary>
Public Class Settings
    Public Class Printing
        ''' <summary>
        ''' Zakladni tiskopis (PRINT_Report.ID) pro vychozi tiskopis Tiskopis (Z_SYSTEM_GLOBAL_SETTING
        ''' SET_ID 100019000 + tiskopis); -1, kdyz neni nastaven.
        ''' </summary>
        Public Shared Function IDBaseReport(ByVal Tiskopis As Doklady.Vydane.Enums.VychoziTiskopisy) As Integer
            Dim v As String = Database.Scalar("SELECT SET_VALUE FROM Z_SYSTEM_GLOBAL_SETTING WITH (NOLOCK) WHERE SET_ID=@ID", "@ID", 100019000 + CInt(Tiskopis)) & ""
            If v = "" Then Return -1
            Return CInt(Val(v))
        End Function
    End Class
End Class
End Namespace
