' Shows a partner's sales figures in the partner's currency. InitControl resets the labels and the
' twelve bars, then starts a BackgroundWorker that loads the figures with BI.StavObratu and
' converts the values M0–M11 by exchange rate. bg_RunWorkerCompleted fills the summary labels,
' scales and reveals the bars, and sets the bonus points panel. ShowIndicator and HideIndicator
' bracket each run. The partner ID and currency ID are stored in fields before the worker starts,
' and both handlers read them later.
Imports Core.NETCore
Imports Core.NETCore.Partneri
Imports Core.Shared.WorldRegions

Partial Public Class ctlPartnerSellInfo
    Inherits UserControl

    ''' <summary>
    ''' Cancellation support must stay enabled, because InitControl calls CancelAsync, and
    ''' BackgroundWorker throws InvalidOperationException on that call when support is off.
    ''' </summary>
    Private WithEvents bg As New System.ComponentModel.BackgroundWorker With {.WorkerSupportsCancellation = True}

    ''' <summary>
    ''' Both IDs stay -1 until InitControl runs. The worker and the completion handler read them
    ''' instead of receiving them as arguments.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    Dim iIDPartnerCurrency As Integer = -1

    ''' <summary>
    ''' Resets the display for a new partner, then loads the data asynchronously. It must run on the
    ''' UI thread, since it touches controls and pumps messages.
    ''' </summary>
    Sub InitControl(ByVal IDPartner As Integer)
        Me.iIDPartner = IDPartner
        Me.SuspendLayout()

        ' provedeni vychoze inicializace a vycisteni dat
        Me.iIDPartnerCurrency = Core.NETCore.Partneri.Partner.IDCurrency(IDPartner)
        ' The currency abbreviation (Zkratka) is looked up once and copied to all five currency
        ' labels.
        Me.lblMena_1.Text = Core.NETCore.WorldRegions.Currency.Currency(Me.iIDPartnerCurrency).Zkratka
        Me.lblMena_2.Text = Me.lblMena_1.Text
        Me.lblMena_3.Text = Me.lblMena_1.Text
        Me.lblMena_4.Text = Me.lblMena_1.Text
        Me.lblMena_5.Text = Me.lblMena_1.Text

        ' The bars stay hidden until the completion handler has set their ranges and values. This
        ' keeps a previous partner's bars from showing while the new data loads.
        Me.pg_0.Visible = False
        Me.pg_1.Visible = False
        Me.pg_2.Visible = False
        Me.pg_3.Visible = False
        Me.pg_4.Visible = False
        Me.pg_5.Visible = False
        Me.pg_6.Visible = False
        Me.pg_7.Visible = False
        Me.pg_8.Visible = False
        Me.pg_9.Visible = False
        Me.pg_10.Visible = False
        Me.pg_11.Visible = False

        Me.lblMin.Text = CStr(0)
        Me.lblMax.Text = CStr(0)
        Me.lblAvg.Text = CStr(0)
        Me.lblSum.Text = CStr(0)
        Me.lblAktual.Text = CStr(0)

        Me.ResumeLayout()

        ' IDs below 1 leave the zeroed, bar-less display and start no worker.
        If IDPartner < 1 Then Exit Sub

        ' RunWorkerAsync throws while the worker is busy. The loop therefore cancels the old run
        ' and pumps messages in 10 ms steps until IsBusy clears, which lets the old run's
        ' completed event fire first.
        If Me.bg.IsBusy Then
            Me.bg.CancelAsync()
            Do While Me.bg.IsBusy
                Application.DoEvents()
                System.Threading.Thread.Sleep(10)
            Loop
        End If

        Application.DoEvents()

        ' asynchronne nastaveni informaci o objemech
        Me.ShowIndicator()
        ' The partner ID travels as the worker argument. The currency ID reaches the worker
        ' through the field set above.
        Me.bg.RunWorkerAsync(IDPartner)
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. It loads the figures and converts the twelve M values into the
    ''' partner's currency when that differs from Currency.Currency.ID.
    ''' </summary>
    Private Sub bg_DoWork(ByVal sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Dim oData As PartnerSellInfo = BI.StavObratu(CInt(Val(e.Argument)), False)

        If Me.iIDPartnerCurrency <> Core.NETCore.WorldRegions.Currency.Currency.ID Then
            Dim er As ExchangeRates.ExchnageRate = ExchangeRates.GetExchnageRate2(ExchangeRates.UsingTypes.Uknown, Me.iIDPartnerCurrency, Me.iIDPartner)

            With oData
                ' With exRate 25 and M0 = 1000, Divide = True gives 25000 and Divide = False gives
                ' 40. All twelve values get the same operation.
                If er.Divide Then
                    .M0 = .M0 * er.exRate
                    .M1 = .M1 * er.exRate
                    .M2 = .M2 * er.exRate
                    .M3 = .M3 * er.exRate
                    .M4 = .M4 * er.exRate
                    .M5 = .M5 * er.exRate
                    .M6 = .M6 * er.exRate
                    .M7 = .M7 * er.exRate
                    .M8 = .M8 * er.exRate
                    .M9 = .M9 * er.exRate
                    .M10 = .M10 * er.exRate
                    .M11 = .M11 * er.exRate
                Else
                    .M0 = .M0 / er.exRate
                    .M1 = .M1 / er.exRate
                    .M2 = .M2 / er.exRate
                    .M3 = .M3 / er.exRate
                    .M4 = .M4 / er.exRate
                    .M5 = .M5 / er.exRate
                    .M6 = .M6 / er.exRate
                    .M7 = .M7 / er.exRate
                    .M8 = .M8 / er.exRate
                    .M9 = .M9 / er.exRate
                    .M10 = .M10 / er.exRate
                    .M11 = .M11 / er.exRate
                End If
            End With
        End If

        e.Result = oData
        ' Cancellation is checked only after all the work is done. A cancelled run still does the
        ' full query and only has its result discarded.
        If Me.bg.CancellationPending Then e.Cancel = True
    End Sub

    Private Sub bg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Try
            ' A cancelled run skips the labels and bars, since reading e.Result would throw. The
            ' bonus point section below still runs.
            If Not e.Cancelled Then
                Me.SuspendLayout()

                Dim oData As PartnerSellInfo = CType(e.Result, PartnerSellInfo)

                ' The format groups digits in threes with spaces, so 1234567 shows as "1 234 567".
                Me.lblMin.Text = Format(oData.MinValue, "# ### ##0")
                Me.lblMax.Text = Format(oData.MaxValue, "# ### ##0")
                Me.lblAvg.Text = Format(oData.Avg, "# ### ##0")
                Me.lblSum.Text = Format(oData.Sum, "# ### ##0")
                Me.lblAktual.Text = Format(oData.M0, "# ### ##0")

                ' The range is widened by one on each side, then rounded by CInt. MaxValue 500.4
                ' gives 501, and MinValue -20 gives -21.
                Dim max As Integer = CInt(Val(oData.MaxValue) + 1)
                Dim min As Integer = CInt(Val(oData.MinValue) - 1)

                ' If max is 1 or less, for example MaxValue 0, the bars keep their previous range
                ' and stay hidden.
                If max > 1 Then
                    Me.pg_0.Maximum = max
                    ' A minimum that is not negative is clamped to 0, so MinValue 5 (min 4) still
                    ' gives bars that start at zero.
                    If min < 0 Then
                        Me.pg_0.Minimum = min
                    Else
                        Me.pg_0.Minimum = 0
                    End If
                    Me.pg_1.Maximum = max
                    If min < 0 Then
                        Me.pg_1.Minimum = min
                    Else
                        Me.pg_1.Minimum = 0
                    End If
                    Me.pg_2.Maximum = max
                    If min < 0 Then
                        Me.pg_2.Minimum = min
                    Else
                        Me.pg_2.Minimum = 0
                    End If
                    Me.pg_3.Maximum = max
                    If min < 0 Then
                        Me.pg_3.Minimum = min
                    Else
                        Me.pg_3.Minimum = 0
                    End If
                    Me.pg_4.Maximum = max
                    If min < 0 Then
                        Me.pg_4.Minimum = min
                    Else
                        Me.pg_4.Minimum = 0
                    End If
                    Me.pg_5.Maximum = max
                    If min < 0 Then
                        Me.pg_5.Minimum = min
                    Else
                        Me.pg_5.Minimum = 0
                    End If
                    Me.pg_6.Maximum = max
                    If min < 0 Then
                        Me.pg_6.Minimum = min
                    Else
                        Me.pg_6.Minimum = 0
                    End If
                    Me.pg_7.Maximum = max
                    If min < 0 Then
                        Me.pg_7.Minimum = min
                    Else
                        Me.pg_7.Minimum = 0
                    End If
                    Me.pg_8.Maximum = max
                    If min < 0 Then
                        Me.pg_8.Minimum = min
                    Else
                        Me.pg_8.Minimum = 0
                    End If
                    Me.pg_9.Maximum = max
                    If min < 0 Then
                        Me.pg_9.Minimum = min
                    Else
                        Me.pg_9.Minimum = 0
                    End If
                    Me.pg_10.Maximum = max
                    If min < 0 Then
                        Me.pg_10.Minimum = min
                    Else
                        Me.pg_10.Minimum = 0
                    End If
                    Me.pg_11.Maximum = max
                    If min < 0 Then
                        Me.pg_11.Minimum = min
                    Else
                        Me.pg_11.Minimum = 0
                    End If

                    ' Each bar takes the converted value rounded by CInt. pg_0 shows M0, the same
                    ' value as lblAktual.
                    Me.pg_0.Value = CInt(oData.M0)
                    Me.pg_1.Value = CInt(oData.M1)
                    Me.pg_2.Value = CInt(oData.M2)
                    Me.pg_3.Value = CInt(oData.M3)
                    Me.pg_4.Value = CInt(oData.M4)
                    Me.pg_5.Value = CInt(oData.M5)
                    Me.pg_6.Value = CInt(oData.M6)
                    Me.pg_7.Value = CInt(oData.M7)
                    Me.pg_8.Value = CInt(oData.M8)
                    Me.pg_9.Value = CInt(oData.M9)
                    Me.pg_10.Value = CInt(oData.M10)
                    Me.pg_11.Value = CInt(oData.M11)

                    Me.pg_1.Text = ""
                    Me.pg_2.Text = ""
                    Me.pg_3.Text = ""
                    Me.pg_4.Text = ""
                    Me.pg_5.Text = ""
                    Me.pg_6.Text = ""
                    Me.pg_7.Text = ""
                    Me.pg_8.Text = ""
                    Me.pg_9.Text = ""
                    Me.pg_10.Text = ""
                    Me.pg_11.Text = ""

                    Me.pg_11.Visible = True
                    Me.pg_10.Visible = True
                    Me.pg_9.Visible = True
                    Me.pg_8.Visible = True
                    Me.pg_7.Visible = True
                    Me.pg_6.Visible = True
                    Me.pg_5.Visible = True
                    Me.pg_4.Visible = True
                    Me.pg_3.Visible = True
                    Me.pg_2.Visible = True
                    Me.pg_1.Visible = True
                    Me.pg_0.Visible = True
                End If
            End If

            ' zobrazeni bonusoveho systemu
            If Partner.BonusPointsType(Me.iIDPartner) <> Partner.BunusPointsTypes.forbidden Then
                ' The bonus panel shows whenever the partner's bonus type is anything but
                ' forbidden, and it lists the available points as a whole number.
                Me.pnBonusPoints.Visible = True
                Me.lblBonusPoints.Text = Format(BonusSystem.BonusPoints.AvailablePoints(Me.iIDPartner), "#0")
            Else
                Me.pnBonusPoints.Visible = False
            End If

        Catch ex As Exception
            ' Any failure in filling the display goes to the shared error handler, which gets the
            ' current method for context.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' These calls sit in Finally so that layout resumes and the indicator hides even after
            ' an exception or a cancelled run.
            Me.ResumeLayout()
            Me.HideIndicator()
        End Try
    End Sub

    Private Sub ctlPartnerCreditInfo_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub

    ''' <summary>
    ''' Marks a load in progress. HideIndicator, called from the completion handler's Finally,
    ''' clears it.
    ''' </summary>
    Private Sub ShowIndicator()
        Me.imgProgress.Visible = True
    End Sub

    Private Sub HideIndicator()
        Me.imgProgress.Visible = False
    End Sub
End Class
