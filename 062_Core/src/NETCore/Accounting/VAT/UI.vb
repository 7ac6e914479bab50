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


    ''' <summary>Platna zakladni sazba (IDKey 1; 4 a 5 jsou drivejsi sazby, jak je cte 038).</summary>
    Public Shared ReadOnly Property DPHSazbaZakladni As Double
        Get
            Return Sazba(1)
        End Get
    End Property

    ''' <summary>Platna snizena sazba (IDKey 2).</summary>
    Public Shared ReadOnly Property DPHSazbaSnizena As Double
        Get
            Return Sazba(2)
        End Get
    End Property

    Private Shared Function Sazba(ByVal Typ As Integer) As Double
        Dim cmd As New SqlCommand("SELECT TOP 1 Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=@Typ ORDER BY ID DESC", Core.NETCore.Database.Connection)
        Try
            cmd.Parameters.AddWithValue("@Typ", Typ)
            Return Val(cmd.ExecuteScalar & "")
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Function
End Class
End Namespace
