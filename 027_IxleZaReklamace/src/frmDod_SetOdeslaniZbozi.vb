' Dialog with a checkbox, a combo of entries from list 10 and a date picker. The checkbox controls
' the rest: Set_Tlacitka enables the combo and the date picker only while it is checked, and its
' change handler also resets the date. The combo is filled at construction and refilled after
' GetCiselnik returns a record. OK and Storno only set DialogResult and close.
Imports Ixleza.Controls
Imports Core

Public Class frmDod_SetOdeslaniZbozi

#Region "Metody"


    ' Nastavení viditelnosti tlačítek
    Private Sub Set_Tlacitka()

        ' Called from both the constructor and CheckedChanged, so the enabled state always matches
        ' the checkbox.
        cboDOD_IDOdeslaniZbozi.Enabled = chkDOD_OdeslaniZbozi.Checked
        dtDOD_OdeslaniZbozi.Enabled = chkDOD_OdeslaniZbozi.Checked

    End Sub


    ' Nastavení číselníku způsobů odeslání
    Private Sub btnDODZpusobOdeslani2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDODZpusobOdeslani2.Click
        ' Zjisteni vybraneho zaznamu
        Dim ID As Integer = -1
        ' ID stays -1 when no item is selected or the selected item has no DataValue.
        If cboDOD_IDOdeslaniZbozi.SelectedItem IsNot Nothing AndAlso Not cboDOD_IDOdeslaniZbozi.SelectedItem.DataValue Is Nothing Then
            ID = CInt(cboDOD_IDOdeslaniZbozi.SelectedItem.DataValue)
        End If

        ' Volani ciselniku
        Dim resp As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(10, ID, Nothing, "")

        ' Naplneni combO
        If resp.cn_ID <> -1 Then
            ' Naplneni cbo
            Core.NETCore.Ciselniky.Ciselnik.FillList(10, cboDOD_IDOdeslaniZbozi, 1, resp.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

#End Region


#Region "Udalosti"

    ' Constructor
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Naplneni combo 
        Core.NETCore.Ciselniky.Ciselnik.FillList(10, cboDOD_IDOdeslaniZbozi, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

        ' Runs after the combo is filled, so the controls start enabled or disabled according to
        ' the checkbox's initial state.
        Set_Tlacitka()

    End Sub


    ' Potvrzeni vyberu
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The caller reads DialogResult to tell OK from Storno.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    ' Změna příznaku odeslání zboží
    Private Sub chkDOD_OdeslaniZbozi_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDOD_OdeslaniZbozi.CheckedChanged
        Set_Tlacitka()

        ' Checking the box stamps the current time, and unchecking it assigns Nothing to the date
        ' picker.
        If chkDOD_OdeslaniZbozi.Checked Then
            dtDOD_OdeslaniZbozi.Value = Now
        ElseIf chkDOD_OdeslaniZbozi.Checked = False Then
            dtDOD_OdeslaniZbozi.Value = Nothing
        End If
    End Sub


#End Region

End Class
