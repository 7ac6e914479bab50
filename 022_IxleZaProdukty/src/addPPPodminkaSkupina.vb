' Edits one existing row of SKLAD_Produkty_Akce_SPEC_Podminky, keyed by the ID passed to the
' constructor. The constructor stores the IDs and mode, then Nacist fills the group, subgroup and
' quantity controls from that row. Saving writes the controls back to the same row, after
' validation rejects a missing group. Cancelling a new record deletes the row. The Loaded flag
' keeps the group-change handler idle while Nacist is filling the controls.
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore.UI

Public Class addPPPodminkaSkupina

    ''' <summary>
    ''' Row key used by the load, the update and the delete. The update has no insert path, so the
    ''' row must already exist.
    ''' </summary>
    Private iID As Integer = -1
    Private iIDAkce As Integer = -1
    Private iIDSpec As Integer = -1

    Public Sub New(ByVal ID As Integer,
                   ByVal IDSpec As Integer,
                   ByVal IDAkce As Integer,
                   ByVal Mode As Enums.OpenModeList)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        iIDAkce = IDAkce
        iIDSpec = IDSpec
        Me.OpenMode = Mode
        Nacist()

    End Sub

    Private Sub Nacist()
        Dim cmd As SqlCommand = New SqlCommand
        Dim drd As SqlDataReader = Nothing
        cmd.Connection = NETCore.Database.Connection

        Try
            cmd.CommandText =
                "SELECT * FROM SKLAD_Produkty_Akce_SPEC_Podminky WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iID)
            drd = cmd.ExecuteReader
            If drd.Read Then
                ' Appending vbNullString turns DBNull into an empty string, which Val reads as 0.
                ' The group list is filled first because the subgroup list on the next line is
                ' filtered by the group selected here.
                NETCore.Produkty.Struktura.GetList_Skupiny(Me.cboProduktovaSkupina, Microsoft.VisualBasic.Val(drd.Item("IDPSkupina") & vbNullString), "<vyberte>")
                NETCore.Produkty.Struktura.GetList_Podskupiny(Me.cboProduktovaPodskupina, Microsoft.VisualBasic.Val(drd.Item("IDPPodskupina") & vbNullString), cboProduktovaSkupina.SelectedItem.DataValue, "<*>")
                Me.nmMnozstvi.Value = NETCore.Database.cSysnum(drd.Item("Mnozstvi") & vbNullString)
            End If
            drd.Close()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(drd, cmd)
            ' Set in Finally, so group changes start reloading subgroups even if the load failed.
            Loaded = True

        End Try

    End Sub

    Private Sub addPPPodminkaSkupina_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim cmd As SqlCommand = New SqlCommand
        cmd.Connection = NETCore.Database.Connection
        Try
            ' Runs only when a new record is cancelled, so the row opened for it is removed.
            cmd.CommandText = "DELETE SKLAD_Produkty_Akce_SPEC_Podminky WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", iID)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try

    End Sub


    Private Sub addPPPodminkaSkupina_OnSaveForm() Handles Me.OnSaveForm
        Dim cmd As SqlCommand = New SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            ' ID_Typ is fixed at 1 and IDSkupina at -1. The rest come from parameters.
            cmd.CommandText =
                "UPDATE		SKLAD_Produkty_Akce_SPEC_Podminky SET				" &
                "ID_Akce=@IDAkce , " &
                "					ID_Spec=@IDSpec, " &
                "					ID_Typ=" & 1 & ", " &
                "					IDSkupina=" & -1 & ", " &
                "					IDPSkupina=@IDPSkupina, " &
                "					IDPPodskupina=@IDPPodskupina, " &
                "					Mnozstvi=@Mnozstvi " &
                "WHERE		ID=@ID"
            cmd.Parameters.AddWithValue("@IDAkce", iIDAkce)
            cmd.Parameters.AddWithValue("@IDSpec", iIDSpec)
            cmd.Parameters.AddWithValue("@IDPSkupina", cboProduktovaSkupina.SelectedItem.DataValue)
            cmd.Parameters.AddWithValue("@IDPPodskupina", cboProduktovaPodskupina.SelectedItem.DataValue)
            cmd.Parameters.AddWithValue("@Mnozstvi", CDbl(nmMnozstvi.Value))
            cmd.Parameters.AddWithValue("@ID", iID)
            cmd.ExecuteNonQuery()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try

    End Sub


    Private Sub addPPPodminkaSkupina_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' Only the group is checked, so the subgroup may stay on its "<*>" entry. Valid is changed
        ' only when the check fails.
        If cboProduktovaSkupina.SelectedItem.DataValue = -1 Then
            UI.MsgboxTranslated("Není nastavena skupina.", MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If

    End Sub

    Dim Loaded As Boolean = False

    Private Sub cboProduktovaSkupina_ValueChanged(sender As Object, e As EventArgs) Handles cboProduktovaSkupina.ValueChanged
        If Not Loaded Then Exit Sub
        ' Picking another group rebuilds the subgroup list with -1 as the selected value, clearing
        ' the old subgroup choice.
        NETCore.Produkty.Struktura.GetList_Podskupiny(cboProduktovaPodskupina, -1, cboProduktovaSkupina.SelectedItem.DataValue, "<*>")
    End Sub

End Class
