' Edits one SHOP_Menu row: its title, tooltip, URL, order index and linked page. Init reads the
' row, fills the page combo for the row's language and stores the loaded values as baselines. Each
' editor's value-changed handler calls SetTlacitka, which uses IsDataChanged to compare the
' editors with those baselines and switch the save button and highlight. Ulozit writes the editors
' back with a parameterized UPDATE, moves the baselines on success and raises MenuSaved.
' iFRMLoaded gates SetTlacitka until a load succeeds.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Ixleza.Controls.TSaver
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class ctlMenuSet
    ''' <summary>
    ''' Listeners receive iIDMenu, which is -1 when Init was given a negative ID or the last load
    ''' failed.
    ''' </summary>
    Public Event MenuSaved(ByVal IDMenu As Integer)
    Private iIDMenu As Integer = -1
    ''' <summary>
    ''' Stays False through the constructor's DisableControls, so the value-changed events fired
    ''' there leave the save panel alone.
    ''' </summary>
    Private iFRMLoaded As Boolean = False
    '------------ Ukládání předchozích hodnot --------------------------------
    Private iPreviousTitle As String = ""
    Private iPreviousToolTip As String = ""
    Private iPreviousURL As String = ""
    Private iPreviousOrderIndex As Integer = 0
    ''' <summary>
    ''' -1 matches the data value of the "no article" combo item that DisableControls and
    ''' FillPagesCombo always add first.
    ''' </summary>
    Private iPreviousPageSelected As Integer = -1
    '--------------------------------------------------------------------------

    Public Sub New()
        ' Toto volání je vyžadováno návrhářem. 
        InitializeComponent()
        ' Zakažeme komponenty prvku
        DisableControls()
    End Sub

    ''' <summary>
    ''' A negative ID disables and clears the editors. A non-negative ID with no matching row still
    ''' enables them, with empty fields and the combo filled for language 0.
    ''' </summary>
    Public Sub Init(ByVal IDMenu As Integer)
        iIDMenu = IDMenu
        Dim Cmd As New SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader = Nothing
        Try
            If IDMenu > -1 Then
                Cmd.Connection = Core.NETCore.Database.Connection
                ' The ID is an Integer, so the concatenated SQL always holds a plain numeric
                ' literal.
                Cmd.CommandText = "SELECT * FROM SHOP_Menu WITH (NOLOCK) WHERE ID=" & iIDMenu
                Reader = Cmd.ExecuteReader
                If Reader.Read Then
                    ' Nastavení obecných hodnot 
                    txtNazev.Text = Trim(Reader("Title") & "")
                    txtToolTip.Text = Trim(Reader("Tooltip") & "")
                    txtURL.Text = Trim(Reader("URL") & "")
                    ' Appending "" turns a NULL into an empty string, and Val of that is 0, so a
                    ' NULL OrderIndex loads as 0.
                    nmOrderIndex.Value = Val(Reader("OrderIndex") & "")
                    ' A NULL IDPage becomes 0 the same way. Unless some page has ID 0, the combo
                    ' then falls back to its -1 item.
                    FillPagesCombo(CInt(Val(Reader("Lang") & "")), CInt(Val(Reader("IDPage") & "")))
                Else
                    txtNazev.Text = ""
                    txtToolTip.Text = ""
                    txtURL.Text = ""
                    nmOrderIndex.Value = 0
                    FillPagesCombo(0, -1)
                End If
                ' Nastavení komponent
                EnableControls()
            Else
                DisableControls()
            End If
            ' Nastavení hodnot kontroly
            iPreviousTitle = txtNazev.Text
            iPreviousToolTip = txtToolTip.Text
            iPreviousPageSelected = cboObsah.SelectedItem.DataValue
            iPreviousOrderIndex = nmOrderIndex.Value
            iPreviousURL = txtURL.Text
            '----------------------------------------------------------------------------------------------------------
            iFRMLoaded = True
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' Clearing the flag makes the later SetTlacitka do nothing, which leaves the disabled
            ' state from DisableControls in place.
            iFRMLoaded = False
            iIDMenu = -1
            DisableControls()
        Finally
            Database.Close(Reader, Cmd)
            ' Runs after both success and failure, and puts the save panel in line with the final
            ' baselines.
            Call SetTlacitka()
        End Try
    End Sub

    ''' <summary>
    ''' Checks the fields in order and stops at the first difference. It reads
    ''' cboObsah.SelectedItem, so the combo needs a selected item.
    ''' </summary>
    Public ReadOnly Property IsDataChanged() As Boolean
        Get
            If iPreviousTitle <> txtNazev.Text Then
                Return True
            ElseIf iPreviousToolTip <> txtToolTip.Text Then
                Return True
            ElseIf iPreviousURL <> txtURL.Text Then
                Return True
            ElseIf iPreviousOrderIndex <> nmOrderIndex.Value Then
                Return True
            ElseIf iPreviousPageSelected <> cboObsah.SelectedItem.DataValue Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    ''' <summary>
    ''' Does nothing before the first successful Init, so the buttons keep whatever state
    ''' DisableControls gave them.
    ''' </summary>
    Private Sub SetTlacitka()
        If iFRMLoaded Then
            If IsDataChanged Then
                btnSave.Enabled = True
                ' A light yellow background together with lblSaveInfo marks unsaved edits.
                pnSaving.BackColor = Color.FromArgb(255, 255, 192)
                lblSaveInfo.Visible = True
            Else
                btnSave.Enabled = False
                lblSaveInfo.Visible = False
                pnSaving.BackColor = Color.WhiteSmoke
            End If
        End If
    End Sub

    Private Sub EnableControls()
        txtNazev.Enabled = True
        txtToolTip.Enabled = True
        txtURL.Enabled = True
        nmOrderIndex.Enabled = True
        pnSaving.Visible = True
        cboObsah.Enabled = True
    End Sub

    Private Sub DisableControls()
        ' Leaves the combo with only the -1 item selected, so Init can read its SelectedItem for
        ' the baseline.
        cboObsah.Items.Clear()
        cboObsah.Items.Add(-1, LoadObject(Me, "PagesFreeText", "Žádný článek"))
        cboObsah.SelectedIndex = 0
        cboObsah.Enabled = False
        txtNazev.Text = ""
        txtToolTip.Text = ""
        txtURL.Text = ""
        nmOrderIndex.Value = 0
        txtNazev.Enabled = False
        txtToolTip.Enabled = False
        txtURL.Enabled = False
        nmOrderIndex.Enabled = False
        ' The saving panel stays visible in both states; only the button and the label change.
        pnSaving.Visible = True
        btnSave.Enabled = False
        lblSaveInfo.Visible = False
        pnSaving.BackColor = Color.WhiteSmoke
    End Sub

    Private Sub FillPagesCombo(ByVal Lang As TSaver.Languages, ByVal Selected As Integer)
        cboObsah.Items.Clear()
        cboObsah.Items.Add(-1, LoadObject(Me, "PagesFreeText", "Žádný článek"))
        Dim Cmd As New SqlClient.SqlCommand
        Dim Reader As SqlClient.SqlDataReader = Nothing
        Try
            Cmd.Connection = Core.NETCore.Database.Connection
            ' The language enum is sent as its integer value.
            Cmd.CommandText = "SELECT ID,Title FROM SHOP_Pages WITH (NOLOCK) WHERE Lang=" & CInt(Lang)
            Reader = Cmd.ExecuteReader
            While Reader.Read
                cboObsah.Items.Add(Val(Reader("ID") & ""), Trim(Reader("Title") & ""))
            End While
            ' Linear search by data value. For example, Selected = 7 with items [-1, 5, 7] selects
            ' index 2.
            Dim x As Integer = 0
            For x = 0 To cboObsah.Items.Count - 1
                If cboObsah.Items(x).DataValue = Selected Then
                    cboObsah.SelectedIndex = x
                    ' Leaving the Sub here still runs Finally, so the reader is closed.
                    Exit Sub
                End If
            Next
            ' When there is no match, item 0 is chosen, which is the "no article" -1 entry.
            cboObsah.SelectedIndex = 0
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(Reader, Cmd)
        End Try
    End Sub

    Public Sub Ulozit()
        Dim Cmd As New SqlClient.SqlCommand
        Try
            Cmd.Connection = Core.NETCore.Database.Connection
            Cmd.CommandText = "UPDATE SHOP_Menu SET Title=@Title, " &
                              "Tooltip=@Tooltip, " &
                              "URL=@URL, " &
                              "IDPage=@IDPage, " &
                              "OrderIndex=@OrderIndex" &
                              " WHERE ID=@ID"
            ' The title and tooltip are cut to 250 characters and the URL to 350. The baselines
            ' below keep the full text, so IsDataChanged reads False after a save.
            Cmd.Parameters.AddWithValue("@Title", Strings.Left(txtNazev.Text, 250))
            Cmd.Parameters.AddWithValue("@Tooltip", Strings.Left(txtToolTip.Text, 250))
            Cmd.Parameters.AddWithValue("@URL", Strings.Left(txtURL.Text, 350))
            Cmd.Parameters.AddWithValue("@IDPage", cboObsah.SelectedItem.DataValue)
            Cmd.Parameters.AddWithValue("@OrderIndex", nmOrderIndex.Value)
            Cmd.Parameters.AddWithValue("@ID", iIDMenu)
            Cmd.ExecuteNonQuery()
            iPreviousTitle = txtNazev.Text
            iPreviousToolTip = txtToolTip.Text
            ' Baselines move only when ExecuteNonQuery did not throw, so after a failed save the
            ' button stays enabled.
            iPreviousPageSelected = cboObsah.SelectedItem.DataValue
            iPreviousOrderIndex = nmOrderIndex.Value
            iPreviousURL = txtURL.Text
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' This Finally block runs whether or not the UPDATE succeeded. In both cases the
            ' panel is refreshed and MenuSaved is raised; baselines change only after a successful UPDATE.
            Database.Close(Cmd)
            Call SetTlacitka()
            RaiseEvent MenuSaved(iIDMenu)
        End Try
    End Sub

    ''' <summary>
    ''' The button is enabled only while IsDataChanged is True.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Call Ulozit()
    End Sub

    ''' <summary>
    ''' All five editor handlers only call SetTlacitka, so every edit re-evaluates IsDataChanged.
    ''' </summary>
    Private Sub txtNazev_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNazev.ValueChanged
        Call SetTlacitka()
    End Sub

    Private Sub txtToolTip_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtToolTip.ValueChanged
        Call SetTlacitka()
    End Sub

    Private Sub nmOrderIndex_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmOrderIndex.ValueChanged
        Call SetTlacitka()
    End Sub

    Private Sub cboObsah_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboObsah.ValueChanged
        Call SetTlacitka()
    End Sub

    Private Sub txtURL_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtURL.ValueChanged
        Call SetTlacitka()
    End Sub

End Class
