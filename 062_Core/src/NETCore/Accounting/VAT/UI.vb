Namespace NETCore.Accounting.VAT
''' <summary>
''' Vyber sazeb a cleneni DPH (UCTO_DPH_CIS_Sazby: ID, Nazev, Sazba) v combo boxech.
''' </summary>
Public Class UI

    ''' <summary>Sazby DPH (hodnota i text procento sazby), vybrana sazba Sazba.</summary>
    Public Shared Sub Seznam_DPHSazby2(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal Sazba As Double)
        Cbo.Items.Clear()
        For Each r As DataRow In Nacist("SELECT DISTINCT Sazba FROM UCTO_DPH_CIS_Sazby ORDER BY Sazba").Rows
            Cbo.Items.Add(CDbl(r("Sazba")), CDbl(r("Sazba")) & " %")
        Next
        Cbo.Value = Sazba
    End Sub

    ''' <summary>Cleneni DPH (hodnota ID, text nazev), vybrane ID.</summary>
    Public Shared Sub Seznam_CleneniDPH(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal ID As Integer)
        Cbo.Items.Clear()
        For Each r As DataRow In Nacist("SELECT ID, Nazev FROM UCTO_DPH_CIS_Sazby ORDER BY ID").Rows
            Cbo.Items.Add(CInt(r("ID")), Trim(r("Nazev") & ""))
        Next
        Cbo.Value = ID
    End Sub

    Private Shared Function Nacist(ByVal SQL As String) As DataTable
        Dim t As New DataTable
        Dim a As New SqlDataAdapter(SQL, Database.Connection)
        Try
            a.Fill(t)
        Finally
            Database.Close(a)
        End Try
        Return t
    End Function
End Class
End Namespace
