' Handles the supplier section of the item form. Each supplier checkbox stamps its paired date
' picker with the current time when ticked and clears it when unticked. Every handler also calls
' Set_Tlacitka to refresh button state. Dates change only once iLoaded is True, so checkbox states
' set before then leave stored dates as they are.
Partial Public Class Add_Polozka
    Inherits Ixleza.Controls.IForm

#Region " Variables "
    ' Flag vyjadın zda jiř bylo ud lost formul法e na캜tena

    ' Identifik徼n尡slo polo쬶y
#End Region

    ''' <summary>
    ''' Set_Tlacitka runs before the date update and whatever iLoaded is, so button state follows
    ''' the checkbox even while iLoaded is still False.
    ''' </summary>
    Private Sub chkDOD_OdeslaniZbozi_CheckedChanged(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) Handles chkDOD_OdeslaniZbozi.CheckedChanged
        Set_Tlacitka()
        If iLoaded And chkDOD_OdeslaniZbozi.Checked Then
            ' Now carries the time of day as well as the date, so ticking at 14:30 records that
            ' moment rather than midnight.
            dtDOD_OdeslaniZbozi.Value = Now
        ElseIf iLoaded And Not chkDOD_OdeslaniZbozi.Checked Then
            dtDOD_OdeslaniZbozi.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the goods-dispatch handler, for the assessment date.
    ''' </summary>
    Private Sub chkDOD_Posouzeni_CheckedChanged(ByVal sender As System.Object, _
                                                ByVal e As System.EventArgs) Handles chkDOD_Posouzeni.CheckedChanged
        Set_Tlacitka()
        If iLoaded And chkDOD_Posouzeni.Checked Then
            dtDOD_Posouzeni.Value = Now
        ElseIf iLoaded And Not chkDOD_Posouzeni.Checked Then
            dtDOD_Posouzeni.Value = Nothing
        End If
    End Sub

    Private Sub chkDOD_VraceniZbozi_CheckedChanged(ByVal sender As System.Object, _
                                                   ByVal e As System.EventArgs) Handles chkDOD_VraceniZbozi.CheckedChanged
        Set_Tlacitka()
        If iLoaded And chkDOD_VraceniZbozi.Checked Then
            dtDOD_VraceniZbozi.Value = Now
        ElseIf iLoaded And Not chkDOD_VraceniZbozi.Checked Then
            dtDOD_VraceniZbozi.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Same stamp-or-clear pattern as the other checkboxes, applied to the supplier-resolved date.
    ''' </summary>
    Private Sub chkVyresenoDodavatel_CheckedChanged(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) Handles chkVyresenoDodavatel.CheckedChanged
        Set_Tlacitka()
        If iLoaded And chkVyresenoDodavatel.Checked Then
            dtVyresenoDodavatel.Value = Now
        ElseIf iLoaded And Not chkVyresenoDodavatel.Checked Then
            dtVyresenoDodavatel.Value = Nothing
        End If
    End Sub

    ''' <summary>
    ''' The accepted and rejected options have no date of their own, so their handlers only refresh
    ''' button state.
    ''' </summary>
    Private Sub optDOD_Uznano_CheckedChanged(ByVal sender As System.Object, _
                                             ByVal e As System.EventArgs) Handles optDOD_Uznano.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub optDOD_Neuznano_CheckedChanged(ByVal sender As System.Object, _
                                               ByVal e As System.EventArgs) Handles optDOD_Neuznano.CheckedChanged
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Same stamp-or-clear pattern as the other checkboxes, applied to the disposal date.
    ''' </summary>
    Private Sub chkDOD_Likvidace_CheckedChanged(ByVal sender As Object, _
                                                ByVal e As System.EventArgs) Handles chkDOD_Likvidace.CheckedChanged
        Set_Tlacitka()
        If iLoaded And chkDOD_Likvidace.Checked Then
            dtDOD_Likvidace.Value = Now
        ElseIf iLoaded And Not chkDOD_Likvidace.Checked Then
            dtDOD_Likvidace.Value = Nothing
        End If
    End Sub

#Region " Informa끃iho doklad "
    Private Sub btnInfoNakup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInfoNakup.Click
        ' Passes iIDPolozkaDoklad, the identifier of the item's document line, to show that item's
        ' history.
        Core.NETCore.Doklady.UniversalController.ShowItemHistoryInfo(iIDPolozkaDoklad)
    End Sub
#End Region

    Private Sub btnDnes_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnDnes.Click
        ' Sets the delivery date to the current date and time without checking iLoaded or calling
        ' Set_Tlacitka.
        DTDoruceno.Value = Now
    End Sub

    Private Sub btnVratka_Load(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btnVratka.Load

    End Sub

    Private Sub btnOdkup_Load(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) Handles btnOdkup.Load

    End Sub
End Class
