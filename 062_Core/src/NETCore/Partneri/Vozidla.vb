Namespace NETCore.Partneri
''' <summary>
''' Vozidla zakazniku (SHOP_EnhancedInfo_SPZ: SPZ, VIN a popis vozidla zakaznika CustomerID).
''' </summary>
Public Class Vozidla

    ''' <summary>Odstrani vozidlo ID.</summary>
    Public Shared Sub Delete(ByVal ID As Integer)
        Database.Execute("DELETE FROM SHOP_EnhancedInfo_SPZ WHERE ID=@ID", "@ID", ID)
    End Sub

End Class
End Namespace
