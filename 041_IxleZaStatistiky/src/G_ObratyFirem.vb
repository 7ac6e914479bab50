''' <summary>
''' Six independent chart panels: each button handler passes the values of the numeric editors
''' beside it to its own chart's gr_ method, then calls DataBind on that same chart. Panels one and
''' two take one year, weekly or monthly, by region; three and four fix one week or month across a
''' year range, by region; five and six take only a year range.
''' </summary>
Public Class G_ObratyFirem
    Private Sub BtnStart1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart1.Click
        Synaptic_Grafy1.gr_Obraty_Kraje_Tydny(nm_Rok1.Value)
        ' DataBind follows the gr_ call so the chart binds the series just loaded.
        Synaptic_Grafy1.DataBind()
    End Sub

    Private Sub BtnStart2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart2.Click
        Synaptic_Grafy2.gr_Obraty_Kraje_Mesice(nm_Rok2.Value)
        Synaptic_Grafy2.DataBind()
    End Sub

    Private Sub BtnStart3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart3.Click
        ' The week editor allows 1 to 54 and the years 1950 to 2050. The handler never compares
        ' the from and to years, so the range reaches the chart as entered.
        Synaptic_Grafy3.gr_Obraty_Kraje_TydnyVLetech(nm_Tyden3.Value, nm_RokOd3.Value, nm_RokDo3.Value)
        Synaptic_Grafy3.DataBind()
    End Sub

    Private Sub BtnStart4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart4.Click
        ' As in panel three, month and both years pass without any comparison between them.
        Synaptic_Grafy4.gr_Obraty_Kraje_MesiceVLetech(nm_Mesic4.Value, nm_RokOd4.Value, nm_RokDo4.Value)
        Synaptic_Grafy4.DataBind()
    End Sub

    Private Sub BtnStart5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart5.Click
        ' No week or month is passed here, only the year range.
        Synaptic_Grafy5.gr_Obraty_TydnyVLetech(nm_RokOd5.Value, nm_RokDo5.Value)
        Synaptic_Grafy5.DataBind()
    End Sub

    Private Sub BtnStart6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart6.Click
        Synaptic_Grafy6.gr_Obraty_MesiceVLetech(nm_RokOd6.Value, nm_RokDo6.Value)
        Synaptic_Grafy6.DataBind()
    End Sub

End Class
