Namespace Doprava.Dopravy
''' <summary>
''' Prenos souboru zasilek na webovou sluzbu PPL. Jeji rozhrani neukazuje zadny soubor projektu,
''' proto prenos zde neni k dispozici: odpoved to rika (ResponseCode -1).
''' </summary>
Public Class PPL
    Public Class PPL_WebService_Response
        ''' <summary>0 = prenos proveden.</summary>
        Public ResponseCode As Integer
        Public ResponseString As String = ""
    End Class

    Public Shared Function SendDataToPPL(ByVal Soubor As String, ByVal URL As String) As PPL_WebService_Response
        Return New PPL_WebService_Response With {.ResponseCode = -1, .ResponseString = "Webová služba PPL není k dispozici."}
    End Function
End Class
End Namespace
