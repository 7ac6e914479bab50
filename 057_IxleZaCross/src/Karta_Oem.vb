''' <summary>
''' Edits one CROSS_Oem row, chosen by iID, in a dialog. The constructors store the ID and mode,
''' then Nacist fills the text boxes from that row (or from defaults in add-new mode) and points
''' every embedded child control at the same ID. Closing with OK runs ValidateForm, then Ulozit; a
''' failed check or a failed save cancels the close. Cancelling in add-new mode runs
''' DeleteOnCancelNew. Ulozit only issues an UPDATE, so in add-new mode the row with iID must
''' already exist for anything to be stored.
''' </summary>
Public Class Karta_Oem

    ''' <summary>
    ''' Key of the edited row. It is also the key that Nacist passes to every child control and that
    ''' DeleteOnCancelNew uses; each constructor overwrites the -1.
    ''' </summary>
    Private iID As Integer = -1
    Dim AddNewMode As Boolean = False
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Written into CROSS_Connection.ID_Produkt by UlozSpojeni.
    ''' </summary>
    Private iIDSkupiny As Integer = -1
    ''' <summary>
    ''' Reset at the start of each Ulozit call and set when the UPDATE throws. The FormClosing
    ''' handler reads it to keep the dialog open.
    ''' </summary>
    Private SaveFailed As Boolean = False
    Public Event AfterAddGroup()

    ''' <summary>
    ''' InitializeComponent must run before Nacist, because Nacist writes into the designer-created
    ''' controls.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.AddNewMode = AddNewMode
        Me.iID = ID

        Nacist()

        Loaded = True
    End Sub
    ''' <summary>
    ''' NewOE is put into TxtCislo before Nacist runs. In add-new mode Nacist leaves TxtCislo alone,
    ''' so the preset number stays. In edit mode a found row overwrites it with OEM_Cislo.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean, ByVal NewOE As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Me.AddNewMode = AddNewMode
        Me.iID = ID
        TxtCislo.Text = NewOE
        Nacist()

        Loaded = True
    End Sub

#Region "fce"


    ''' <summary>
    ''' DoEvents before and after each cursor change lets the wait cursor paint before the blocking
    ''' queries. The cursor is reset after the Try block, so it also comes back when an error was
    ''' handled.
    ''' </summary>
    Private Sub Nacist()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim cmd As New SqlClient.SqlCommand
        Dim reader As SqlClient.SqlDataReader = Nothing

        cmd.Connection = Core.NETCore.Database.Connection

        Try
            If AddNewMode = False Then

                ' With nolock, the read does not wait on locks and may see uncommitted data.
                cmd.CommandText = "SELECT * FROM CROSS_Oem with (nolock) where ID=" & iID

                reader = cmd.ExecuteReader
                ' If no row matches, the text boxes keep their current contents and the child
                ' controls are still loaded.
                If reader.Read Then

                    ' Appending "" turns DBNull into an empty string before Trim. For the Val
                    ' calls it turns DBNull into 0.
                    TxtCislo.Text = Trim(reader.Item("OEM_Cislo") & "")
                    TxtNazev.Text = Trim(reader.Item("Nazev_2") & "")
                    ' The Tag holds the name ID that Ulozit writes back as ID_Nazev, while the
                    ' Text holds Nazev_2.
                    TxtNazev.Tag = Val(reader.Item("ID_Nazev") & "")
                    TxtPopis.Text = Trim(reader.Item("Poznamka") & "")

                    txtVyrobce.Text = Core.NETCore.Prevodniky.Cross.NazevVyrobce(Val(reader.Item("ID_Vyrobce") & ""))
                    txtVyrobce.Tag = Val(reader.Item("ID_Vyrobce") & "")

                End If
            Else
                ' A new card proposes the name last saved by this user. Tag -1 means no name ID
                ' has been picked, and Ulozit stores Val(-1) = -1 in ID_Nazev unless the Get
                ' button sets one.
                TxtNazev.Text = LastUsedNameUserSettings
                TxtNazev.Tag = -1
                TxtPopis.Text = ""
            End If

            ' The child controls are loaded in both modes, all keyed by the same iID. Each is
            ' given its type or ID before its own load call.
            CtlCrossSearchInterfaceParts1.Nacist(ctlCrossSearchInterfaceParts.crs_TypKarty.crs_Vyrobce, iID)

            Synaptic_Cross_Rozklad_Oem1.p_KartaID = iID
            Synaptic_Cross_Rozklad_Oem1.Nacist()

            Synaptic_Cross_Replacing1.iIDOem = iID
            Synaptic_Cross_Replacing1.Nacist()

            Synaptic_Cross_Servicing1.p_TypCisla = Synaptic_Cross_Servicing.crs_TypKarty.crs_Vyrobce
            Synaptic_Cross_Servicing1.p_KartaID = iID
            Synaptic_Cross_Servicing1.Nacist()

            AX_Cross_Vlastnosti1.p_TypKarty = AX_Cross_Vlastnosti.crs_TypKarty.crs_CisloVyrobce
            AX_Cross_Vlastnosti1.p_KrataProduktuID = iID
            AX_Cross_Vlastnosti1.Nacist_Vlastnosti()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            ' Runs on success and on error. In add-new mode the reader is still Nothing here.
            Core.NETCore.Database.Close(reader, cmd)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub


    ''' <summary>
    ''' Walks the tree depth-first: a container's children are set before the container itself. Only
    ''' controls whose AccessibleName is exactly "Editors" or "Editors_Admin" change; all others
    ''' keep their Enabled state.
    ''' </summary>
    Private Sub SetAvailability(ByVal Control As Control, ByVal EditorsEnabled As Boolean, ByVal EditorsAdminEnabled As Boolean)
        For Each ctrl As Control In Control.Controls
            If ctrl.Controls.Count > 0 Then
                SetAvailability(ctrl, EditorsEnabled, EditorsAdminEnabled)
            End If
            If ctrl.AccessibleName = "Editors" Then
                ctrl.Enabled = EditorsEnabled
            End If
            If ctrl.AccessibleName = "Editors_Admin" Then
                ctrl.Enabled = EditorsAdminEnabled
            End If
        Next
    End Sub


    ''' <summary>
    ''' Writes every editable field back to the existing row in one UPDATE. Errors are handled here,
    ''' and SaveFailed reports them to the closing logic.
    ''' </summary>
    Public Sub Ulozit()
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        SaveFailed = False
        Try
            ' TxtCislo goes into three columns. OEM_Cislo uses CorrectSQLString with 35; the two
            ' _EX columns use 30 plus the extra True argument. Val(Tag & "") turns a missing Tag
            ' into 0.
            Dim cmd As New SqlClient.SqlCommand("UPDATE     CROSS_Oem SET " & _
                                                                     "                   OEM_Cislo='" & Core.NETCore.Database.CorrectSQLString(TxtCislo.Text, 35) & "', " & _
                                                                     "           OEM_Cislo_EX1='" & Core.NETCore.Database.CorrectSQLString(TxtCislo.Text, 30, True) & "', " & _
                                                                     "           OEM_Cislo_EX2='" & Core.NETCore.Database.CorrectSQLString(TxtCislo.Text, 30, True) & "', " & _
                                                                     "           ID_Nazev=" & Val(TxtNazev.Tag & "") & ", " & _
                                                                     "           Nazev_2='" & Core.NETCore.Database.CorrectSQLString(TxtNazev.Text, 150) & "', " & _
                                                                     "           Poznamka='" & Core.NETCore.Database.CorrectSQLString(TxtPopis.Text, 250) & "', " & _
                                                                     "           ID_Vyrobce =" & Val(txtVyrobce.Tag & "") & _
                                                                     " WHERE      ID=" & iID, _
                                               Core.NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
            ' Stored only after the UPDATE succeeded, so the next new card proposes this trimmed
            ' name.
            LastUsedNameUserSettings = TxtNazev.Text.Trim

        Catch ex As Exception
            SaveFailed = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()


    End Sub

#End Region


    ''' <summary>
    ''' Only sets the result and closes; validation and saving happen in the FormClosing handler.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnSkupOK_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' With Cancel in add-new mode, FormClosing deletes the card and its dependent rows.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#Region "update tlacitka"

    ''' <summary>
    ''' Rebuilds the window title and the caption from the current number, maker and name. The
    ''' ValueChanged handlers call it so both stay current while typing.
    ''' </summary>
    Private Sub Set_Tlacitka()

        Me.Text = "Karta OE čísla:" & TxtCislo.Text & " výrobce:" & txtVyrobce.Text & "  (" & TxtNazev.Text & ")"

        AxCaption1.Caption = "Karta čísla výrobce (CROSS ): " & TxtCislo.Text & " značka:" & txtVyrobce.Text
        AxCaption1.Description = "Karta čísla výrobce (CROSS ): " & TxtCislo.Text & " značka:" & txtVyrobce.Text & "  (" & TxtNazev.Text & ")"
    End Sub

    ''' <summary>
    ''' "Test" runs the same checks as saving, including the duplicate query, without writing
    ''' anything.
    ''' </summary>
    Private Sub TxtKodZbozi_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtCislo.EditorButtonClick

        Select Case e.Button.Key
            Case "Test"
                If ValidateForm() = True Then
                    Ixleza.Controls.UI.MsgboxTranslated("V pořádku.", MsgBoxStyle.Information, Nothing, "")
                End If
        End Select
    End Sub


    Private Sub TxtKodZbozi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtCislo.ValueChanged
        Set_Tlacitka()
    End Sub

    Private Sub TxtNazev_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles TxtNazev.EditorButtonClick

        Select Case e.Button.Key


            Case "Get"

                Dim ID As Integer = Core.NETCore.Produkty.Nazev.GetList(TxtNazev.Text)

                ' -1 from GetList means nothing was chosen, so the current name and ID stay.
                If ID = -1 Then Exit Sub
                TxtNazev.Tag = ID
                ' The text is reloaded from the chosen ID, so Text and Tag always describe the
                ' same name.
                TxtNazev.Text = Core.NETCore.Produkty.Nazev.Nazev(Val(TxtNazev.Tag), False)

        End Select

    End Sub


    Private Sub TxtNazev_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtNazev.ValueChanged
        Set_Tlacitka()
    End Sub

    Private Sub TxtNazev2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub txtTecDocBrand_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVyrobce.ValueChanged
        Set_Tlacitka()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs)
        Select Case e.Tool.Key
            Case "OpenSK"
                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(iID)

            Case "OpenCross"
                Core.NETCore.Produkty.Skupina.GetNew.Open(iID)

        End Select
    End Sub

#End Region


    ''' <summary>
    ''' Opens the maker picker preset to the current maker ID; the chosen ID comes back in the
    ''' picker's Tag. A Tag of -1 after OK leaves the maker unchanged. The picker is disposed on
    ''' every path.
    ''' </summary>
    Private Sub txtTecDocBrand_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtVyrobce.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim Karta As New Get_Vyrobce
            Karta.AX_Cross_Vyrobci1.Nacist("", Val(txtVyrobce.Tag))
            If Karta.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Val(Karta.Tag & "") = -1 Then
                    Karta.Dispose()
                    Exit Sub
                End If
                txtVyrobce.Tag = Val(Karta.Tag & "")
                txtVyrobce.Text = Core.NETCore.Prevodniky.Cross.NazevVyrobce(Val(Karta.Tag & ""))

            End If
            Karta.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Only an OK result triggers validation and saving; either failing sets e.Cancel, so the user
    ''' stays in the dialog with the data intact.
    ''' </summary>
    Private Sub Karta_Skupiny_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() = True Then
                Ulozit()
                If SaveFailed Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If

        ' Runs only for Cancel on a card opened in add-new mode; an edited existing card is never
        ' deleted here.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel And AddNewMode = True Then
            DeleteOnCancelNew()
        End If


    End Sub


    ''' <summary>
    ''' Removes the card row, then rows in six other tables that point to iID. Each command is
    ''' closed before the next is created, and the commands run without a shared transaction.
    ''' </summary>
    Private Sub DeleteOnCancelNew()

        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("DELETE CROSS_Oem WHERE ID=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)


        cmd = New SqlClient.SqlCommand("DELETE CROSS_Connection WHERE ID_Oem=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)


        ' The two CROSS_Rozklady deletes cover both column pairs, ID_Typ_Celek/ID_Celek and
        ' ID_Typ_Dil/ID_Dil. Both use the type value 2, so a row referencing this card from either
        ' side is removed.
        cmd = New SqlClient.SqlCommand("DELETE CROSS_Rozklady WHERE ID_Typ_Celek=" & 2 & " AND ID_Celek=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)

        cmd = New SqlClient.SqlCommand("DELETE CROSS_Rozklady WHERE ID_Typ_Dil=" & 2 & " AND ID_Dil=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)

        cmd = New SqlClient.SqlCommand("DELETE CROSS_Oem_Tvary WHERE ID_Oem=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)

        cmd = New SqlClient.SqlCommand("DELETE CROSS_Oem_Obrazky WHERE ID_Oem=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)


        cmd = New SqlClient.SqlCommand("DELETE CROSS_Vlastnosti WHERE ID_Produkt_Typ=2 AND ID_Produkt=" & iID, Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure. The two empty-field checks move focus to
    ''' the offending box before returning False.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If Trim(TxtCislo.Text).Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("OE číslo je povinné.", MsgBoxStyle.Information, Nothing, "")
            TxtCislo.Focus()
            Return False
        End If

        ' Checks the maker's text, not its Tag ID. The duplicate query below, however, uses the
        ' Tag.
        If Trim(txtVyrobce.Text).Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Výrobce je povinný.", MsgBoxStyle.Information, Nothing, "")
            txtVyrobce.Focus()
            Return False
        End If

        Dim cmd As SqlClient.SqlCommand
        ' ID<>iID leaves this card out, so saving an unchanged number does not count as a
        ' duplicate. The number is compared with "=", so "%" or "_" in it have no special
        ' meaning.
        cmd = New SqlClient.SqlCommand("SELECT count(ID) as cid FROM CROSS_Oem where OEM_Cislo = @Cislo AND ID_Vyrobce=" & Val(txtVyrobce.Tag & "") & " AND ID<>" & iID & " ", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@Cislo", TxtCislo.Text & "")

        ' ExecuteScalar & "" with Val gives a number even for Nothing. For example, a count of 1
        ' means another card with the same number and maker exists, so the check fails. The
        ' command is closed on both paths.
        If Val(cmd.ExecuteScalar & "") > 0 Then
            Core.NETCore.Database.Close(cmd)
            Ixleza.Controls.UI.MsgboxTranslated("Taková karta je již v systému zavedena.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Core.NETCore.Database.Close(cmd)

        Return True

    End Function

    ''' <summary>
    ''' Refuses for a card opened in add-new mode, since it has not been saved yet.
    ''' </summary>
    Private Sub btnArchivace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnArchivace.Click
        If AddNewMode = True Then
            Ixleza.Controls.UI.MsgboxTranslated("Nelze archivovat neuloženou kartu.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
    End Sub

    Public Property LastUsedNameUserSettings() As String
        Get
            ' Returns SET_VALUE for the current user, or "1" when the column is NULL. When no row
            ' exists, ExecuteScalar returns Nothing and & "" gives an empty string.
            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT  isnull(SET_VALUE, '1') from GLOBAL_Setting_User with (nolock) where SET_ID = " & 910012809L & "and SET_IDUser = " & Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Database.Connection)
            Dim Retval As String = cmd.ExecuteScalar() & ""
            Core.NETCore.Database.Close(cmd)
            Return Retval

        End Get
        Set(ByVal value As String)
            ' VerifySetID is called with the same setting ID, the user and the default "1" before
            ' the UPDATE, which only changes a row that already exists. The value goes in as a
            ' parameter.
            Core.Setting.Service.VerifySetID(910012809, Core.CurrentConnection.mdCurrent.User.ID, "1")

            Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("UPDATE GLOBAL_Setting_User SET SET_VALUE=@Value, SET_IDUser=" & Core.CurrentConnection.mdCurrent.User.ID & " where SET_ID = " & 910012809L & " and SET_IDUser = " & Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@Value", value & "")
            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        End Set
    End Property

    ''' <summary>
    ''' Takes an ID from NewID for CROSS_Connection, then updates the row with that ID so it links
    ''' iID with iIDSkupiny. An error is shown in a message box with the full exception text instead
    ''' of going through ErrorHandler.
    ''' </summary>
    Public Sub UlozSpojeni()


        Try
            Dim PoziceID As Integer = Core.NETCore.Database.NewID("CROSS_Connection")
            Dim cmd As New SqlClient.SqlCommand(" UPDATE    CROSS_Connection  SET " & _
                                                                        "      ID_Oem=" & iID & "," & _
                                                                        "           ID_Produkt=" & iIDSkupiny & _
                                                                        "  WHERE     ID=" & PoziceID, Core.NETCore.Database.Connection)

            cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(cmd)
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodBase.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
        End Try
    End Sub

End Class
