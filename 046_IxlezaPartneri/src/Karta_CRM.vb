' Edit dialog for one row of SYSTEM_Kontakty_CRM_Session. Both constructors read the row by ID
' into the controls, and closing with OK writes the edited fields back with an UPDATE. The partner
' comes from the row unless the form is in add-new mode, which keeps the caller's partner. In
' add-new mode, a close without OK deletes the row, so a new record survives only if the user
' presses OK.
Imports System.Data.SqlClient
Imports Core

Public Class Karta_CRM


    ''' <summary>
    ''' Stays -1 with the single-argument constructor until Nacist reads IDKontakt from the row.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' When true, Nacist keeps the caller's partner instead of the stored one, and any close
    ''' without OK deletes the record.
    ''' </summary>
    Public iAddNewMode As Boolean = False

    Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal AddNewMode As Boolean)
        ' This call is required by the designer.
        InitializeComponent()
        Me.ID = ID
        Me.iIDPartner = IDPartner
        ' Set before Nacist, so the document control has the partner even if no row matches the
        ' ID.
        AX_Doklad1.IDKontakt = IDPartner
        iAddNewMode = AddNewMode

        Nacist()

    End Sub

    Sub New(ByVal ID As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        Me.ID = ID
        iAddNewMode = False
        Nacist()

    End Sub

    Private Sub Nacist()
        Try
            ' If no row matches, the controls keep their designer defaults, but the task list
            ' below is still loaded for this ID.
            Dim SQLCommand As SqlCommand = New SqlCommand("SELECT * from SYSTEM_Kontakty_CRM_Session WHERE ID=" & Me.ID, NETCore.Database.Connection)
            Dim oReader As SqlDataReader = SQLCommand.ExecuteReader()
            Try

                If oReader.Read Then

                    If Not iAddNewMode Then
                        ' Appending "" turns a null into an empty string, and Val of that gives 0.
                        iIDPartner = Val(oReader("IDKontakt") & "")
                    End If
                    AX_Doklad1.IDKontakt = iIDPartner
                    IFormMainBar1.Description = NETCore.Partneri.Partner.Nazev(iIDPartner)
                    LblGPSLatitude.Text = "S:" & Trim(oReader("Latitude") & "")
                    LblGPSLongitude.Text = "N:" & Trim(oReader("Longitude") & "")
                    lblDatum.Text = Format(oReader("Datum"), "dd.MM.yyyy")
                    LblOsoba.Text = NETCore.Users.User.JmenoUzivatele(Val(oReader("IDUzivatel") & ""), "")

                    txtPoznamky.Text = Trim(oReader("Popis") & "")


                    txt_duvod.Text = Trim(oReader("Duvod") & "")

                    ' Only a stored 1 counts as done; 0, null or any other value leaves the box
                    ' unchecked.
                    If Val(oReader("CRM_Done") & "") = 1 Then
                        chk_Hotovo.Checked = True
                    Else
                        chk_Hotovo.Checked = False
                    End If
                    AX_Doklad1.IDDoklad = Val(oReader("ID_Doklad") & "")

                    ' Refills the combo from list 888 and preselects the stored IDTypCRMKontakt.
                    NETCore.Ciselniky.Ciselnik.FillList(888, typkontaktu, 1, Val(oReader("IDTypCRMKontakt") & ""), False, " ", )

                End If
            Finally
                ' Runs even if a read throws; the exception then reaches the outer Catch.
                NETCore.Database.Close(oReader, SQLCommand)
            End Try

            CtlTaskListEmbedded1.LoadFormByCRMItem(Me.ID)

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try
    End Sub

    Private Sub Ulozit()
        Try

            Dim iDone As Integer
            If chk_Hotovo.Checked Then
                iDone = 1
            Else
                iDone = 0
            End If

            ' Datum is set to the server time only while it is null, so later saves keep the first
            ' date. A combo with no selection throws here, and HandleErr handles it.
            Dim OCommand As New SqlCommand(
                "UPDATE		" & _
                "SYSTEM_Kontakty_CRM_Session " & _
                " SET		" & _
                "Datum=CASE WHEN Datum is null THEN GetDate() ELSE Datum END  , " & _
                " 			IDTypCRMKontakt=" & typkontaktu.SelectedItem.DataValue & ", " & _
                "			Popis=@Popis, " & _
                "			Duvod=@Duvod, " & _
                "			IDUzivatelEdit=" & CurrentConnection.mdCurrent.User.ID & ", " & _
                "			CRM_Done=" & iDone & ", " & _
                "			ID_Doklad=" & AX_Doklad1.IDDoklad & ", " & _
                "			IDKontakt=" & iIDPartner & " " & _
                "WHERE		ID = " & ID, NETCore.Database.Connection)
            ' Truncates the text to the column sizes, so a 150-character reason is saved as its
            ' first 100 characters.
            OCommand.Parameters.AddWithValue("@Popis", Strings.Left(txtPoznamky.Text, 4000))
            OCommand.Parameters.AddWithValue("@Duvod", Strings.Left(txt_duvod.Text, 100))
            OCommand.ExecuteNonQuery()

            NETCore.Database.Close(OCommand)

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub


    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub Karta_CRM_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing from the title bar leaves DialogResult at None, so it falls into Case Else like
        ' Cancel.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                'Ulozim
                If ValidateForm() Then
                    Ulozit()
                Else
                    ' Cancelling the close keeps the dialog open with its edits.
                    e.Cancel = True
                End If
            Case Else
                If iAddNewMode Then
                    'Pokud uzivatel vytvoril novy CRM a pak to zavrel na krizek nebo na Cancel a nic neulozil, musim smazat vytvoreny CRM i s IDToDo=NULL
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub


    Private Function ValidateForm() As Boolean
        Return True
    End Function

    Private Sub DeleteOnCancelNew()
        PCLInterface_CRM.GetNew().DeleteCRM(Me.ID)
    End Sub

    Private Sub typkontaktu_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles typkontaktu.EditorButtonClick

        If e.Button.Key = "Get" Then


            Dim response As CoreOld.structure_CntrResponse = Ciselniky.Ciselnik.GetCiselnik(888, 1, Nothing, "")

            ' A cn_ID of 0 or less means nothing was chosen, so the combo is left as it was.
            If response.cn_ID > 0 Then

                ' Refilling the list picks up any new entries and selects the chosen one.
                NETCore.Ciselniky.Ciselnik.FillList(888, typkontaktu, 1, response.cn_ID, False, " ", )

            End If
        End If
    End Sub

    Private Sub CtlTaskListEmbedded1_OnRefresh(ByVal Items As Integer) Handles CtlTaskListEmbedded1.OnRefresh
        ' Shows the task list's item count on the "Tasks" tab.
        ITab1.TabIndicator("Tasks") = Items
    End Sub
End Class
