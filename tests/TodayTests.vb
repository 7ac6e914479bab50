' Hosts the company plan control on a bare form and checks its two bars against month plans that
' the test inserts. Host shows the form and starts the control for a partner. It then pumps
' messages until the control's progress picture hides, or 20 seconds pass, so the background load
' has finished before any bar is read.
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinProgressBar

''' <summary>
''' 050's ctlCompanyPlan, hosted on a form as a user control: it loads the company's month plans
''' (Core's CompanyPlans.CompanyPlan) in the background and shows this month's and last month's plan
''' on its two bars.
''' </summary>
<Collection("Start")>
Public Class TodayTests

    ''' <summary>
    ''' The fixture is taken only so that xUnit supplies it to the class; the class keeps no state.
    ''' </summary>
    Public Sub New(Fixture As StartFixture)
    End Sub

    Private Shared Function Host(IDPartner As Integer) As Form
        Dim F As New Form
        Dim C As New IxleZa.Today.ctlCompanyPlan With {.Name = "Plan"}
        F.Controls.Add(C)
        F.Show()
        C.InitControl(IDPartner)
        Dim Limit = Now.AddSeconds(20)
        ' imgProgress stays visible while the plans load; Find fails if the control has no such
        ' picture.
        While Find(Of PictureBox)(F, "imgProgress").Visible AndAlso Now < Limit
            Application.DoEvents()
        End While
        Return F
    End Function

    <Fact>
    Public Sub CompanyPlan_ShowsThisAndLastMonthsPlanOfAllCentres()
        Dim M0 = Now, M1 = Now.AddMonths(-1)
        ' The largest plan ID is recorded before the insert, so cleanup removes only rows this
        ' test added.
        Dim LastPlan = CInt(Value("SELECT isnull(max(ID), 0) FROM BI_MonthPlan"))
        ' This month's 300000 and 100000 in centres 1 and 2 add up to 400000 on Bar1; last month's
        ' 250000 goes to Bar2.
        Value("INSERT INTO BI_MonthPlan ([Year], [Month], PlanValue, ID_Stredisko) VALUES (" & M0.Year & ", " & M0.Month & ", 300000, 1), (" & M0.Year & ", " & M0.Month & ", 100000, 2), (" & M1.Year & ", " & M1.Month & ", 250000, 1)")
        Try
            Using F = Host(1)
                Dim Bar1 = Find(Of UltraProgressBar)(F, "pgPlan1"), Bar2 = Find(Of UltraProgressBar)(F, "pgPlan2")
                Assert.True(Bar1.Visible)
                Assert.Equal(400000, Bar1.Value)
                Assert.Equal(250000, Bar2.Value)
                Assert.Equal(400001, Bar1.Maximum)
                Assert.Equal(-1, Bar1.Minimum)
            End Using
        Finally
            Value("DELETE FROM BI_MonthPlan WHERE ID>@ID", LastPlan)
        End Try
    End Sub

    <Fact>
    Public Sub CompanyPlan_NoPlanOrNoPartnerKeepsTheBarsHidden()
        ' No plan rows are inserted here, so partner 1 gets no visible bar; partner 0 gets none
        ' either.
        Using F = Host(1)
            Assert.False(Find(Of UltraProgressBar)(F, "pgPlan1").Visible)
        End Using
        Using F = Host(0)
            Assert.False(Find(Of UltraProgressBar)(F, "pgPlan2").Visible)
        End Using
    End Sub
End Class
