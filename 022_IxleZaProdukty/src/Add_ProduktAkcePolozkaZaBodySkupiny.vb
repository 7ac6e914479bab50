' Dialog that edits one row of SKLAD_Produkty_Akce_PolozkyZaBody. The constructor stores the row
' ID, the action ID and the add-new flag, then loads the row into the group and subgroup combos,
' the points editor and the checkbox. Saving happens only in the Closing handler when DialogResult
' is OK. A failed save resets DialogResult to None and cancels the close. Any other close in
' add-new mode deletes the row, so the caller must insert it before opening the dialog.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinEditors

Partial Public Class Add_ProduktAkcePolozkaZaBodySkupiny

    ''' <summary>
    ''' Key of the edited row; Nacist, Ulozit and DeleteOnCancelNew all address the row through it.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDAkce As Integer = -1
    ''' <summary>
    ''' When True, closing without OK deletes the row given by iID.
    ''' </summary>
    Private AddNewMode As Boolean = False


    Public Sub New(ByVal ID As Integer, ByVal IDAkce As Integer, ByVal AddNewMode As Boolean)

        ' Toto volání je vyžadováno Návrhářem prostředí Windows Form.
        InitializeComponent()


        ' Register the form in core.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        Me.iID = ID
        Me.iIDAkce = IDAkce
        Me.AddNewMode = AddNewMode
        ' Runs after the fields are set because the SELECT is built from iID.
        Nacist()

    End Sub

    Public Sub Nacist()
        Dim DR_LoadData As SqlDataReader = Nothing
        Try
            Dim CMD_LoadData As New SqlCommand("SELECT * from SKLAD_Produkty_Akce_PolozkyZaBody WHERE ID=" & iID, Core.NETCore.Database.Connection)
            DR_LoadData = CMD_LoadData.ExecuteReader()
            If DR_LoadData.Read() Then

                ' The subgroup list is filtered by the group that IDSkupina derives from the
                ' stored subgroup, with the stored subgroup preselected.
                Core.NETCore.Produkty.Struktura.GetList_Podskupiny(CboPodskupina, Val(DR_LoadData("ID_PPodskupina") & ""), Core.NETCore.Produkty.Struktura.IDSkupina(Val(DR_LoadData("ID_PPodskupina") & "")), "* " & Ixleza.Controls.TSaver.TranslateObject("Všechny podskupiny") & " *")
                Core.NETCore.Produkty.Struktura.GetList_Skupiny(CboSkupina, Val(DR_LoadData("ID_PSkupina") & ""), "* " & Ixleza.Controls.TSaver.TranslateObject("Všechny skupiny") & " *")

                nm_Body.Value = Core.NETCore.Database.cSysnum(DR_LoadData("Koeficient") & "")
                ' Any nonzero stored value checks the box; zero or an empty value clears it.
                Me.chkUseEvenForPriceValuating.Checked = If(Val(DR_LoadData("UseEvenForPriceValuating") & "") = 0, 0, 1)


                ' A stored subgroup of zero or less leaves the subgroup combo disabled.
                If Val(DR_LoadData("ID_PPodskupina") & "") <= 0 Then
                    Me.CboPodskupina.Enabled = False
                End If

            End If
            ' If no row matches iID, Read is False and the controls keep their designer values.
            Core.NETCore.Database.Close(DR_LoadData, CMD_LoadData)
        Catch ex As Exception
            ' Only the reader is closed on the error path before the error is reported.
            If DR_LoadData IsNot Nothing AndAlso Not DR_LoadData.IsClosed Then DR_LoadData.Close()
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try

    End Sub


    Private Sub Ulozit()
        Try
            ' ID_Typ is always written as 2, and the checkbox goes into the SQL text as a literal
            ' 1 or 0 rather than as a parameter.
            Dim CMD_Save As New SqlCommand("UPDATE     SKLAD_Produkty_Akce_PolozkyZaBody " & _
                                           "SET        ID_Akce = @ID_Akce, " & _
                                           "           ID_PSkupina = @ID_PSkupina, " & _
                                           "           ID_PPodskupina = @ID_PPodskupina, " & _
                                           "           ID_Typ = 2 , " & _
                                           "           Koeficient = @Koeficient, " & _
                                           "           UseEvenForPriceValuating = " & If(Me.chkUseEvenForPriceValuating.Checked, "1", "0") & " " & _
                                           "WHERE      ID=@ID", Core.NETCore.Database.Connection)
            CMD_Save.Parameters.AddWithValue("@ID_Akce", iIDAkce)
            ' Both combos need a selection; otherwise the exception goes to HandleErr, nothing is
            ' saved, and the dialog stays open.
            CMD_Save.Parameters.AddWithValue("@ID_PSkupina", Me.CboSkupina.SelectedItem.DataValue)
            CMD_Save.Parameters.AddWithValue("@ID_PPodskupina", Me.CboPodskupina.SelectedItem.DataValue)
            ' The points value is converted through cSysnum from its string form before it is
            ' stored in Koeficient.
            CMD_Save.Parameters.AddWithValue("@Koeficient", Core.NETCore.Database.cSysnum(CStr(nm_Body.Value)))
            CMD_Save.Parameters.AddWithValue("@ID", iID)


            CMD_Save.ExecuteNonQuery()
            Core.NETCore.Database.Close(CMD_Save)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            ' None tells the Closing handler that the save failed, so it cancels the close.
            Me.DialogResult = System.Windows.Forms.DialogResult.None
        End Try
    End Sub

    Private Function ValidateForm() As Boolean

        ' Returns True in every case, so each OK close goes straight to Ulozit.
        Return True

    End Function

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Only sets the result; the save runs in the Closing handler, which can still keep the
        ' form open.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmPrideleni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                'Set Validate
                If Me.ValidateForm() Then
                    Ulozit()
                    ' Ulozit sets None when it fails; cancelling keeps the dialog open so the user
                    ' can correct or cancel.
                    If Me.DialogResult = System.Windows.Forms.DialogResult.None Then e.Cancel = True

                Else
                    Me.DialogResult = System.Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If



            Case Else
                ' Any result other than OK counts as cancelling a new entry and removes the row
                ' inserted for it.
                If AddNewMode Then DeleteOnCancelNew()


        End Select
    End Sub

    Private Sub DeleteOnCancelNew()

        Dim CMD_Delete As New SqlCommand("DELETE FROM SKLAD_Produkty_Akce_PolozkyZaBody WHERE ID=" & iID, Core.NETCore.Database.Connection)
        CMD_Delete.ExecuteNonQuery()
        Core.NETCore.Database.Close(CMD_Delete)

    End Sub

    Private Sub CboSkupina_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboSkupina.ValueChanged
        'Do pod combo aktualizuji Hodnoty
        If Me.CboPodskupina.SelectedItem Is Nothing Then
            If Me.CboSkupina.SelectedItem IsNot Nothing Then

                Core.NETCore.Produkty.Struktura.GetList_Podskupiny(CboPodskupina, -1, CboSkupina.SelectedItem.DataValue, "* " & Ixleza.Controls.TSaver.TranslateObject("Všechny podskupiny") & " *")

            End If
        Else

            If Me.CboSkupina.SelectedItem Is Nothing Then Exit Sub
            ' A group value of -1 stands for no specific group; the subgroup combo is reset to its
            ' first entry and locked.
            If Me.CboSkupina.SelectedItem.DataValue = -1 Then         'není vybraná skupina:
                Me.CboPodskupina.Enabled = False
                Me.CboPodskupina.SelectedIndex = 0
            Else
                Me.CboPodskupina.Enabled = True
            End If

            ' Rebuilds the subgroup list for the new group and passes the current subgroup value
            ' to keep it selected.
            Core.NETCore.Produkty.Struktura.GetList_Podskupiny(Me.CboPodskupina, Me.CboPodskupina.SelectedItem.DataValue, Me.CboSkupina.SelectedItem.DataValue, "* " & Ixleza.Controls.TSaver.TranslateObject("Všechny podskupiny") & " *")


        End If

    End Sub

End Class
