' Edits one family-member row of UZIVATELE_Seznamy for a user. The constructor stores the row and
' user IDs. Style 0 only fills the relation combo, while style 1 also loads the row into the
' controls. OK checks the name and relation, writes every field back with one UPDATE keyed by the
' stored row ID, and returns DialogResult OK. The relation combo is refilled after a choice in the
' code list picker.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.CoreOld

Namespace Zamestnanci
Public Class frm_RodinniPrislusnici_Edit
    Inherits IForm

    ''' <summary>
    ''' Row key used both by Fill and by the UPDATE in btnOK_Click.
    ''' </summary>
    Private _ID As Long
    Private _IDUser As Long
    Private _Style As Byte

    Public Sub New(ByVal Style As Byte, ByVal IDUser As Long, ByVal IDRow As Long)
        MyBase.New()
        InitializeComponent()
        Init(Style, IDUser, IDRow)
    End Sub

    Private Sub Init(ByVal Style As Byte, ByVal IDUser As Long, ByVal ID As Long)
        _ID = ID
        _IDUser = IDUser
        _Style = Style
        ' Closing the form any way other than a successful OK reports Cancel to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Style values other than 0 and 1 leave the combo unfilled and the fields empty.
        Select Case Style
            Case 0
                Core.NETCore.Ciselniky.Ciselnik.FillList(61, cboPerson, 1, 0, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
            Case 1
                Fill()
        End Select
    End Sub

    Private Sub Fill()
        Dim sda As New SqlClient.SqlDataAdapter("SELECT * FROM UZIVATELE_Seznamy WHERE ID = " & _ID, Database.Connection)
        Dim ds As New DataSet
        sda.Fill(ds)
        Database.Close(sda)

        Dim dr As DataRow
        ' An ID with no matching row leaves the table empty, and this line throws.
        dr = ds.Tables(0).Rows(0)

        ' Val6 holds the relation's code list ID, passed here so the combo preselects it.
        Core.NETCore.Ciselniky.Ciselnik.FillList(61, cboPerson, 1, CInt(dr.Item("Val6")), False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
        tName.Text = dr.Item("Val1") & ""
        cboBirth.Text = dr.Item("Val2") & ""
        tWhereabout.Text = dr.Item("Val4") & ""
        tOccupation.Text = dr.Item("Val5") & ""
        ' Val3 holds the text written by CStr(Checked), such as "True", which VB converts back to
        ' Boolean; an empty value fails the conversion.
        chckInval.Checked = dr.Item("Val3") & ""

        dr = Nothing

        ds.Dispose()
        ds = Nothing
        sda.Dispose()
        sda = Nothing
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If tName.Text = "" Then
            UI.MsgboxTranslated(("Nebylo vyplněno jméno osoby. "), MsgBoxStyle.Information, ("Rodinní příslušníci"), "")
            tName.Select()
            Exit Sub
        End If

        If cboPerson.SelectedItem Is Nothing Then
            UI.MsgboxTranslated(("Nebyl vybrán vztah osoby. "), MsgBoxStyle.Information, ("Rodinní příslušníci"), "")
            cboPerson.Select()
            Exit Sub
        End If

        ' The user ID and row ID are concatenated into the SQL, and the edited values go in as
        ' parameters. The adapter's SelectCommand is run directly rather than through Fill.
        Dim sda As New System.Data.SqlClient.SqlDataAdapter("UPDATE UZIVATELE_Seznamy SET ID_Uzivatel = " & _IDUser & ", " &
                                                            "ID_Seznam = 11, " &
                                                            "Val1 = @Val1, " &
                                                            "Val2 = @Val2, " &
                                                            "Val3 = @Val3, " &
                                                            "Val4 = @Val4, " &
                                                            "Val5 = @Val5, " &
                                                            "Val6 = @Val6 " &
                                                            "WHERE ID = " & _ID, Database.Connection)
        sda.SelectCommand.Parameters.AddWithValue("@Val1", tName.Text)
        sda.SelectCommand.Parameters.AddWithValue("@Val2", cboBirth.Text)
        ' Stored as the text "True" or "False", which Fill reads back into the check box.
        sda.SelectCommand.Parameters.AddWithValue("@Val3", CStr(chckInval.Checked))
        sda.SelectCommand.Parameters.AddWithValue("@Val4", tWhereabout.Text)
        sda.SelectCommand.Parameters.AddWithValue("@Val5", tOccupation.Text)
        sda.SelectCommand.Parameters.AddWithValue("@Val6", cboPerson.SelectedItem.DataValue)

        sda.SelectCommand.ExecuteNonQuery()
        Database.Close(sda)

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCisPersons_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCisPersons.Click
        Dim response As structure_CntrResponse
        ' Opens the picker with the current relation ID, or 0 when nothing is selected.
        response = Core.Ciselniky.Ciselnik.GetCiselnik(61, If(cboPerson.SelectedItem Is Nothing, 0, CInt(cboPerson.SelectedItem.DataValue)), Me, "")
        ' A result of -1 leaves the combo as it was. Otherwise the combo is rebuilt, so new
        ' entries appear and the returned ID is selected.
        If response.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(61, cboPerson, 1, response.cn_ID, False, " ", enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
        End If
    End Sub

End Class
End Namespace
