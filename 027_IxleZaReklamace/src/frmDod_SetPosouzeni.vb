''' <summary>
''' Dialog that records a supplier assessment: a checkbox with a date, two option buttons and a
''' reason combo filled from the DuvodReklamace_Dod code list. Every checkbox or option change and
''' the constructor call Set_Tlacitka, which keeps the combo's enabled state tied to
''' optDOD_Neuznano. OK and Storno close the form with the matching DialogResult.
''' </summary>
Public Class frmDod_SetPosouzeni

    Private Sub chkDOD_Posouzeni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDOD_Posouzeni.CheckedChanged
        ' Runs before the date update, so the combo state is refreshed even if setting the date
        ' fails.
        Set_Tlacitka()

        If chkDOD_Posouzeni.Checked Then
            dtDOD_Posouzeni.Value = Now
        ElseIf Not chkDOD_Posouzeni.Checked Then
            dtDOD_Posouzeni.Value = Nothing
        End If
    End Sub

    Private Sub optDOD_Uznano_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDOD_Uznano.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub optDOD_Neuznano_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optDOD_Neuznano.CheckedChanged
        Set_Tlacitka()
    End Sub

    Private Sub BtnCisDuvodNeuznaniDodavatel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisDuvodNeuznaniDodavatel.Click
        Dim LastIDDuvod As Integer = -1 ' ID předchozího důvodu
        Dim CntrData As Core.CoreOld.structure_CntrResponse

        ' LastIDDuvod stays -1 when the current item has no value.
        If Not Me.cboDOD_IDDuvodNeuznani.SelectedItem.DataValue Is Nothing Then LastIDDuvod = Me.cboDOD_IDDuvodNeuznani.SelectedItem.DataValue   ' Pokud lze hodnotu načíst, načti ji


        CntrData = Core.Ciselniky.Ciselnik.GetCiselnik( _
                       Core.CoreOld.enums_CntrType.DuvodReklamace_Dod, _
                       LastIDDuvod, Nothing, "" _
                   )

        ' A cn_ID of -1 leaves the combo untouched; otherwise it is refilled with the returned ID
        ' instead of the constructor's -1.
        If CntrData.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(Core.CoreOld.enums_CntrType.DuvodReklamace_Dod, Me.cboDOD_IDDuvodNeuznani, 1, CntrData.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.Default, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub


    Public Sub New()
        InitializeComponent()

        Core.NETCore.Ciselniky.Ciselnik.FillList(Core.CoreOld.enums_CntrType.DuvodReklamace_Dod, Me.cboDOD_IDDuvodNeuznani, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.Default, Core.CoreOld.enums_CntrSortOrder.Ascending)

        ' Called after the fill so the combo starts enabled only when optDOD_Neuznano is already
        ' checked.
        Set_Tlacitka()
    End Sub

    Private Sub Set_Tlacitka()

        Me.cboDOD_IDDuvodNeuznani.Enabled = Me.optDOD_Neuznano.Checked
    End Sub
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
