Partial Public Class CoreOld
    ''' <summary>
    ''' Odpověď výběru z číselníku (Ciselniky.Ciselnik.GetCiselnik): ID vybrané položky, název
    ''' číselníku a hodnoty Val_1 až Val_8 vybrané položky.
    ''' </summary>
    Public Structure structure_CntrResponse
        Public cn_ID As Integer
        Public cn_Nazev As String
        Public cn_Value_1 As String
        Public cn_Value_2 As String
        Public cn_Value_3 As String
        Public cn_Value_4 As String
        Public cn_Value_5 As String
        Public cn_Value_6 As String
        Public cn_Value_7 As String
        Public cn_Value_8 As String
    End Structure
End Class
