' Shows whether one SYSTEM_Kontakty record is archived and lets the user archive it with a reason
' or reactivate it. The constructor stores the record ID and calls Nacist, which reads the row and
' sets labels, the reason list and which of the two action buttons is enabled. The buttons only
' set DialogResult and close the form. The Closing handler then checks access rights and either
' writes the change or cancels the close. iIDDuvod is shared state: Nacist and the reason combo
' set it, and Ulozit_Zamek writes it.
Imports Core
Imports Core.NETCore
Imports Core.CoreOld
Imports Core.CurrentConnection

Public Class FrmArchivace

#Region "Formular"

    ''' <summary>
    ''' Selected archive reason ID, with -1 meaning none.
    ''' </summary>
    Private iIDDuvod As Integer = -1

    Public Sub New(ByVal ID As Integer)
        InitializeComponent()

        ' ID must be set before Nacist, because its query filters on it.
        Me.ID = ID
        Nacist()
    End Sub

#End Region

#Region "SQL"

    ''' <summary>
    ''' If no row matches, nothing is changed, so labels and buttons keep their designer state.
    ''' </summary>
    Private Sub Nacist()

        Dim SqlCommand As New SqlClient.SqlCommand("SELECT * from SYSTEM_Kontakty where ID=@ID", NETCore.Database.Connection)
        SqlCommand.Parameters.AddWithValue("@ID", ID)
        Dim Reader As SqlClient.SqlDataReader = SqlCommand.ExecuteReader
        If Reader.Read Then

            ' Appending "" turns DBNull into an empty string, and Val gives 0 for that, so a NULL
            ' flag counts as not archived. Only the value 1 counts as archived.
            If Val(Reader.Item("Archivace") & "") = 1 Then
                LblText.Text = Translator.LocalizedString(38)
                LblUzivatel.Text = NETCore.Users.User.JmenoUzivatele(Val(Reader.Item("Archivace_IDUzivatel") & ""), "")
                LblDatum.Text = Trim(Reader.Item("Archivace_Datum") & "")

                iIDDuvod = Val(Reader.Item("Archivace_IDDuvod") & "")
                ' Fills code list 211301 and preselects the stored reason. The reason stays
                ' visible but locked, since only reactivation is offered here.
                NETCore.Ciselniky.Ciselnik.FillList(211301, CboDuvod, 1, iIDDuvod, True, Translator.LocalizedString(47), enums_CntrSortType.None, enums_CntrSortOrder.Ascending)

                btnActivate.Enabled = True
                btnArchive.Enabled = False
                CboDuvod.Enabled = False
                CboDuvod.ButtonsRight("Get").Enabled = False ' Nechci aby na formuláøi pro zámek bylo možný zmìnit pùvodný dùvod.

            Else

                LblText.Text = Translator.LocalizedString(46)
                LblUzivatel.Text = Translator.LocalizedString(47)
                LblDatum.Text = Translator.LocalizedString(47)

                ' For an active record no reason is preselected, so the user must pick one before
                ' archiving.
                NETCore.Ciselniky.Ciselnik.FillList(211301, CboDuvod, 1, -1, True, Translator.LocalizedString(47), enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                iIDDuvod = -1

                btnActivate.Enabled = False
                btnArchive.Enabled = True
                CboDuvod.Enabled = True
                CboDuvod.ButtonsRight("Get").Enabled = True

            End If
        End If

        Database.Close(Reader, SqlCommand)

    End Sub

#End Region

#Region "Zamknout/Odemknout"

    Private Sub Ulozit_Zamek()
        ' The WHERE clause also matches rows whose ID_Centraly equals this ID. Archiving one
        ' record therefore also archives the rows tied to it. The date is taken from the server
        ' clock.
        Dim SqlCommand As New SqlClient.SqlCommand("UPDATE     SYSTEM_Kontakty " & _
        "SET                   Archivace=1, " & _
        "           Archivace_IDUzivatel=@IDUzivatel, " & _
        "           Archivace_Datum=GetDate(), " & _
        "           Archivace_IDDuvod=@IDDuvod " & _
        "WHERE      ID=@ID OR ID_Centraly = @ID", NETCore.Database.Connection)
        SqlCommand.Parameters.AddWithValue("@IDUzivatel", mdCurrent.User.ID)
        SqlCommand.Parameters.AddWithValue("@IDDuvod", iIDDuvod)
        SqlCommand.Parameters.AddWithValue("@ID", ID)
        SqlCommand.ExecuteNonQuery()
        Database.Close(SqlCommand)
    End Sub

    Private Sub Ulozit_Odemk()
        ' Resets the flag, user and reason to -1 and clears the date, again on the record and the
        ' rows tied to it through ID_Centraly.
        Dim SqlCommand As New SqlClient.SqlCommand("UPDATE     SYSTEM_Kontakty " & _
        "SET                   Archivace=0, " & _
        "           Archivace_IDUzivatel=-1, " & _
        "           Archivace_Datum = NULL, " & _
        "           Archivace_IDDuvod=-1 " & _
        "WHERE      ID=@ID OR ID_Centraly = @ID", NETCore.Database.Connection)
        SqlCommand.Parameters.AddWithValue("@ID", ID)
        SqlCommand.ExecuteNonQuery()
        Database.Close(SqlCommand)
    End Sub

    Public Function Validate_Zamek() As Boolean
        If Not (NETCore.Users.AccessRightManager.OveritOpravneni(150)) Then
            Return False
        End If

        Return True
    End Function
    Public Function Validate_Odemk() As Boolean

        ' Because of the early return, the password dialog appears only to users who hold right
        ' 7801.
        If Not (NETCore.Users.AccessRightManager.OveritOpravneni(7801)) Then
            Return False
        End If

        If Not (NETCore.Users.UI.ConfirmPasswordDialog()) Then
            Return False
        End If

        Return True

    End Function
    Private Sub FrmZamek_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' OK means archive and Yes means reactivate. Setting e.Cancel keeps the form open when a
        ' check fails. Any other result, such as Cancel, closes the form without writing anything.
        Select Case DialogResult
            Case DialogResult.OK
                If Validate_Zamek() = True Then
                    Ulozit_Zamek()
                Else
                    e.Cancel = True
                End If
            Case DialogResult.Yes
                If Validate_Odemk() = True Then
                    Ulozit_Odemk()
                Else
                    e.Cancel = True
                End If

        End Select
    End Sub
#End Region

#Region "Prvky"

    Private Sub btnLock_Click(sender As Object, e As System.EventArgs) Handles btnActivate.Click
        ' Yes leads to the reactivation branch in the Closing handler.
        DialogResult = DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnUnlock_Click(sender As Object, e As System.EventArgs) Handles btnArchive.Click
        ' OK leads to the archive branch in the Closing handler.
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As System.EventArgs) Handles btnClose.Click
        DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Dùvod archivace oprávnìní"

    Private Sub CboDuvod_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles CboDuvod.EditorButtonClick
        Dim KeyValue As String = e.Button.Key

        Select Case KeyValue
            Case "Get"
                ' Opens the editor for code list 211301 with the current reason. A cn_ID of -1
                ' means nothing was returned, so the list is left as it is.
                Dim result As structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(211301, CInt(CboDuvod.SelectedItem.DataValue), Nothing, "")
                If result.cn_ID <> -1 Then
                    NETCore.Ciselniky.Ciselnik.FillList(211301, CboDuvod, 1, result.cn_ID, True, Translator.LocalizedString(47), enums_CntrSortType.None, enums_CntrSortOrder.Ascending)
                End If
        End Select

    End Sub

    Private Sub CboDuvod_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboDuvod.ValueChanged
        If CboDuvod.SelectedItem IsNot Nothing Then
            ' For example, a DataValue of 5 becomes "5" and then 5. An empty value becomes 0
            ' through Val.
            iIDDuvod = CInt(Val(CboDuvod.SelectedItem.DataValue & ""))
        Else
            iIDDuvod = -1
        End If
    End Sub
#End Region

End Class
