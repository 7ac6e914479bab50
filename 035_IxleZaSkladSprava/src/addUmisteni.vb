' A dialog that edits one warehouse position row in SKLAD_CIS_Pozice, identified by the ID and
' add-mode flag passed to the constructor. The constructor locks existing positions that have
' stock cards assigned, then Nacist copies the row into codebook-filled combos and SetTlacitka
' enables or locks the controls to match. The buttons only set DialogResult and close; the Closing
' handler does the work. OK saves and closes, Yes and Retry save and then switch to a freshly
' reserved ID while keeping the form open, and Cancel deletes the row when in add mode. State
' shared across these cycles lives in iID, AddNewMode, CanEdit and SaveFailed, which Ulozit sets
' and Closing reads immediately after the call.
Imports System.ComponentModel
Imports Core.NETCore.Warehouse.UI
Imports Ixleza
Imports Ixleza.Controls
Imports Core.NETCore.Ciselniky
Public Class addUmisteni
    ''' <summary>
    ''' Key of the position row being edited; -1 until the constructor sets it, and replaced by a
    ''' NewID value after save-and-new or save-and-copy.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' While True, Nacist defaults warehouse and creator to the current session, Ulozit also writes
    ''' the creator columns, and Cancel deletes the row.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Controls both the enabled state of the inputs and whether the Closing handler calls Ulozit
    ''' at all.
    ''' </summary>
    Private CanEdit As Boolean = True
    ''' <summary>
    ''' Reset at the start of every Ulozit and set only in its catch, so it reflects the most recent
    ''' save attempt.
    ''' </summary>
    Private SaveFailed As Boolean = False

    Public Sub New(ID As Integer, AddNewMode As Boolean)

        Me.InitializeComponent()
        Me.iID = ID
        Me.AddNewMode = AddNewMode

        ' An existing position is locked when at least one stock card points to it, e.g. a count
        ' of 3 gives CanEdit False and 0 gives True; new positions are always editable.
        If AddNewMode = False Then
            If Core.NETCore.Warehouse.SkladoveKarty.Karta.GetPocetKaretPridelenyKPozici(iID) > 0 Then
                CanEdit = False
            Else
                CanEdit = True
            End If
        ElseIf AddNewMode = True Then
            CanEdit = True
        End If
        ' Nacist runs after CanEdit is decided because it ends by calling SetTlacitka.
        Nacist()
    End Sub


    ''' <summary>
    ''' Loads the row for iID into the controls; if no row matches, nothing is filled but
    ''' SetTlacitka still runs, while an exception skips SetTlacitka and goes to HandleErr.
    ''' </summary>
    Sub Nacist()
        Try
            Dim Prikaz As New SqlClient.SqlCommand("SELECT * from SKLAD_CIS_Pozice WHERE ID=@ID",
                                                   Core.NETCore.Database.Connection)
            Prikaz.Parameters.AddWithValue("@ID", iID)
            Dim rs As SqlClient.SqlDataReader = Prikaz.ExecuteReader
            If (rs.Read() = True) Then
                If Not AddNewMode Then
                    ' Appending "" turns a DBNull into an empty string, so Val returns 0 instead
                    ' of throwing; a NULL ID_Sklad therefore selects warehouse 0.
                    SeznamSkladu(cboSklad, New Core.NETCore.Warehouse.UI.WarehouseListOptions() With {.SelectID = Val(rs("ID_Sklad") & "")})

                    Me.lblCreatedUser.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(rs("Created_UserID") & "")), "")
                    Me.lblCreatedDate.Text = rs("Created_Date") & ""
                Else
                    ' In add mode the stored warehouse and creator are ignored in favour of the
                    ' session warehouse, the logged-in user and the current time.
                    SeznamSkladu(cboSklad, New Core.NETCore.Warehouse.UI.WarehouseListOptions() With {.SelectID = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})
                    Me.lblCreatedUser.Text = Core.CurrentConnection.mdCurrent.User.UserName
                    Me.lblCreatedDate.Text = Now
                End If

                ' Only the size list is preselected by stored ID; the other lists below pass -1
                ' and then set Text to the trimmed stored string, because those columns hold text
                ' rather than codebook IDs.
                Ciselnik.FillList(333020, Me.cboVelikost, 1, Val(rs("ID_Velikost") & ""), True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)

                Ciselnik.FillList(33309, Me.CboPatro, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Me.CboPatro.Text = Trim(rs("Patro") & "")

                Ciselnik.FillList(33301, Me.cboUmisteni1, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Me.cboUmisteni1.Text = Trim(rs("Ulice") & "")

                Ciselnik.FillList(33302, Me.cboUmisteni2, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Me.cboUmisteni2.Text = Trim(rs("Rada") & "")

                Ciselnik.FillList(33303, Me.cboUmisteni3, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Me.cboUmisteni3.Text = Trim(rs("Regal") & "")

                Ciselnik.FillList(33304, Me.cboUmisteni4, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Me.cboUmisteni4.Text = Trim(rs("Police") & "")

                Ciselnik.FillList(33305, Me.cboUmisteni5, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Me.cboUmisteni5.Text = Trim(rs("Oddil") & "")

                Ciselnik.FillList(33306, Me.cboUmisteni6, 1, -1, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                Me.cboUmisteni6.Text = Trim(rs("OddilPolice") & "")

                Me.txtSektor.Text = Trim(rs("Sektor") & "")

                ' Only an Expedition value of exactly 1 checks the box; 0, NULL or any other
                ' number leaves it unchecked.
                Me.chkVychystavaci.Checked = IIf(Val(rs("Expedition") & "") = 1, True, False)

                ' Deletion details and their captions are shown only when Deleted equals 1 and are
                ' hidden in every other case.
                If Val(rs("Deleted") & "") = 1 Then
                    Me.lblDeletedUser.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(rs("Deleted_UserID") & "")), "")
                    Me.lblDeletedDate.Text = rs("Deleted_Date") & ""
                    Me.lblDeletedDate.Visible = True
                    Me.lblDeletedDateLabel.Visible = True
                    Me.lblDeletedUser.Visible = True
                    Me.lblDeletedUserLabel.Visible = True
                Else

                    Me.lblDeletedDate.Visible = False
                    Me.lblDeletedDateLabel.Visible = False
                    Me.lblDeletedUser.Visible = False
                    Me.lblDeletedUserLabel.Visible = False
                End If

            End If
            Core.NETCore.Database.Close(rs, Prikaz)
            SetTlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Applies CanEdit to the form: locked hides plain Save and relabels the two other buttons,
    ''' because in Closing they skip Ulozit when CanEdit is False and only move on to a new ID.
    ''' </summary>
    Private Sub SetTlacitka()
        Select Case CanEdit
            Case False
                Me.CboPatro.Enabled = False
                Me.cboVelikost.Enabled = False
                Me.cboSklad.Enabled = False
                Me.cboUmisteni1.Enabled = False
                Me.cboUmisteni2.Enabled = False
                Me.cboUmisteni3.Enabled = False
                Me.cboUmisteni4.Enabled = False
                Me.cboUmisteni5.Enabled = False
                Me.cboUmisteni6.Enabled = False
                Me.btnCis_Patro.Enabled = False
                Me.btnCis_Velikost.Enabled = False
                Me.btnCis_1.Enabled = False
                Me.btnCis_2.Enabled = False
                Me.btnCis_3.Enabled = False
                Me.btnCis_4.Enabled = False
                Me.btnCis_5.Enabled = False
                Me.btnCis_6.Enabled = False
                Me.BtnSave.Visible = False

                Me.btnSaveNew.Visible = True
                Me.btnSaveNew.Text = "Nové"

                Me.btnSaveCopy.Visible = True
                Me.btnSaveCopy.Text = "Kopie"

                ' Shows the lock message in the info panel, passing the current user's supervisor
                ' flag; the panel's unlock event is handled at the end of this class.
                Me.IxlezaInfoPanel1.InitInfoPanel("UZAMČENO", "K pozici jsou přiřazeny skladové karty. Pozici nelze měnit.", Core.IxlezaInfoPanel.LabelTypes.Locked, Core.CurrentConnection.mdCurrent.User.IsSupervisor)

            Case True

                Me.CboPatro.Enabled = True
                Me.cboVelikost.Enabled = True
                Me.cboSklad.Enabled = True
                Me.cboUmisteni1.Enabled = True
                Me.cboUmisteni2.Enabled = True
                Me.cboUmisteni3.Enabled = True
                Me.cboUmisteni4.Enabled = True
                Me.cboUmisteni5.Enabled = True
                Me.cboUmisteni6.Enabled = True


                Me.BtnSave.Visible = True

                Me.btnSaveNew.Visible = True
                Me.btnSaveNew.Text = "Uložit & nové"

                Me.btnSaveCopy.Visible = True
                Me.btnSaveCopy.Text = "Uložit & kopie"

                ' When editable, the lock panel is closed so it does not remain from an earlier
                ' locked state.
                Me.IxlezaInfoPanel1.CloseInfoPanel()

                Me.btnCis_Patro.Enabled = True
                Me.btnCis_Velikost.Enabled = True
                Me.btnCis_1.Enabled = True
                Me.btnCis_2.Enabled = True
                Me.btnCis_3.Enabled = True
                Me.btnCis_4.Enabled = True
                Me.btnCis_5.Enabled = True
                Me.btnCis_6.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Builds one UPDATE for iID: warehouse, size, creator and ID go in as parameters, while the
    ''' text fields are inlined after passing through CorrectSQLString, and Expedition is inlined as
    ''' 1 or 0.
    ''' </summary>
    Private Sub Ulozit()
        Me.SaveFailed = False
        Try
            Dim StrSQL As String = "UPDATE         SKLAD_CIS_Pozice SET                           ID_Sklad=@ID_Sklad, " & _
                                   "               ID_Velikost=@ID_Velikost, " & _
                                   "				Expedition=" & IIf(Me.chkVychystavaci.Checked, 1, 0) & ", " & _
                                   "               Patro='" & Core.NETCore.Database.CorrectSQLString(Me.CboPatro.Text, 5) & "', " & _
                                   "               Ulice='" & Core.NETCore.Database.CorrectSQLString(Me.cboUmisteni1.Text, 5) & "', " & _
                                   "               Rada='" & Core.NETCore.Database.CorrectSQLString(Me.cboUmisteni2.Text, 5) & "', " & _
                                   "               Regal='" & Core.NETCore.Database.CorrectSQLString(Me.cboUmisteni3.Text, 5) & "', " & _
                                   "               Police='" & Core.NETCore.Database.CorrectSQLString(Me.cboUmisteni4.Text, 5) & "', " & _
                                   "               Oddil='" & Core.NETCore.Database.CorrectSQLString(Me.cboUmisteni5.Text, 5) & "', " & _
                                   "               OddilPolice='" & Core.NETCore.Database.CorrectSQLString(Me.cboUmisteni6.Text, 5) & "', " & _
                                   "               Sektor='" & Core.NETCore.Database.CorrectSQLString(Me.txtSektor.Text, 5) & "' "

            ' Creator columns are written only in add mode, so saving an existing position keeps
            ' its original creator and date.
            If (Me.AddNewMode) Then
                StrSQL = StrSQL & ",            Created_UserID=@Created_UserID,            Created_Date=GetDate() "
            End If

            ' Saving is an UPDATE by iID, so nothing is stored unless a row with that ID already
            ' exists.
            StrSQL = StrSQL & "WHERE          ID=@ID"

            Dim Prikaz As New SqlClient.SqlCommand(StrSQL, Core.NETCore.Database.Connection)
            ' Both combos need a selected item; with none, the resulting exception is caught below
            ' and marks the save as failed.
            Prikaz.Parameters.AddWithValue("@ID_Sklad", cboSklad.SelectedItem.DataValue)
            Prikaz.Parameters.AddWithValue("@ID_Velikost", Me.cboVelikost.SelectedItem.DataValue)
            If (Me.AddNewMode) Then
                Prikaz.Parameters.AddWithValue("@Created_UserID", Core.CurrentConnection.mdCurrent.User.ID)
            End If
            Prikaz.Parameters.AddWithValue("@ID", Me.iID)
            Prikaz.ExecuteNonQuery()
            Core.NETCore.Database.Close(Prikaz)

        Catch ex As Exception
            ' Closing checks this flag to keep the form open after a failed save.
            Me.SaveFailed = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True unconditionally, so the failed-validation branches in Closing and the print
    ''' handlers are not taken.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' Runs for every close; DialogResult chosen by the buttons selects save-and-close,
    ''' save-and-copy, save-and-new or cancel.
    ''' </summary>
    Private Sub FrmPrideleni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            ' A failed save cancels the close and clears DialogResult so the user keeps the
            ' entered data; a locked form closes without saving.
            Case DialogResult.OK
                If Me.ValidateForm() = True Then
                    If Me.CanEdit Then
                        Ulozit()
                        If Me.SaveFailed Then
                            Me.DialogResult = DialogResult.None
                            e.Cancel = True
                        End If
                    End If

                Else
                    Me.DialogResult = DialogResult.None
                    e.Cancel = True
                End If
            ' Save-and-copy: after saving, only the ID and mode change, so the current control
            ' values become the starting point for the next position.
            Case DialogResult.Yes
                If Me.ValidateForm = True Then
                    If Me.CanEdit Then
                        Ulozit()
                    End If
                    ' When locked, Ulozit is skipped and SaveFailed keeps its previous value,
                    ' which is False unless an earlier save failed.
                    If Not Me.SaveFailed Then
                        Me.AddNewMode = True
                        Me.iID = Core.NETCore.Database.NewID("SKLAD_CIS_Pozice")
                        Me.CanEdit = True
                        Me.SetTlacitka()
                    End If
                Else

                    Me.DialogResult = DialogResult.None
                End If
                ' The close is always cancelled here, so this branch never ends the dialog.
                Me.DialogResult = DialogResult.None
                e.Cancel = True
            ' Save-and-new: like save-and-copy, but Nacist reloads the controls from the newly
            ' reserved row with add-mode defaults.
            Case DialogResult.Retry
                If Me.ValidateForm = True Then
                    If Me.CanEdit Then
                        Ulozit()
                    End If
                    If Not Me.SaveFailed Then
                        Me.AddNewMode = True
                        Me.iID = Core.NETCore.Database.NewID("SKLAD_CIS_Pozice")
                        Me.Nacist()
                        ' Nacist already called SetTlacitka with the old CanEdit, so this second
                        ' call is what unlocks a form that was locked before.
                        Me.CanEdit = True
                        Me.SetTlacitka()
                    End If
                Else
                    Me.DialogResult = DialogResult.None
                End If
                Me.DialogResult = DialogResult.None
                e.Cancel = True
            ' Only the current iID is deleted; e.g. saving ID 10 with save-and-new moves to ID 11,
            ' and cancelling then removes 11 while 10 stays saved.
            Case DialogResult.Cancel
                If Me.AddNewMode = True Then
                    Me.DeleteOnCancelNew()
                End If

        End Select
    End Sub
    ''' <summary>
    ''' Has no error handling of its own, so a failing delete raises its exception into the Closing
    ''' handler.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Dim Prikaz As New SqlClient.SqlCommand("DELETE FROM SKLAD_CIS_Pozice WHERE ID=@ID", Core.NETCore.Database.Connection)
        Prikaz.Parameters.AddWithValue("@ID", Me.iID)
        Prikaz.ExecuteNonQuery()
        Core.NETCore.Database.Close(Prikaz)
    End Sub
    ''' <summary>
    ''' Opens the codebook picker positioned on the current item, or on -1 when no item is selected.
    ''' </summary>
    Private Sub CiselnikInit(ByVal CiselnikID As Integer, cbo As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Dim Ciselnik As New Core.Ciselniky.Ciselnik
        Dim rv As Core.CoreOld.structure_CntrResponse
        ' The current item is passed as the picker's starting point only when the combo shows text
        ' and has a selection; otherwise -1 is passed.
        If Trim(cbo.Text & "") <> "" AndAlso cbo.SelectedItem IsNot Nothing Then
            rv = Core.Ciselniky.Ciselnik.GetCiselnik(CiselnikID, Val(cbo.SelectedItem.DataValue), Me, "")
        Else
            rv = Core.Ciselniky.Ciselnik.GetCiselnik(CiselnikID, -1, Me, "")
        End If

        ' A result of -1 leaves the combo untouched; any other ID refills the list from the
        ' codebook with that ID selected.
        If rv.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(CiselnikID, cbo, 1, rv.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If

    End Sub

    ''' <summary>
    ''' Each picker button passes the same codebook number Nacist used to fill its combo, e.g. 33301
    ''' for cboUmisteni1.
    ''' </summary>
    Private Sub btnCis_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCis_1.Click
        CiselnikInit(33301, Me.cboUmisteni1)
    End Sub

    Private Sub btnCis_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCis_2.Click
        CiselnikInit(33302, Me.cboUmisteni2)
    End Sub

    Private Sub btnCis_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCis_3.Click
        CiselnikInit(33303, Me.cboUmisteni3)
    End Sub

    Private Sub btnCis_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCis_4.Click
        CiselnikInit(33304, Me.cboUmisteni4)
    End Sub

    Private Sub btnCis_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCis_5.Click
        CiselnikInit(33305, Me.cboUmisteni5)
    End Sub

    Private Sub btnCis_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCis_6.Click
        CiselnikInit(33306, Me.cboUmisteni6)
    End Sub

    Private Sub btnCis_Patro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCis_Patro.Click
        CiselnikInit(33309, Me.CboPatro)
    End Sub

    ''' <summary>
    ''' Repeats the CiselnikInit logic for the size combo with codebook 333020.
    ''' </summary>
    Private Sub btnCis_Velikost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCis_Velikost.Click
        Dim Ciselnik As New Core.Ciselniky.Ciselnik
        Dim rv As Core.CoreOld.structure_CntrResponse
        If Trim(cboVelikost.Text & "") <> "" AndAlso cboVelikost.SelectedItem IsNot Nothing Then
            rv = Core.Ciselniky.Ciselnik.GetCiselnik(333020, Val(cboVelikost.SelectedItem.DataValue), Me, "")
        Else
            rv = Core.Ciselniky.Ciselnik.GetCiselnik(333020, -1, Me, "")
        End If

        ' As in CiselnikInit, a result of -1 leaves the list and selection as they were.
        If rv.cn_ID <> -1 Then
            Core.NETCore.Ciselniky.Ciselnik.FillList(333020, Me.cboVelikost, 1, rv.cn_ID, True, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
        End If

    End Sub

    ''' <summary>
    ''' Retry stands for save-and-new and Yes for save-and-copy; the Closing handler acts on these
    ''' values.
    ''' </summary>
    Private Sub btnSaveNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveNew.Click
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub btnSaveCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveCopy.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    ''' <summary>
    ''' OK saves in Closing only when CanEdit is True; a locked form just closes.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel makes Closing delete the row when the form is in add mode.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Prints for the current iID, which after save-and-new or save-and-copy is the newly reserved
    ''' position.
    ''' </summary>
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        If Me.ValidateForm() = True Then
            Core.Printing.UI.PrintDialog(503, Me.iID, "Poziční štítek", Me, -1)
        End If
    End Sub
    Private Sub btnTiskPolice_Click(sender As System.Object, e As System.EventArgs) Handles btnTiskPolice.Click
        If Me.ValidateForm() = True Then
            Core.Printing.UI.PrintDialog(703, Me.iID, "Štítek police", Me, -1)
        End If

    End Sub

    ''' <summary>
    ''' Unlocking only re-enables the controls; the stock card count is not checked again, so a
    ''' later OK saves the position even with cards assigned.
    ''' </summary>
    Private Sub IxlezaInfoPanel1_OnUnlockClick() Handles IxlezaInfoPanel1.OnUnlockClick
        Me.CanEdit = True
        SetTlacitka()
    End Sub
End Class
