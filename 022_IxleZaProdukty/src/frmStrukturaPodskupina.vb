''' <summary>
''' Edits one product subgroup row in SKLAD_CIS_ProduktoveSkupiny. The constructor stores the row
''' and parent IDs, sets the open mode and loads the row into the controls. The base form's
''' validate, save and new-record-cancel events then drive the rest. Validation needs a name that is
''' unique under the parent. Save writes the controls back with level 2 and the stored parent, and
''' cancelling a new record deletes the row. Each database method reports exceptions through the
''' shared error handler and closes its objects in Finally.
''' </summary>
Public Class frmStrukturaPodskupina

    Private iID As Integer = -1
    ''' <summary>
    ''' Parent written on save and used in the duplicate check; the group chosen in CboSkupina is
    ''' never read back, so changing it in the form does not move the subgroup.
    ''' </summary>
    Private iIDParent As Integer = -1
    ''' <summary>
    ''' Becomes True only after Nacist returns, so it is still False while the controls are being
    ''' filled.
    ''' </summary>
    Private Loaded As Boolean = False

    Sub New(ByVal ID As Integer, ByVal IDParent As Integer, ByVal mode As Ixleza.Controls.Enums.OpenModeList)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        iID = ID
        iIDParent = IDParent
        ' OpenMode is set before loading, so it is already in place when the controls are filled.
        Me.OpenMode = mode
        Nacist()
        Loaded = True
    End Sub

    Private Sub Nacist()

        Dim comm As New SqlClient.SqlCommand
        Dim reader As SqlClient.SqlDataReader = Nothing

        comm.Connection = Core.NETCore.Database.Connection

        Try
            comm.CommandText = _
"SELECT * FROM SKLAD_CIS_ProduktoveSkupiny with (nolock) " & _
"WHERE ID=" & iID
            reader = comm.ExecuteReader
            ' If no row has this ID, the controls are left unfilled and the combos get no list.
            If reader.Read Then
                ' Appending "" turns a NULL column into an empty string, and Val gives 0 for it.
                ' So a NULL ID_Parent preselects group 0 rather than raising an error.
                Core.NETCore.Produkty.Struktura.GetList_Skupiny(Me.CboSkupina, CInt(Val(reader("ID_Parent") & "")), "")
                Me.txtNazev.Text = Trim(reader("Nazev") & "")

                Core.NETCore.Users.UI.FillListOfUsers(Me.CboManager, CInt(Val(reader("ID_Manager") & "")), Core.NETCore.Users.Enums.UserTypes.Manager, False, False, False)
                Core.NETCore.Users.UI.FillListOfUsers(Me.CboManager2, CInt(Val(reader("ID_Manager2") & "")), Core.NETCore.Users.Enums.UserTypes.Manager, False, False, False)
                Core.NETCore.Users.UI.FillListOfUsers(Me.CboManager3, CInt(Val(reader("ID_Manager3") & "")), Core.NETCore.Users.Enums.UserTypes.Manager, False, False, False)
                ' Only a stored 1 checks the box; 0, NULL or any other value leaves it unchecked.
                ' Save writes back 1 or 0 to match.
                Me.chkLockCards.Checked = IIf(Val(reader("Locked") & "") = 1, True, False)
                Me.tbPriority.Value = CInt(Val(reader("Priority") & ""))
                Me.txtCelniKod.Text = Trim(reader("CelniKod") & "")
            End If
            reader.Close()
        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(reader, comm)
        End Try

    End Sub

    Private Sub frmStrukturaPodskupina_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim comm As New SqlClient.SqlCommand

        comm.Connection = Core.NETCore.Database.Connection

        Try
            ' Removes the row by its stored ID when a new record is cancelled.
            comm.CommandText = "DELETE SKLAD_CIS_ProduktoveSkupiny WHERE ID=" & iID
            comm.ExecuteNonQuery()
        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(comm)
        End Try

    End Sub

    Private Sub frmStrukturaPodskupina_OnSaveForm() Handles Me.OnSaveForm
        Dim comm As New SqlClient.SqlCommand

        comm.Connection = Core.NETCore.Database.Connection

        Try
            ' ID_Level is always written as 2. The manager IDs come from the combos' selected
            ' items, so each combo must have a selection when saving.
            comm.CommandText = _
"UPDATE		SKLAD_CIS_ProduktoveSkupiny SET" & _
"				ID_Parent=" & iIDParent & ", " & _
"					ID_Level=2 , " & _
"					Nazev='" & Core.NETCore.Database.CorrectSQLString(Me.txtNazev.Text, 100) & "' , " & _
"					Priority=" & Me.tbPriority.Value & ", " & _
"					ID_Manager=" & Me.CboManager.SelectedItem.DataValue & ", " & _
"					ID_Manager2=" & Me.CboManager2.SelectedItem.DataValue & ", " & _
"					ID_Manager3=" & Me.CboManager3.SelectedItem.DataValue & ", " & _
"					CelniKod='" & Core.NETCore.Database.CorrectSQLString(Me.txtCelniKod.Text, 35) & "' , " & _
"					Locked=" & IIf(Me.chkLockCards.Checked = True, 1, 0) & " " & _
"FROM			SKLAD_CIS_ProduktoveSkupiny " & _
"WHERE		ID=" & Me.iID

            comm.ExecuteNonQuery()
        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(comm)
        End Try

    End Sub

    Private Sub frmStrukturaPodskupina_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm

        ' Only an empty name is rejected; a name of spaces passes here, although loading trims it.
        If Me.txtNazev.Text.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Ixleza.Controls.TSaver.LoadObject(Me, "ValidMsg1", "Není zadán název skupiny"), MsgBoxStyle.Information, Nothing, "")
            Valid = False
            Exit Sub
        End If

        ' The lookup is in the group the subgroup is saved under, as a new subgroup's combo shows none.
        If Core.NETCore.Produkty.Struktura.ExistsPodskupina(Me.txtNazev.Text, Me.iIDParent, Me.iID) = True Then
            Ixleza.Controls.UI.MsgboxTranslated(Ixleza.Controls.TSaver.LoadObject(Me, "ValidMsg2", "Taková podskupina již existuje."), MsgBoxStyle.Information, Nothing, "")
            Valid = False
        End If

    End Sub

End Class
