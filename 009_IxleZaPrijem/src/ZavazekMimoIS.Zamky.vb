' Reacts to the level-lock control and the amount fields of the partial ZavazekMimoIS class.
' Loading lock states toggles read-only on the Level_I header fields. Lock and unlock requests are
' refused through the ByRef Cancel flag when AccessRightManager.OveritOpravneni returns False.
' Edits to the base amount fields are copied into their _Cizi counterparts unless iJeZahranicni is
' set, and every amount handler ends in Uhrada, which refreshes both totals from the with-VAT
' values.
Imports Core.NETCore.Doklady.LevelLock
Imports Core.NETCore.Users

Partial Public Class ZavazekMimoIS
	Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Only Level_I changes anything here: the date fields, document number, payment form, month
    ''' and year all get ReadOnly equal to Locked. The other listed levels are empty cases, and
    ''' unlisted levels fall through the Select with no effect.
    ''' </summary>
    Private Sub CtlLevelLock1_OnLoadLockStates(ByVal Level As Core.NETCore.Doklady.LevelLock.LevelLockLevels, ByVal Locked As Boolean) Handles CtlLevelLock1.OnLoadLockStates
        Select Case Level
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level_I
                If Locked Then
                    DT_Vystaveni.ReadOnly = True
                    DT_ZdanitelnePlneni.ReadOnly = True
                    DT_Splatnost.ReadOnly = True
                    TxtCisloDokladu.ReadOnly = True
                    CboFormaUhrady.ReadOnly = True
                    CboMesic.ReadOnly = True
                    nm_Rok.ReadOnly = True
                    CboFormaUhrady.ReadOnly = True
                Else
                    DT_Vystaveni.ReadOnly = False
                    DT_ZdanitelnePlneni.ReadOnly = False
                    DT_Splatnost.ReadOnly = False
                    TxtCisloDokladu.ReadOnly = False
                    CboFormaUhrady.ReadOnly = False
                    CboMesic.ReadOnly = False
                    nm_Rok.ReadOnly = False
                    CboFormaUhrady.ReadOnly = False

                End If
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level_II
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level_III
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level_VI
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level_VII
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level_VIII
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level_X
            Case Core.NETCore.Doklady.LevelLock.LevelLockLevels.Level_XI
        End Select
    End Sub

    ''' <summary>
    ''' Each level checks its own right number, and setting Cancel to True refuses the lock.
    ''' Level_VII has no check, so this handler never cancels it.
    ''' </summary>
    Private Sub CtlLevelLock1_OnLock(ByVal Level As Core.NETCore.Doklady.LevelLock.LevelLockLevels, ByRef Cancel As Boolean) Handles CtlLevelLock1.OnLock
        Select Case Level
            Case LevelLockLevels.Level_I
                If Not AccessRightManager.OveritOpravneni(237) Then Cancel = True
            Case LevelLockLevels.Level_II
                If Not AccessRightManager.OveritOpravneni(238) Then Cancel = True
            Case LevelLockLevels.Level_III
                If Not AccessRightManager.OveritOpravneni(240) Then Cancel = True
            Case LevelLockLevels.Level_VI
                If Not AccessRightManager.OveritOpravneni(241) Then Cancel = True
            Case LevelLockLevels.Level_VII
            Case LevelLockLevels.Level_VIII
                If Not AccessRightManager.OveritOpravneni(243) Then Cancel = True
            Case LevelLockLevels.Level_X
                If Not AccessRightManager.OveritOpravneni(244) Then Cancel = True
            Case LevelLockLevels.Level_XI
                If Not AccessRightManager.OveritOpravneni(-1) Then Cancel = True

        End Select
    End Sub

    Private Sub CtlLevelLock1_OnUnlock(ByVal Level As Core.NETCore.Doklady.LevelLock.LevelLockLevels, ByRef Cancel As Boolean) Handles CtlLevelLock1.OnUnlock
        ' Unlocking checks the single right 206, whatever the Level.
        If Not AccessRightManager.OveritOpravneni(206) Then Cancel = True
    End Sub

    Private Sub nm_BezDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_BezDPH.ValueChanged
        ' When the document is not foreign, the foreign-currency field follows the base one. For
        ' example, entering 100 here sets nm_BezDPH_Cizi to 100. When iJeZahranicni is True, the
        ' two fields are edited independently.
        If Not iJeZahranicni Then
            Me.nm_BezDPH_Cizi.Value = nm_BezDPH.Value
        End If
        ' Runs after the mirror assignment, so the totals see the updated foreign value.
        Uhrada()
    End Sub

    Private Sub nm_BezDPH_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_BezDPH_Cizi.ValueChanged
        Uhrada()
    End Sub
    Private Sub nm_DPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_DPH.ValueChanged
        ' Follows the same mirroring rule as the without-VAT amount.
        If Not iJeZahranicni Then
            Me.nm_DPH_Cizi.Value = nm_DPH.Value
        End If
        Uhrada()
    End Sub
    Private Sub nm_DPH_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_DPH_Cizi.ValueChanged
        Uhrada()
    End Sub
    Private Sub nm_sDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_sDPH.ValueChanged
        If Not iJeZahranicni Then
            Me.nm_sDPH_Cizi.Value = nm_sDPH.Value
        End If
        Uhrada()
    End Sub
    Private Sub nm_sDPH_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_sDPH_Cizi.ValueChanged
        Uhrada()
    End Sub

    ''' <summary>
    ''' The totals are copies of the with-VAT amounts. For example, nm_sDPH of 121 gives nm_Celkem
    ''' 121, and the same holds for the _Cizi pair. The without-VAT and VAT fields reach the totals
    ''' only by triggering this recalculation.
    ''' </summary>
    Private Sub Uhrada()
        nm_Celkem.Value = nm_sDPH.Value
        nm_Celkem_Cizi.Value = nm_sDPH_Cizi.Value
    End Sub

    ''' <summary>
    ''' Only refreshes state through Set_Tlacitka; this handler itself changes no amounts and does
    ''' not set iJeZahranicni.
    ''' </summary>
    Private Sub chkDokladCizi_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDokladCizi.CheckedChanged
        Set_Tlacitka()
    End Sub

End Class
