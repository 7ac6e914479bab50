' Loads plan figures on a background worker and shows them as two progress bars, so the form stays
' responsive while loading. InitControl sets the currency labels and hides the bars, then, for a
' partner ID of 1 or more, shows a busy image and starts the worker. The worker's result reaches
' bg_RunWorkerCompleted, which sizes both bars, fills them and hides the busy image.
Imports Core.NETCore.Partneri
Imports System.ComponentModel

Public Class ctlCompanyPlan

    Private WithEvents bg As New BackgroundWorker()

    ''' <summary>
    ''' Nastaví komponentu
    ''' </summary>
    ''' <param name="IDPartner">ID Partnera</param>
    ''' <remarks></remarks>
    Public Sub InitControl(ByVal IDPartner As Integer)
        Me.SuspendLayout()

        lblMena_1.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        lblMena_2.Text = lblMena_1.Text
        lblMena_3.Text = lblMena_1.Text
        lblMena_4.Text = lblMena_1.Text
        lblMena_5.Text = lblMena_1.Text

        pgPlan1.Visible = False
        pgPlan2.Visible = False

        Me.ResumeLayout()

        ' IDs below 1 leave both bars hidden and start no load.
        If IDPartner < 1 Then Exit Sub

        ' A busy BackgroundWorker cannot be started again, so a new one replaces it; WithEvents
        ' moves the Handles bindings to the new instance.
        If bg.IsBusy Then
            bg = New BackgroundWorker()
        End If

        Application.DoEvents()
        ShowIndicator()
        bg.RunWorkerAsync(IDPartner)
    End Sub

    ''' <summary>
    ''' Načte plán společnosti
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim info As Core.NETCore.BI.CompanyPlans.CompanyPlanInfo = Core.NETCore.BI.CompanyPlans.CompanyPlan

        e.Result = info

    End Sub

    ''' <summary>
    ''' Po načtení akmulátů
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub bg_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        If e.Cancelled = False AndAlso e.Error Is Nothing Then
            Me.SuspendLayout()

            Dim info As PartnerSellInfo = CType(e.Result, PartnerSellInfo)

            ' CInt rounds half to even: a MaxValue of 99.5 gives 100.5, then 100; a MinValue of 3
            ' gives 2, so the minimum is clamped to 0.
            Dim Max As Integer = CInt(Val(info.MaxValue) + 1)
            Dim Min As Integer = CInt(Val(info.MinValue) - 1)

            If Max > 1 Then

                pgPlan1.Maximum = Max
                If Min < 0 Then
                    pgPlan1.Minimum = Min
                Else
                    pgPlan1.Minimum = 0
                End If

                pgPlan2.Maximum = Max
                If Min < 0 Then
                    pgPlan2.Minimum = Min
                Else
                    pgPlan2.Minimum = 0
                End If


                ' ProgressBar throws if a value lies outside Minimum..Maximum.
                pgPlan1.Value = CInt(info.M0)
                pgPlan2.Value = CInt(info.M1)

                pgPlan2.Visible = True
                pgPlan1.Visible = True

            End If
        End If

        Me.ResumeLayout()
        ' The busy image is hidden on every outcome, including cancel and error.
        HideIndicator()
    End Sub


    Private Sub ctlPartnerCreditInfo_Resize(sender As Object, e As EventArgs) Handles Me.Resize
    End Sub

    Private Sub ShowIndicator()
        imgProgress.Visible = True
    End Sub

    Private Sub HideIndicator()
        imgProgress.Visible = False
    End Sub

End Class
