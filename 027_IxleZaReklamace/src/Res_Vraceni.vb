' Shows one REKLAMACE row's dispatch date and shipping method for editing and saves them when OK
' is pressed. The constructor stores the row ID and loads the row straight away, and Cancel closes
' without writing anything.
Imports System.Data.SqlClient
Imports Core.Ciselniky
Imports Ixleza.Controls
Public Class Res_Vraceni
    ''' <summary>
    ''' Stays -1 until the constructor sets it; both the load and the save select the row by this
    ''' ID.
    ''' </summary>
    Dim iID As Integer = -1
    Public Sub New(ID As Integer)
        MyBase.New()
        InitializeComponent()
        iID = ID
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand("SELECT RS_DT_Odeslani,RS_ID_Doprava from REKLAMACE where ID=" & iID, Core.NETCore.Database.Connection)
        Dim dtr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If dtr.Read Then
            ' Appending "" turns a DBNull date into an empty string before it is assigned.
            DT_Odeslani.Value = dtr("RS_DT_Odeslani") & ""
            ' Fills the combo from list 10 and preselects the stored shipping ID; a NULL ID
            ' becomes "" and Val gives 0.
            Core.NETCore.Ciselniky.Ciselnik.FillList(10, CboZpusobOdeslani, 1, Val(dtr("RS_ID_Doprava") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
        Core.NETCore.Database.Close(dtr, cmd)
    End Sub
    Public Sub Ulozit()
        Dim sSql As String = "UPDATE REKLAMACE SET RS_DT_Odeslani=" & Core.NETCore.Database.cSQLDat(DT_Odeslani.Value) & ", " & _
                             "RS_ID_Doprava=" & If(CboZpusobOdeslani.SelectedItem Is Nothing, "NULL", CStr(CboZpusobOdeslani.SelectedItem.DataValue)) & " " & _
                             "where ID=" & iID
        Dim cmd As New System.Data.SqlClient.SqlCommand(sSql, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)

    End Sub
    Private Sub BtnOK_Click(sender As Object, e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(sender As Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub BtnCisOdeslani_Click(sender As System.Object, e As System.EventArgs) Handles BtnCisOdeslani.Click
        Dim res As Core.CoreOld.structure_CntrResponse
        res = Core.Ciselniky.Ciselnik.GetCiselnik(10, If(CboZpusobOdeslani.SelectedItem Is Nothing, 0, Val(CboZpusobOdeslani.SelectedItem.DataValue)), Nothing, "")
        ' A cn_ID of -1 leaves the combo unchanged; any other value refills it and selects that
        ' ID.
        If res.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(10, CboZpusobOdeslani, 1, res.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If
    End Sub


End Class
