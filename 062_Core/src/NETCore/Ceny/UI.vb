Namespace NETCore.Ceny
''' <summary>Editory globalnich cenovych ciselniku.</summary>
Public Class UI
    ''' <summary>Cenove hladiny (GLOBAL_CenoveHladiny: nazev a zakladni rabat).</summary>
    Public Shared Sub ShowEditGlobalCenHladiny()
        Using f As New FrmCiselnikCen("Cenové hladiny", "GLOBAL_CenoveHladiny", "Nazev", "Rabat_Procenta")
            f.ShowDialog()
        End Using
    End Sub
    ''' <summary>Cenove oblasti (regionalni ceniky, GLOBAL_CenoveOblasti).</summary>
    Public Shared Sub ShowEditGlobalCenOblasti()
        Using f As New FrmCiselnikCen("Cenové oblasti", "GLOBAL_CenoveOblasti", "Nazev")
            f.ShowDialog()
        End Using
    End Sub
End Class
End Namespace
