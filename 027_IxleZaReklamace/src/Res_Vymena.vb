''' <summary>
''' Edits the shipping date and shipping method of one REKLAMACE row. The constructor stores the ID
''' and loads both values; OK saves through Ulozit and closes only if bUlozeno was set, and the
''' button beside the combo opens list 10 and refills the combo.
''' </summary>
Public Class Res_Vymena

    Dim iID As Integer = -1
    ''' <summary>
    ''' Reset at the start of every save and set only after the update completes without an
    ''' exception.
    ''' </summary>
    Dim bUlozeno As Boolean = False

    Public Sub New(ByVal ID As Integer)
        InitializeComponent()
        iID = ID
        Call Nacist()
    End Sub

    Private Sub Nacist()
        Dim command As New SqlClient.SqlCommand("SELECT RS_DT_Odeslani,RS_ID_Doprava from REKLAMACE where ID=@ID", Core.NETCore.Database.Connection)
        command.Parameters.AddWithValue("@ID", iID)
        Dim reader As SqlClient.SqlDataReader = command.ExecuteReader()
        ' With no matching row, both controls keep their designer values.
        If reader.Read Then
            ' Appending "" turns a DBNull into an empty string.
            DT_Odeslani.Value = reader("RS_DT_Odeslani") & ""
            ' Val of an empty or non-numeric value gives 0, so a null RS_ID_Doprava is passed as
            ' 0.
            Core.NETCore.Ciselniky.Ciselnik.FillList(10, CboZpusobOdeslani, 1, CInt(Val(reader("RS_ID_Doprava") & "")), True, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
        End If
        Core.NETCore.Database.Close(reader, command)
    End Sub

    Public Sub Ulozit()
        bUlozeno = False
        Try
            ' The date goes into the SQL text through cSQLDat, while the method and ID go as
            ' parameters.
            Dim command As New SqlClient.SqlCommand("UPDATE REKLAMACE SET " & "RS_DT_Odeslani=" & Core.NETCore.Database.cSQLDat(DT_Odeslani.Value) & ", " & "RS_ID_Doprava=@RS_ID_Doprava " & "where ID = @ID", Core.NETCore.Database.Connection)
            ' With no item selected, SelectedItem is Nothing, so this throws into the Catch and
            ' bUlozeno stays False.
            command.Parameters.AddWithValue("@RS_ID_Doprava", CboZpusobOdeslani.SelectedItem.DataValue)
            command.Parameters.AddWithValue("@ID", iID)
            command.ExecuteNonQuery()
            Core.NETCore.Database.Close(command)
            bUlozeno = True

        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        ' Ulozit handles its own exceptions, so the dialog closes with OK only after a successful save.
        If Not bUlozeno Then
            Me.DialogResult = DialogResult.None
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnCisOdeslani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCisOdeslani.Click
        Dim nR As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(10, If(CboZpusobOdeslani.SelectedItem Is Nothing, 0, CInt(Val(CboZpusobOdeslani.SelectedItem.DataValue))), Nothing, "")
        ' A cn_ID of -1 leaves the combo unchanged; otherwise the returned ID takes the place the
        ' stored value has in Nacist.
        If nR.cn_ID <> -1 Then
            Call Core.NETCore.Ciselniky.Ciselnik.FillList(10, CboZpusobOdeslani, 1, nR.cn_ID, True, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
        End If
    End Sub

End Class
