' Collects how a list dispatch should be recorded: whether it was sent, the send method and date,
' and whether to print it. The constructor fills the send-method combo from code list 10 and syncs
' the enabled state. Ticking the dispatch checkbox enables the inputs and sets or clears the date.
' The caller reads the result from DialogResult and TiskSoupisu.
Imports Core.Ciselniky
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinEditors
Imports Core

Public Class frmDod_SetOdeslaniSoupisu

    ''' <summary>
    ''' Reads the print checkbox directly, so the caller reads it after the dialog closes.
    ''' </summary>
    Public ReadOnly Property TiskSoupisu() As Boolean
        Get
            Return Me.chkPrintSoupis.Checked
        End Get
    End Property

    Private Sub Set_Tlacitka()
        ' Method and date are editable only while dispatch is ticked.
        cboDOD_IDOdeslaniSoupis.Enabled = Me.chkDOD_OdeslaniSoupisu.Checked
        dtDOD_OdeslaniSoupisu.Enabled = Me.chkDOD_OdeslaniSoupisu.Checked
    End Sub

    Private Sub btnDODZpusobOdeslani1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDODZpusobOdeslani1.Click
        Dim vId As Integer = -1
        ' vId stays -1 when nothing, or an item without a data value, is selected.
        If cboDOD_IDOdeslaniSoupis.SelectedItem IsNot Nothing AndAlso Not cboDOD_IDOdeslaniSoupis.SelectedItem.DataValue Is Nothing Then vId = CInt(cboDOD_IDOdeslaniSoupis.SelectedItem.DataValue)

        Dim res As Core.CoreOld.structure_CntrResponse
        res = Ciselnik.GetCiselnik(10, vId, Nothing, "")
        ' The combo is refilled, passing the returned ID, only when the lookup returns an ID other
        ' than -1.
        If res.cn_ID <> -1 Then
            NETCore.Ciselniky.Ciselnik.FillList(10, cboDOD_IDOdeslaniSoupis, 1, res.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub


    Sub New()

        MyBase.New()
        InitializeComponent()

        NETCore.Ciselniky.Ciselnik.FillList(10, cboDOD_IDOdeslaniSoupis, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

        Set_Tlacitka()

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub chkDOD_OdeslaniSoupisu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDOD_OdeslaniSoupisu.CheckedChanged
        Set_Tlacitka()
        If Me.chkDOD_OdeslaniSoupisu.Checked Then
            ' Ticking stamps the current time; unticking clears the date.
            Me.dtDOD_OdeslaniSoupisu.Value = Now
        ElseIf chkDOD_OdeslaniSoupisu.Checked = False Then
            Me.dtDOD_OdeslaniSoupisu.Value = Nothing
        End If

    End Sub


End Class
