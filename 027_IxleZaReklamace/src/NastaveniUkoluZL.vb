' Edits one row of VRACENKY_Nastaveni_Ukoly, chosen by iIDProfil, through eight groups of
' controls, each group being a user combo box, two colour pickers and a numeric limit. Nacist
' reads the row and fills every group. Ulozit writes every group back to the same row with a
' single UPDATE. Both run on the shared NETCore.Database.Connection and key on iIDProfil, so the
' caller must set that field before either is called. Pressing OK saves only for supervisors, and
' the form closes in every case.
Imports System.Data.SqlClient
Imports Core

Public Class NastaveniUkoluZL
    Inherits Ixleza.Controls.IForm
    ''' <summary>
    ''' Key of the settings row to load and save. At the default of -1, both Nacist and Ulozit
    ''' target ID -1, so they work on a row only if one with that ID exists.
    ''' </summary>
    Public iIDProfil As Integer = -1
#Region " Metody "
    Public Sub Nacist()
        ' Columns are read by name further down, so their order in SELECT * does not matter, but
        ' every name read must exist in the table. The ID is bound as a parameter rather than
        ' concatenated into the SQL.
        Dim cmd As New Data.SqlClient.SqlCommand("SELECT * FROM VRACENKY_Nastaveni_Ukoly where ID=@ID", NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID", iIDProfil)
        Dim dr As Data.SqlClient.SqlDataReader = cmd.ExecuteReader

        ' When no row matches, nothing inside this block runs, so the combo boxes are not filled
        ' and every control keeps whatever state it already had.
        If dr.Read Then
            ' Appending "" turns a DBNull column into an empty string before Val, and Val("")
            ' gives 0. For example, a NULL user column passes 0 to FillListOfUsers, while a stored
            ' 12 passes 12. The same conversion feeds every group below.
            NETCore.Users.UI.FillListOfUsers(CBO_Prijeti, Val(dr("IDU_Prijeti") & ""), NETCore.Users.Enums.UserTypes.All, False, False, False)
            ' Colours are stored as integers in the CLR1 and CLR2 columns. The & "" guard keeps
            ' DBNull from reaching FromIntToColor.
            CLR_Prijeti_1.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Prijeti_CLR1") & "")
            CLR_Prijeti_2.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Prijeti_CLR2") & "")
            ' Val returns a Double, and that value is assigned directly to the numeric control's
            ' Value.
            NM_Prijeti.Value = Val(dr("IDU_Prijeti_LIMIT") & "")

            NETCore.Users.UI.FillListOfUsers(CBO_Posouzeni, Val(dr("IDU_Posouzeni") & ""), NETCore.Users.Enums.UserTypes.All, False, False, False)
            CLR_Posouzeni_1.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Posouzeni_CLR1") & "")
            CLR_Posouzeni_2.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Posouzeni_CLR2") & "")
            NM_Posouzeni.Value = Val(dr("IDU_Posouzeni_LIMIT") & "")

            NETCore.Users.UI.FillListOfUsers(CBO_Rozhodnuti, Val(dr("IDU_Rozhodnuti") & ""), NETCore.Users.Enums.UserTypes.All, False, False, False)
            CLR_Rozhodnuti_1.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Rozhodnuti_CLR1") & "")
            CLR_Rozhodnuti_2.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Rozhodnuti_CLR2") & "")
            NM_Rozhodnuti.Value = Val(dr("IDU_Rozhodnuti_LIMIT") & "")

            NETCore.Users.UI.FillListOfUsers(CBO_Dobropis_Vystaveni, Val(dr("IDU_Dobropis_Vystaveni") & ""), NETCore.Users.Enums.UserTypes.All, False, False, False)
            CLR_Dobropis_Vystaveni_1.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Dobropis_Vystaveni_CLR1") & "")
            CLR_Dobropis_Vystaveni_2.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Dobropis_Vystaveni_CLR2") & "")
            NM_Dobropis_Vystaveni.Value = Val(dr("IDU_Dobropis_Vystaveni_LIMIT") & "")

            NETCore.Users.UI.FillListOfUsers(CBO_Dobropis_Odeslani, Val(dr("IDU_Dobropis_Odeslani") & ""), NETCore.Users.Enums.UserTypes.All, False, False, False)
            CLR_Dobropis_Odeslani_1.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Dobropis_Odeslani_CLR1") & "")
            CLR_Dobropis_Odeslani_2.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Dobropis_Odeslani_CLR2") & "")
            NM_Dobropis_Odeslani.Value = Val(dr("IDU_Dobropis_Odeslani_LIMIT") & "")

            NETCore.Users.UI.FillListOfUsers(CBO_Dobropis_Prijeti, Val(dr("IDU_Dobropis_Prijeti") & ""), NETCore.Users.Enums.UserTypes.All, False, False, False)
            CLR_Dobropis_Prijeti_1.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Dobropis_Prijeti_CLR1") & "")
            CLR_Dobropis_Prijeti_2.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Dobropis_Prijeti_CLR2") & "")
            NM_Dobropis_Prijeti.Value = Val(dr("IDU_Dobropis_Prijeti_LIMIT") & "")

            NETCore.Users.UI.FillListOfUsers(CBO_Dobropis_Proplaceni, Val(dr("IDU_Dobropis_Proplaceni") & ""), NETCore.Users.Enums.UserTypes.All, False, False, False)
            CLR_Dobropis_Proplaceni_1.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Dobropis_Proplaceni_CLR1") & "")
            CLR_Dobropis_Proplaceni_2.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Dobropis_Proplaceni_CLR2") & "")
            NM_Dobropis_Proplaceni.Value = Val(dr("IDU_Dobropis_Proplaceni_LIMIT") & "")

            ' Here the control names and the column names differ: the CBO_, CLR_ and
            ' NM_Vraceni_Odeslani controls hold the IDU_Vraceni_VraceniZpet columns. Ulozit uses
            ' the same pairing, so any change to it must be made in both methods.
            NETCore.Users.UI.FillListOfUsers(CBO_Vraceni_Odeslani, Val(dr("IDU_Vraceni_VraceniZpet") & ""), NETCore.Users.Enums.UserTypes.All, False, False, False)
            CLR_Vraceni_Odeslani_1.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Vraceni_VraceniZpet_CLR1") & "")
            CLR_Vraceni_Odeslani_2.Color = Utils.UtilsColor.FromIntToColor(dr("IDU_Vraceni_VraceniZpet_CLR2") & "")
            NM_Vraceni_Odeslani.Value = Val(dr("IDU_Vraceni_VraceniZpet_LIMIT") & "")

        End If
        ' Closing the reader releases the shared connection. Without multiple active result sets,
        ' an open SqlDataReader blocks any other command on that connection.
        NETCore.Database.Close(dr, cmd)
    End Sub
    Public Sub Ulozit()
        ' Sets all 32 columns (eight groups of four) at once, so every control's current value
        ' overwrites the row, including groups the user never changed.
        Dim cmd As New SqlCommand("UPDATE VRACENKY_Nastaveni_Ukoly SET " & _
"IDU_Prijeti=@IDU_Prijeti, " & _
"IDU_Prijeti_CLR1=@IDU_Prijeti_CLR1, " & _
"IDU_Prijeti_CLR2=@IDU_Prijeti_CLR2, " & _
"IDU_Prijeti_LIMIT=@IDU_Prijeti_LIMIT, " & _
"IDU_Posouzeni=@IDU_Posouzeni, " & _
"IDU_Posouzeni_CLR1=@IDU_Posouzeni_CLR1, " & _
"IDU_Posouzeni_CLR2=@IDU_Posouzeni_CLR2, " & _
"IDU_Posouzeni_LIMIT=@IDU_Posouzeni_LIMIT, " & _
"IDU_Rozhodnuti=@IDU_Rozhodnuti, " & _
"IDU_Rozhodnuti_CLR1=@IDU_Rozhodnuti_CLR1, " & _
"IDU_Rozhodnuti_CLR2=@IDU_Rozhodnuti_CLR2, " & _
"IDU_Rozhodnuti_LIMIT=@IDU_Rozhodnuti_LIMIT, " & _
"IDU_Dobropis_Vystaveni=@IDU_Dobropis_Vystaveni, " & _
"IDU_Dobropis_Vystaveni_CLR1=@IDU_Dobropis_Vystaveni_CLR1, " & _
"IDU_Dobropis_Vystaveni_CLR2=@IDU_Dobropis_Vystaveni_CLR2, " & _
"IDU_Dobropis_Vystaveni_LIMIT=@IDU_Dobropis_Vystaveni_LIMIT, " & _
"IDU_Dobropis_Odeslani=@IDU_Dobropis_Odeslani, " & _
"IDU_Dobropis_Odeslani_CLR1=@IDU_Dobropis_Odeslani_CLR1, " & _
"IDU_Dobropis_Odeslani_CLR2=@IDU_Dobropis_Odeslani_CLR2, " & _
"IDU_Dobropis_Odeslani_LIMIT=@IDU_Dobropis_Odeslani_LIMIT, " & _
"IDU_Dobropis_Prijeti=@IDU_Dobropis_Prijeti, " & _
"IDU_Dobropis_Prijeti_CLR1=@IDU_Dobropis_Prijeti_CLR1, " & _
"IDU_Dobropis_Prijeti_CLR2=@IDU_Dobropis_Prijeti_CLR2, " & _
"IDU_Dobropis_Prijeti_LIMIT=@IDU_Dobropis_Prijeti_LIMIT, " & _
"IDU_Dobropis_Proplaceni=@IDU_Dobropis_Proplaceni, " & _
"IDU_Dobropis_Proplaceni_CLR1=@IDU_Dobropis_Proplaceni_CLR1, " & _
"IDU_Dobropis_Proplaceni_CLR2=@IDU_Dobropis_Proplaceni_CLR2, " & _
"IDU_Dobropis_Proplaceni_LIMIT=@IDU_Dobropis_Proplaceni_LIMIT, " & _
"IDU_Vraceni_VraceniZpet=@IDU_Vraceni_VraceniZpet, " & _
"IDU_Vraceni_VraceniZpet_CLR1=@IDU_Vraceni_VraceniZpet_CLR1, " & _
"IDU_Vraceni_VraceniZpet_CLR2=@IDU_Vraceni_VraceniZpet_CLR2, " & _
"IDU_Vraceni_VraceniZpet_LIMIT=@IDU_Vraceni_VraceniZpet_LIMIT where ID=@ID", NETCore.Database.Connection)
        ' Reads SelectedItem.DataValue, so each combo box needs a selected item when this runs.
        ' AddWithValue infers the SQL type from the .NET type of each value.
        cmd.Parameters.AddWithValue("@IDU_Prijeti", CBO_Prijeti.SelectedItem.DataValue)
        ' Converts the picker colour back to the integer form that Nacist decodes, so a save
        ' followed by a load shows the same colour.
        cmd.Parameters.AddWithValue("@IDU_Prijeti_CLR1", Utils.UtilsColor.FromColorToInt(CLR_Prijeti_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Prijeti_CLR2", Utils.UtilsColor.FromColorToInt(CLR_Prijeti_2.Color))
        ' The numeric limit is passed as the control's Value, and its SQL type is inferred from
        ' that value.
        cmd.Parameters.AddWithValue("@IDU_Prijeti_LIMIT", NM_Prijeti.Value)
        cmd.Parameters.AddWithValue("@IDU_Posouzeni", CBO_Posouzeni.SelectedItem.DataValue)
        cmd.Parameters.AddWithValue("@IDU_Posouzeni_CLR1", Utils.UtilsColor.FromColorToInt(CLR_Posouzeni_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Posouzeni_CLR2", Utils.UtilsColor.FromColorToInt(CLR_Posouzeni_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Posouzeni_LIMIT", NM_Posouzeni.Value)
        cmd.Parameters.AddWithValue("@IDU_Rozhodnuti", CBO_Rozhodnuti.SelectedItem.DataValue)
        cmd.Parameters.AddWithValue("@IDU_Rozhodnuti_CLR1", Utils.UtilsColor.FromColorToInt(CLR_Rozhodnuti_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Rozhodnuti_CLR2", Utils.UtilsColor.FromColorToInt(CLR_Rozhodnuti_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Rozhodnuti_LIMIT", NM_Rozhodnuti.Value)
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Vystaveni", CBO_Dobropis_Vystaveni.SelectedItem.DataValue)
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Vystaveni_CLR1", Utils.UtilsColor.FromColorToInt(CLR_Dobropis_Vystaveni_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Vystaveni_CLR2", Utils.UtilsColor.FromColorToInt(CLR_Dobropis_Vystaveni_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Vystaveni_LIMIT", NM_Dobropis_Vystaveni.Value)
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Odeslani", CBO_Dobropis_Odeslani.SelectedItem.DataValue)
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Odeslani_CLR1", Utils.UtilsColor.FromColorToInt(CLR_Dobropis_Odeslani_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Odeslani_CLR2", Utils.UtilsColor.FromColorToInt(CLR_Dobropis_Odeslani_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Odeslani_LIMIT", NM_Dobropis_Odeslani.Value)
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Prijeti", CBO_Dobropis_Prijeti.SelectedItem.DataValue)
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Prijeti_CLR1", Utils.UtilsColor.FromColorToInt(CLR_Dobropis_Prijeti_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Prijeti_CLR2", Utils.UtilsColor.FromColorToInt(CLR_Dobropis_Prijeti_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Prijeti_LIMIT", NM_Dobropis_Prijeti.Value)
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Proplaceni", CBO_Dobropis_Proplaceni.SelectedItem.DataValue)
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Proplaceni_CLR1", Utils.UtilsColor.FromColorToInt(CLR_Dobropis_Proplaceni_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Proplaceni_CLR2", Utils.UtilsColor.FromColorToInt(CLR_Dobropis_Proplaceni_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Dobropis_Proplaceni_LIMIT", NM_Dobropis_Proplaceni.Value)
        ' The Vraceni_Odeslani controls go into the VraceniZpet columns, mirroring the pairing in
        ' Nacist.
        cmd.Parameters.AddWithValue("@IDU_Vraceni_VraceniZpet", CBO_Vraceni_Odeslani.SelectedItem.DataValue)
        cmd.Parameters.AddWithValue("@IDU_Vraceni_VraceniZpet_CLR1", Utils.UtilsColor.FromColorToInt(CLR_Vraceni_Odeslani_1.Color))
        cmd.Parameters.AddWithValue("@IDU_Vraceni_VraceniZpet_CLR2", Utils.UtilsColor.FromColorToInt(CLR_Vraceni_Odeslani_2.Color))
        cmd.Parameters.AddWithValue("@IDU_Vraceni_VraceniZpet_LIMIT", NM_Vraceni_Odeslani.Value)
        ' Uses the same iIDProfil as Nacist, so the save goes to the row that was loaded.
        cmd.Parameters.AddWithValue("@ID", iIDProfil)
        ' The affected-row count is ignored. If no row has this ID, the update changes nothing and
        ' no error is raised.
        cmd.ExecuteNonQuery()
        ' Only the command is passed to Close here, because no reader was opened for the update.
        NETCore.Database.Close(cmd)
    End Sub
#End Region

#Region " Udalosti "
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The supervisor flag of the current user is the only gate on writing. Ulozit runs and the
        ' form closes only when the flag is set.
        If CurrentConnection.mdCurrent.User.IsSupervisor Then
            Ulozit()
            Me.Close()
        Else
            ' Users who are not supervisors see localized message 549, and the form then closes
            ' without saving, so their edits are lost.
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(549), MsgBoxStyle.Information, Nothing)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Closes without calling Ulozit, which discards every change made in the form.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    Private Sub Label4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label4.Click

    End Sub
#End Region
End Class
