Namespace NETCore.Accounting.VAT
''' <summary>
''' Sazby DPH (GLOBAL_DPH_Sazby) ve formularich: hodnotu sazby a sazbu podle hodnoty drzi
''' Core.Shared.Ucto.DPH.UI (038); tato trida je dedi a pridava seznam sazeb.
''' </summary>
Public Class UI
    Inherits Core.[Shared].Ucto.DPH.UI

    ''' <summary>Naplni seznam sazbami DPH (text procento) a vybere IDSelected.</summary>
    Public Shared Sub FillListOfVATTaxes(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer)
        Cbo.Items.Clear()
        Dim cm As New SqlCommand("SELECT ID, Hodnota FROM GLOBAL_DPH_Sazby ORDER BY Hodnota", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Val(rd("Hodnota") & "") & " %")
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDSelected
    End Sub

    ''' <summary>Procento sazby IDSazba pro doklad partnera IDPartner (sazba sama).</summary>
    Public Overloads Shared Function GetDPHValue(ByVal IDSazba As Integer, ByVal IDPartner As Integer) As Double
        Return GetDPHValue(IDSazba)
    End Function

End Class
End Namespace
