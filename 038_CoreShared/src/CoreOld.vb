''' <summary>
''' Splits a net price into VAT parts: amount = base × rate/100 and total = base + amount. For
''' example, 1000 at rate 21 gives 210 and 1210.
''' </summary>
Public Class CoreOld

    Public Structure structure_DPH
        Dim DPHZaklad As Double
        Dim DPHCastka As Double
        Dim Celkem As Double
    End Structure



    Public Shared Function NUMERIC_DPH_Vypocet(ByVal CenaBezDph As Double, ByVal SazbaDPH As Integer) As structure_DPH
        Dim strResult As New structure_DPH

        strResult.DPHCastka = CenaBezDph * (SazbaDPH / 100)
        strResult.DPHZaklad = CenaBezDph
        strResult.Celkem = strResult.DPHCastka + strResult.DPHZaklad

        Return strResult
    End Function

End Class
