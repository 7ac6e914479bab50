' Edits one row of BI_MonthPlanSalesman, which holds a salesperson's planned value, profit and
' services amounts for a year and month. The constructor stores the row ID and mode, shows the
' currency code, and loads the row or sets defaults through Nacist. All saving happens in the
' FormClosing handler, after the OK or Storno button sets DialogResult and closes the form. Saving
' only ever runs an UPDATE by iID, so new mode depends on a row with that ID already existing. In
' new mode, any close that is not a successful OK deletes that row.
Imports System.Data.SqlClient
Imports Core
Imports Ixleza.Controls
Public Class AddMonthPlanSalesman

#Region " Declarations "

    ''' <summary>
    ''' Row key used by every query and by the delete on cancel.
    ''' </summary>
    Dim iID As Integer = -1
    ''' <summary>
    ''' True when the form was opened for a new plan. It selects the defaults branch in Nacist and
    ''' the delete-on-cancel branch in FormClosing.
    ''' </summary>
    Dim iNewMode As Boolean = False

#End Region

#Region " Init "

    Sub New(ByVal ID As Integer, ByVal NewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        iID = ID
        iNewMode = NewMode
        lblMena1.Text = NETCore.WorldRegions.Currency.Currency.Zkratka
        lblMena2.Text = lblMena1.Text
        lblMena3.Text = lblMena1.Text
        Nacist()

    End Sub

#End Region

#Region " Nacist "

    Private Sub Nacist()

        Dim DbCmd As New SqlCommand
        Dim DbReader As SqlDataReader

        Try
            If iNewMode = False Then
                DbCmd.CommandText = "SELECT * FROM BI_MonthPlanSalesman WHERE ID=@ID"
                DbCmd.Parameters.AddWithValue("@ID", iID)
                DbCmd.Connection = NETCore.Database.Connection
                DbReader = DbCmd.ExecuteReader

                ' When no row has iID, the controls keep their designer values and no error is
                ' shown.
                If DbReader.Read Then
                    NETCore.Users.UI.FillListOfUsers(cboObchodnik, Val(DbReader!ID_Salesman & ""), NETCore.Users.Enums.UserTypes.Obchodnik, False, False, False)
                    ' Appending "" turns a DBNull column into text, which Val reads as 0.
                    nmRok.Value = Val(DbReader!Year & "")
                    nmMesic.Value = Val(DbReader!Month & "")
                    nmCastka.Value = Val(DbReader!PlanValue & "")
                    nmCastkaMarze.Value = Val(DbReader!PlanProfit & "")
                    nmObratSluzby.Value = Val(DbReader!PlanServices & "")
                End If
            Else
                ' The value -1 is passed so that no salesperson is preselected. The profit and
                ' services fields are not reset here and keep their designer values.
                NETCore.Users.UI.FillListOfUsers(cboObchodnik, -1, NETCore.Users.Enums.UserTypes.Obchodnik, False, False, False)
                nmRok.Value = Now.Year
                nmMesic.Value = Now.Month
                nmCastka.Value = 0
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(DbReader, DbCmd)
        End Try

    End Sub

#End Region

#Region " Ulozit "

    Private Sub Ulozit()

        Dim DbCmd As New SqlCommand

        Try
            DbCmd.CommandText = "UPDATE		BI_MonthPlanSalesman SET				Year=@Year, " & _
                "					Month=@Month, " & _
                "					PlanValue=@PlanValue, " & _
                "					PlanProfit=@PlanProfit, " & _
                "					PlanServices=@PlanServices, " & _
                "					CreationDate=GetDate(), " & _
                "					CreationIDUser=@CreationIDUser, " & _
                "					ID_Salesman=@ID_Salesman " & _
                "WHERE		ID=@ID"
            DbCmd.Parameters.AddWithValue("@Year", nmRok.Value)
            DbCmd.Parameters.AddWithValue("@Month", nmMesic.Value)
            DbCmd.Parameters.AddWithValue("@PlanValue", nmCastka.Value)
            DbCmd.Parameters.AddWithValue("@PlanProfit", nmCastkaMarze.Value)
            DbCmd.Parameters.AddWithValue("@PlanServices", nmObratSluzby.Value)
            DbCmd.Parameters.AddWithValue("@CreationIDUser", CurrentConnection.mdCurrent.User.ID)
            DbCmd.Parameters.AddWithValue("@ID_Salesman", cboObchodnik.SelectedItem.DataValue)
            DbCmd.Parameters.AddWithValue("@ID", iID)

            DbCmd.Connection = NETCore.Database.Connection
            DbCmd.ExecuteNonQuery()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' Resetting DialogResult tells FormClosing that the update failed, so the form stays
            ' open.
            Me.DialogResult = Windows.Forms.DialogResult.None
        Finally
            NETCore.Database.Close(DbCmd)
        End Try

    End Sub

#End Region

#Region " DeleteOnCancelNew "

    Private Sub DeleteOnCancelNew()

        Dim DbCmd As New SqlCommand

        Try
            DbCmd.CommandText = "DELETE BI_MonthPlanSalesman WHERE ID=@ID"
            DbCmd.Parameters.AddWithValue("@ID", iID)
            DbCmd.Connection = NETCore.Database.Connection
            DbCmd.ExecuteNonQuery()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(DbCmd)
        End Try

    End Sub

#End Region

#Region " ValidateForm "

    Private Function ValidateForm() As Boolean

        ' Only the plan value must be nonzero. A zero profit or services amount is still accepted.
        If nmCastka.Value = 0 Then
            UI.MsgboxTranslated("Částku je potřeba zadat.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Dim DbCmd As New SqlCommand
        DbCmd.Connection = NETCore.Database.Connection

        Try
            ' Checks for another plan with the same salesperson, year and month. Excluding the
            ' form's own ID means re-saving plan 7 unchanged does not clash with itself.
            DbCmd.CommandText = "SELECT ID FROM BI_MonthPlanSalesman " & _
                "WHERE ID_Salesman=@ID_Salesman" & _
                " AND  Year=@Year AND Month=@Month AND ID !=@ID"
            DbCmd.Parameters.AddWithValue("@ID_Salesman", cboObchodnik.SelectedItem.DataValue)
            DbCmd.Parameters.AddWithValue("@Year", nmRok.Value)
            DbCmd.Parameters.AddWithValue("@Month", nmMesic.Value)
            DbCmd.Parameters.AddWithValue("@ID", iID)
            ' ExecuteScalar returns the first matching ID, not a count. Val turns a missing result
            ' into 0, so only a found row makes the value positive.
            Dim iCount As Integer = Val(DbCmd.ExecuteScalar & "")

            If iCount > 0 Then
                UI.MsgboxTranslated("Plán pro zadané období již existuje.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            NETCore.Database.Close(DbCmd)
        End Try

        Return True

    End Function

#End Region

#Region " AddMonthPlan_FormClosing "

    Private Sub AddMonthPlan_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Validation runs before Ulozit, so neither a zero amount nor a duplicate period is
            ' ever written.
            If ValidateForm() = True Then
                Ulozit()
                ' Ulozit sets DialogResult to None when it fails, which cancels the close.
                e.Cancel = (Me.DialogResult = Windows.Forms.DialogResult.None)
            Else
                e.Cancel = True
                ' Clearing DialogResult makes a later close through the window's close box count
                ' as a cancel, not an OK.
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        ElseIf iNewMode = True Then
            ' Runs for any close other than a successful OK, including the close box. This removes
            ' the row that a new plan edits in place.
            DeleteOnCancelNew()
        End If
    End Sub

#End Region

#Region " Buttons "

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Setting DialogResult before Close lets FormClosing treat this as a save request.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' With Cancel set, FormClosing skips saving and, in new mode, deletes the row.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

End Class
