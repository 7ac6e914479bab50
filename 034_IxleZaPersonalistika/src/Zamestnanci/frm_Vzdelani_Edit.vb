' Edits one row of UZIVATELE_Seznamy in a dialog. The constructor stores the row ID, user ID and
' Style; Style 0 fills both combo boxes with nothing selected, and Style 1 calls Fill to load the
' row into the text boxes and combos. btnOK_Click checks the school field and both combo
' selections, writes everything back with an UPDATE keyed by the stored row ID, and returns OK.
' The two side buttons open a picker on the same code list as their combo and then refill that
' combo.
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore

Namespace Zamestnanci
Public Class frm_Vzdelani_Edit

    ''' <summary>
    ''' Row key used by both the SELECT in Fill and the WHERE clause of the UPDATE.
    ''' </summary>
    Private _ID As Long
    Private _IDUser As Long
    Private _Style As Byte

    Public Sub New(ByVal Style As Byte, ByVal IDUser As Long, ByVal IDRow As Long)
        InitializeComponent()
        Init(Style, IDUser, IDRow)
    End Sub

    Private Sub Init(ByVal Style As Byte, ByVal IDUser As Long, ByVal ID As Long)
        _ID = ID
        _IDUser = IDUser
        _Style = Style
        ' Set first so that closing the dialog any way other than a successful OK reports Cancel.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        ' Any Style other than 0 or 1 leaves both combo boxes unfilled.
        Select Case Style
            Case 0
                NETCore.Ciselniky.Ciselnik.FillList(11003, cboState, 1, 0, False, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)
                NETCore.Ciselniky.Ciselnik.FillList(35, cboType, 1, 0, False, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)
            Case 1
                Fill()
        End Select
    End Sub

    Private Sub Fill()
        Dim da As New SqlDataAdapter("SELECT * FROM UZIVATELE_Seznamy WHERE ID = " & _ID, NETCore.Database.Connection)
        Dim ds As New DataSet

        da.Fill(ds)
        NETCore.Database.Close(da)

        ' Only the first row is read, and Rows(0) throws if no row has this ID.
        With ds.Tables(0).Rows(0)
            NETCore.Ciselniky.Ciselnik.FillList(11003, cboState, 1, .Item("Val6"), , " ")
            NETCore.Ciselniky.Ciselnik.FillList(35, cboType, 1, .Item("Val7"), , " ")
            ' Appending "" turns a DBNull column into an empty string instead of throwing.
            tSchool.Text = .Item("Val1") & ""
            tClasses.Text = .Item("Val2") & ""
            tEducEnd.Text = .Item("Val3") & ""
            tEducExam.Text = .Item("Val4") & ""
        End With

        ds.Dispose()
        ds = Nothing

        da.Dispose()
        da = Nothing
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If tSchool.Text = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Nebyla vyplněna škola. ", MsgBoxStyle.Information, "Vzdělání", "")
            tSchool.Select()
            Exit Sub
        End If

        ' Only the school check moves focus; this check just shows the message.
        If cboState.SelectedItem Is Nothing OrElse cboType.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated("Nebyl vybrán stav nebo druh vzdělání. ", MsgBoxStyle.Information, "Vzdělání", "")
            Exit Sub
        End If

        ' The Val fields are sent as parameters, the two IDs are concatenated from Long fields,
        ' ID_Seznam is always set to 12, and Val5 is left unchanged.
        Dim da As New SqlDataAdapter(
            "UPDATE UZIVATELE_Seznamy SET " &
            "ID_Uzivatel = " & _IDUser & ", " &
            "ID_Seznam = 12, " &
            "Val1 = @Val1, " &
            "Val2 = @Val2, " &
            "Val3 = @Val3, " &
            "Val4 = @Val4, " &
            "Val6 = @Val6, " &
            "Val7 = @Val7 " &
            "WHERE ID = " & _ID, NETCore.Database.Connection)
        da.SelectCommand.Parameters.AddWithValue("@Val1", tSchool.Text)
        da.SelectCommand.Parameters.AddWithValue("@Val2", tClasses.Text)
        da.SelectCommand.Parameters.AddWithValue("@Val3", tEducEnd.Text)
        da.SelectCommand.Parameters.AddWithValue("@Val4", tEducExam.Text)
        da.SelectCommand.Parameters.AddWithValue("@Val6", cboState.SelectedItem.DataValue)
        da.SelectCommand.Parameters.AddWithValue("@Val7", cboType.SelectedItem.DataValue)

        ' The UPDATE runs through the adapter's SelectCommand, so the adapter only holds the
        ' command.
        da.SelectCommand.ExecuteNonQuery()
        NETCore.Database.Close(da)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCisStav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisStav.Click
        ' The picker starts on the current selection's DataValue, or on 0 when nothing is
        ' selected.
        Dim result As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(11003, If(cboState.SelectedItem Is Nothing, 0, CInt(cboState.SelectedItem.DataValue)), Me, "")
        ' A result of -1 leaves the combo as it is; any other ID refills the list and selects that
        ' ID.
        If result.cn_ID <> -1 Then
            NETCore.Ciselniky.Ciselnik.FillList(11003, cboState, 1, result.cn_ID, False, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub

    Private Sub btnCisDruh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisDruh.Click
        Dim result As CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(35, If(cboType.SelectedItem Is Nothing, 0, CInt(cboType.SelectedItem.DataValue)), Me, "")
        If result.cn_ID <> -1 Then
            NETCore.Ciselniky.Ciselnik.FillList(35, cboType, 1, result.cn_ID, False, " ", CoreOld.enums_CntrSortType.None, CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub
End Class
End Namespace
