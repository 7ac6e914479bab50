Imports Core.NETCore.Partneri

Namespace NETCore.BI
''' <summary>
''' Obchodni plany spolecnosti (zadava je 056 Mzdy): rocni a mesicni plany stredisek
''' (BI_YearPlan, BI_MonthPlan) a obchodniku (BI_YearPlanSalesman, BI_MonthPlanSalesman).
''' Bez zadaneho strediska se plany vsech stredisek sectou.
''' </summary>
Public Class CompanyPlans

    ''' <summary>Planovany obrat (PlanValue), marze (PlanProfit) a obrat sluzeb (PlanServices).</summary>
    Public Class CompanyPlanItem
        Public Property Turnover As Double
        Public Property Profit As Double
        Public Property TurnOverServices As Double
    End Class

    ''' <summary>Mesicni plany spolecnosti za 12 mesicu: M0 aktualni mesic, M1 predchozi ...</summary>
    Public Class CompanyPlanInfo
        Inherits PartnerSellInfo
    End Class

    Public Shared Function YearPlan(ByVal Year As Integer, Optional ByVal IDStredisko As Integer = -1) As CompanyPlanItem
        Return ReadPlan("BI_YearPlan", "[Year]=@Year", Year, 0, "ID_Stredisko", IDStredisko)
    End Function

    Public Shared Function MonthPlan(ByVal Year As Integer, ByVal Month As Integer, Optional ByVal IDStredisko As Integer = -1) As CompanyPlanItem
        Return ReadPlan("BI_MonthPlan", "[Year]=@Year AND [Month]=@Month", Year, Month, "ID_Stredisko", IDStredisko)
    End Function

    Public Shared Function YearPlanSalesman(ByVal Year As Integer, ByVal IDSalesman As Integer) As CompanyPlanItem
        Return ReadPlan("BI_YearPlanSalesman", "[Year]=@Year", Year, 0, "ID_Salesman", IDSalesman)
    End Function

    Public Shared Function MonthPlanSalesman(ByVal Year As Integer, ByVal Month As Integer, ByVal IDSalesman As Integer) As CompanyPlanItem
        Return ReadPlan("BI_MonthPlanSalesman", "[Year]=@Year AND [Month]=@Month", Year, Month, "ID_Salesman", IDSalesman)
    End Function

    ''' <summary>
    ''' Planovany obrat spolecnosti (vsech stredisek) za aktualni mesic (M0) a 11 mesicu pred nim.
    ''' </summary>
    Public Shared Function CompanyPlan() As CompanyPlanInfo
        Dim info As New CompanyPlanInfo
        Dim d As Date = Now
        For n As Integer = 0 To 11
            Dim m As Date = d.AddMonths(-n)
            info.Month(n) = MonthPlan(m.Year, m.Month).Turnover
        Next
        info.Summarize()
        Return info
    End Function

    ''' <summary>Secte plany v tabulce za obdobi; Klic (stredisko, obchodnik) jen je-li ID kladne.</summary>
    Private Shared Function ReadPlan(ByVal Table As String, ByVal Period As String, ByVal Year As Integer, ByVal Month As Integer, ByVal KeyColumn As String, ByVal KeyID As Integer) As CompanyPlanItem
        Dim item As New CompanyPlanItem
        Dim sql As String = "SELECT sum(PlanValue) AS PlanValue, sum(PlanProfit) AS PlanProfit, sum(PlanServices) AS PlanServices FROM " & Table & " WHERE " & Period
        If KeyID > 0 Then sql &= " AND " & KeyColumn & "=@Key"
        Dim cm As New SqlCommand(sql, Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@Year", Year)
            cm.Parameters.AddWithValue("@Month", Month)
            cm.Parameters.AddWithValue("@Key", KeyID)
            rd = cm.ExecuteReader
            If rd.Read Then
                If Not IsDBNull(rd("PlanValue")) Then item.Turnover = CDbl(rd("PlanValue"))
                If Not IsDBNull(rd("PlanProfit")) Then item.Profit = CDbl(rd("PlanProfit"))
                If Not IsDBNull(rd("PlanServices")) Then item.TurnOverServices = CDbl(rd("PlanServices"))
            End If
        Finally
            Database.Close(rd, cm)
        End Try
        Return item
    End Function

End Class
End Namespace
