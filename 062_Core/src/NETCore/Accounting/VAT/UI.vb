Namespace NETCore.Accounting.VAT
''' <summary>
''' Sazby DPH (GLOBAL_DPH_Sazby) ve formularich: hodnotu sazby a sazbu podle hodnoty drzi
''' Core.Shared.Ucto.DPH.UI (038); tato trida je dedi a pridava seznam sazeb.
''' </summary>
Public Class UI
    Inherits Core.[Shared].Ucto.DPH.UI

    ''' <summary>Naplni seznam sazbami DPH (text procento) a vybere IDSelected (jinak prvni sazbu).</summary>
    Public Shared Sub FillListOfVATTaxes(ByVal Cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor, ByVal IDSelected As Integer)
        Cbo.Items.Clear()
        Dim cm As New SqlCommand("SELECT ID, Hodnota FROM GLOBAL_DPH_Sazby ORDER BY Hodnota", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Cbo.Items.Add(CInt(rd("ID")), Database.cSysnum(rd("Hodnota") & "") & " %")
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Cbo.Value = IDSelected
        ' Neni-li IDSelected v seznamu (nenastavena vychozi sazba, -1), zustane vybrana prvni sazba: polozky ctou SelectedItem bez kontroly.
        If Cbo.SelectedItem Is Nothing AndAlso Cbo.Items.Count > 0 Then Cbo.SelectedIndex = 0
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
        Return NETCore.Database.cSysnum(Core.NETCore.Database.Scalar("SELECT TOP 1 Hodnota FROM GLOBAL_DPH_Sazby WHERE IDKey=@Typ ORDER BY ID DESC", "@Typ", Typ) & "")
    End Function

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

    ''' <summary>Cleneni DPH dokladu ID: jeho zapisy deniku DPH k potvrzeni; OK, kdyz je uzivatel potvrdil.</summary>
    Public Shared Function EditCleneniDPH_Doklad(ByVal ID As Integer) As DialogResult
        Using f As Form = Accounting.UI.Okno("Členění DPH dokladu", New GUI.Ucto_Denik_DPH, ID, Enums.TypVazbyDeniku.Doklady, True)
            Return f.ShowDialog()
        End Using
    End Function

    ''' <summary>Znovu rozclene DPH dokladu ID: denik DPH dokladu se zapise znovu z jeho polozek.</summary>
    Public Shared Sub CleneniDPH_Doklad(ByVal ID As Integer)
        VATAccounting.PreuctovatDoklad(ID)
    End Sub

    Private Shared Function Nacist(ByVal SQL As String) As DataTable
        Return Database.Tabulka(SQL)
    End Function

    ''' <summary>Cleneni DPH polozky ID vydaneho dokladu: zapisy deniku DPH jejiho dokladu k potvrzeni.</summary>
    Public Shared Function EditCleneniDPH_PolozkaDokladu(ByVal ID As Integer) As DialogResult
        Return EditCleneniDPH_Doklad(Doklady.Vydane.Polozka.IDDoklad(ID))
    End Function
End Class
End Namespace
