''' <summary>
''' Edits one existing row of SKLAD_CIS_ProduktoveSkupiny, chosen by the ID given to the constructor
''' and kept in iID for every later query. The constructor stores the ID and open mode, then fills
''' the name, three manager lists, lock flag, priority and customs code from that row. The form's
''' own events drive the rest. Validation checks the name. Saving writes every field back with an
''' UPDATE by iID. Canceling a new record deletes the row with that ID, so the row must already
''' exist before the form opens.
''' </summary>
Public Class frmStrukturaSkupina

    'instanční inicializace
    Private iID As Integer = -1

    'True pokud byl formulář skutečně načten
    Private Loaded As Boolean = False

    'konstruktor formuláře
    Public Sub New(ByVal ID As Integer, ByVal mode As Ixleza.Controls.Enums.OpenModeList)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        Me.OpenMode = mode
        Nacist()
        ' Loaded is set only after Nacist returns, so it stays False while the controls are being
        ' filled.
        Loaded = True
    End Sub

    'nacteni polí formuláře
    Private Sub Nacist()
        Dim oCmd As New SqlClient.SqlCommand
        Dim oRTmp As SqlClient.SqlDataReader = Nothing

        'Nastavíme connection daného objektu příkazu
        oCmd.Connection = Core.NETCore.Database.Connection

        Try
            oCmd.CommandText = "SELECT * FROM SKLAD_CIS_ProduktoveSkupiny with (nolock) WHERE ID=" & iID
            oRTmp = oCmd.ExecuteReader
            ' If no row matches iID, the controls keep their designer defaults and the manager
            ' lists are never filled.
            If oRTmp.Read Then
                txtNazev.Text = Trim(oRTmp("Nazev") & "")
                ' Appending "" turns a NULL column into "", and Val("") gives 0, so a missing
                ' manager is passed as 0.
                Core.NETCore.Users.UI.FillListOfUsers(CboManager, Val(oRTmp("ID_Manager") & ""), Core.NETCore.Users.Enums.UserTypes.Employees, False, False, False)
                Core.NETCore.Users.UI.FillListOfUsers(CboManager2, Val(oRTmp("ID_Manager2") & ""), Core.NETCore.Users.Enums.UserTypes.Employees, False, False, False)
                Core.NETCore.Users.UI.FillListOfUsers(CboManager3, Val(oRTmp("ID_Manager3") & ""), Core.NETCore.Users.Enums.UserTypes.Employees, False, False, False)
                ' Only a stored value of 1 checks the box; 0, NULL or any other number leaves it
                ' cleared.
                chkLockCards.Checked = IIf(Val(oRTmp("Locked") & "") = 1, True, False)
                tbPriority.Value = Val(oRTmp("Priority") & "")
                txtCelniKod.Text = Trim(oRTmp("CelniKod") & "")
            End If
            oRTmp.Close()

        Catch ex As Exception
            ' Errors are reported rather than rethrown, so the form still opens with whatever
            ' fields were filled before the failure.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' This runs whether or not an error occurred, and oRTmp is still Nothing if
            ' ExecuteReader failed.
            Core.NETCore.Database.Close(oRTmp, oCmd)
        End Try
    End Sub

    'zruseni vlozeneho zaznamu
    Private Sub frmStrukturaPodskupina_OnDeleteNewCanceled() Handles Me.OnDeleteNewCanceled
        Dim oCmd As New SqlClient.SqlCommand

        'Nastavíme connection daného objektu příkazu
        oCmd.Connection = Core.NETCore.Database.Connection

        Try
            ' The form only updates and never inserts, so canceling a new record removes the row
            ' created before the form opened.
            oCmd.CommandText = "DELETE SKLAD_CIS_ProduktoveSkupiny WHERE ID=" & iID
            oCmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(oCmd)
        End Try
    End Sub


    'ulozeni formulare
    Private Sub frmStrukturaPodskupina_OnSaveForm() Handles Me.OnSaveForm
        Dim oCmd As New SqlClient.SqlCommand

        'Nastavíme connection daného objektu příkazu
        oCmd.Connection = Core.NETCore.Database.Connection

        Try
            ' ID_Level is always reset to 1. Priority and Locked go in as literals, and Locked is
            ' written as 1 or 0 to match the check on load.
            oCmd.CommandText = "UPDATE		SKLAD_CIS_ProduktoveSkupiny " & _
                                "SET				ID_Level=1 , " & _
                                "					Nazev=@Nazev , " & _
                                "					Priority=" & tbPriority.Value & ", " & _
                                "					ID_Manager=@ID_Manager, " & _
                                "					ID_Manager2=@ID_Manager2, " & _
                                "					ID_Manager3=@ID_Manager3, " & _
                                "					CelniKod=@CelniKod , " & _
                                "					Locked=" & IIf(chkLockCards.Checked, 1, 0) & " " & _
                                "FROM			SKLAD_CIS_ProduktoveSkupiny " & _
                                "WHERE		ID=" & iID
            ' The name is cut to 100 characters; for example, a 120-character name saves only its
            ' first 100.
            oCmd.Parameters.AddWithValue("@Nazev", Strings.Left(txtNazev.Text, 100))
            ' If a manager list has no selection, this throws, the error handler reports it and
            ' nothing is saved.
            oCmd.Parameters.AddWithValue("@ID_Manager", CboManager.SelectedItem.DataValue)
            oCmd.Parameters.AddWithValue("@ID_Manager2", CboManager2.SelectedItem.DataValue)
            oCmd.Parameters.AddWithValue("@ID_Manager3", CboManager3.SelectedItem.DataValue)
            ' The customs code is cut to 35 characters.
            oCmd.Parameters.AddWithValue("@CelniKod", Strings.Left(txtCelniKod.Text, 35))
            oCmd.ExecuteNonQuery()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(oCmd)
        End Try
    End Sub

    ''' <summary>
    ''' Valid is only ever set to False here and is never set back to True.
    ''' </summary>
    Private Sub frmStrukturaPodskupina_OnValidateForm(ByRef Valid As Boolean) Handles Me.OnValidateForm
        ' An empty name or the name of another group fails here. A name of spaces passes.
        If txtNazev.Text.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Ixleza.Controls.TSaver.LoadObject(Me, "ValidMsg1", "Není zadán název skupiny"), MsgBoxStyle.Information, Nothing, "")
            Valid = False
        Else
            If Core.NETCore.Produkty.Struktura.ExistsSkupina(txtNazev.Text, iID) Then Ixleza.Controls.UI.MsgboxTranslated(Ixleza.Controls.TSaver.LoadObject(Me, "ValidMsg2", "Taková skupina již existuje."), MsgBoxStyle.Information, Nothing, "") : Valid = False
        End If
    End Sub


End Class
