' Edits one row of SKLAD_CIS_Vlastnosti, identified by iID. The constructor stores the ID and open
' mode, then loads the row's name and fills the unit combo from list 20 with the stored unit
' preselected. Saving, validating and cancelling a new record are handled through events the form
' raises on itself. The validation handler reports failure through its ByRef flag, and the cancel
' handler deletes the row with iID.
Imports System.Data.SqlClient

Public Class frmPropertyAdd
    Public Property iID As Integer = -1
    Public Sub New(ByVal ID As Integer, ByVal Mode As Ixleza.Controls.Enums.OpenModeList)
        InitializeComponent()
        iID = ID
        OpenMode = Mode
        ' Nacist runs only after iID is assigned, because its SELECT filters on that ID.
        Nacist()
    End Sub

    Public Sub Nacist()
        Dim cmd As New SqlCommand
        Dim rdr As SqlClient.SqlDataReader = Nothing

        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT * from SKLAD_CIS_Vlastnosti with (nolock) where ID=" & iID
            rdr = cmd.ExecuteReader
            ' When no row matches, the name box stays as it is and the combo is not filled.
            If rdr.Read Then
                TxtNazev.Text = Trim(rdr("Nazev") & "")
                Core.NETCore.Ciselniky.Ciselnik.FillList(20, CboMernaJednotka, 1, Val(rdr("ID_MernaJadnotka") & ""), True, "<vyberte>", CType(-1, Core.CoreOld.enums_CntrSortType), Core.CoreOld.enums_CntrSortOrder.ssByName)


            End If
            rdr.Close()
        Catch Ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(Ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' The Finally block closes the reader and command even when the query or fill throws.
            Core.NETCore.Database.Close(rdr, cmd)
        End Try
    End Sub
    Private Sub CboMernaJednotka_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboMernaJednotka.EditorButtonClick
        Dim response As Core.CoreOld.structure_CntrResponse
        Dim buttonKey As String = e.Button.Key

        Select Case buttonKey
            Case "Get"
                ' The Get button opens the list picker for the current unit. A response ID of -1
                ' means nothing was chosen, so the combo is refilled only for a real selection.
                response = Core.Ciselniky.Ciselnik.GetCiselnik(20, Val(CboMernaJednotka.SelectedItem.DataValue), Me, "")
                If response.cn_ID <> -1 Then
                    Core.NETCore.Ciselniky.Ciselnik.FillList(20, CboMernaJednotka, 1, response.cn_ID, True, " ", CType(-1, Core.CoreOld.enums_CntrSortType), Core.CoreOld.enums_CntrSortOrder.ssByName)
                End If
        End Select
    End Sub


    Private Sub frmPropertyAdd_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' The row is deleted by iID, so a newly created record that is then cancelled leaves
            ' no row behind.
            cmd.CommandText = "DELETE	SKLAD_CIS_Vlastnosti WHERE ID=" & iID
            cmd.ExecuteNonQuery()
        Catch Ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(Ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub frmPropertyAdd_OnSaveForm() Handles Me.OnSaveForm
        Dim cmd As New SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' Only the name goes in as a parameter. The unit ID is appended as text from the
            ' combo's selected value, and ID_Sortiment is always written as -1.
            cmd.CommandText = "UPDATE		SKLAD_CIS_Vlastnosti SET" &
                                    "		Nazev=@Nazev, " &
                                    "			ID_MernaJadnotka=" & CboMernaJednotka.SelectedItem.DataValue & ", " &
                                    "			ID_Sortiment=" & -1 & " " &
                                    "WHERE		ID=" & iID
            cmd.Parameters.AddWithValue("@Nazev", Trim(TxtNazev.Text))
            cmd.ExecuteNonQuery()
        Catch Ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(Ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub frmPropertyAdd_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' The name is trimmed first, so a name made only of spaces is also rejected. Focus then
        ' returns to the name box, and Valid is set to False.
        If Trim(TxtNazev.Text).Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadán název vlastnosti.", MsgBoxStyle.Information, Nothing, "")
            TxtNazev.Focus()
            Valid = False
            Exit Sub
        End If
        Valid = True
    End Sub
End Class
