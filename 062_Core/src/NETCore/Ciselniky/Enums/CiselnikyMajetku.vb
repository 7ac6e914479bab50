Namespace NETCore.Ciselniky.Enums
''' <summary>Ciselniky majetku v a_Ciselnik (CiselnikID), jak je karta majetku plni.</summary>
Public Module CiselnikyMajetku
    Public Const cn_MajetekKategorie As Integer = 301
    Public Const cn_MajetekUmisteni As Integer = 303
    Public Const cn_NazvoslovieMajetku As Integer = 333
End Module
End Namespace
