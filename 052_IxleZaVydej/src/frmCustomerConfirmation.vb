' A dialog that loads the customer-confirmation fields of one DOKLADY_Prijemky row by its ID,
' shows them for editing, and writes them back when the dialog is closed with OK. The constructor
' stores the ID and calls Nacist, so the controls are filled before the form is shown. The OK and
' Storno buttons only set DialogResult and close the form. The saving itself happens in
' FormClosing, which runs Ulozit only when the result is OK.
Imports Core.NETCore.Warehouse
Imports Core.NETCore.UI
Imports Ixleza.Controls

Public Class frmCustomerConfirmation
    ''' <summary>
    ''' Stays -1 until the constructor sets it. Both the SELECT and the UPDATE use it as the row
    ''' key.
    ''' </summary>
    Private iIDDeliveryNote As Integer = -1
    Sub New(ByVal IDDeliveryNote As Integer)

        ' Volání inicializace formuláře.
        InitializeComponent()

        ' Implementace uživatelského kódu formuláře.
        ' vstupní parametr je ID dokladu

        iIDDeliveryNote = IDDeliveryNote
        ' Must come after InitializeComponent, because Nacist writes into the form's controls.
        Nacist()
    End Sub

    Public Sub Nacist()
        Dim cmdLoad As New SqlClient.SqlCommand
        Dim reader As SqlClient.SqlDataReader = Nothing

        cmdLoad.Connection = Core.NETCore.Database.Connection
        Try
            ' sestaveni selectu
            cmdLoad.CommandText = "SELECT * FROM DOKLADY_Prijemky WHERE ID=@ID"
            cmdLoad.Parameters.AddWithValue("@ID", iIDDeliveryNote)

            reader = cmdLoad.ExecuteReader()

            ' If no row matches, the controls keep their designer defaults, and a later OK still
            ' runs an UPDATE that affects zero rows.
            If reader.Read Then
                ' naplneni listu volbami
                NETCore.Warehouse.UI.FillListOfCustomerDeliveryConfirmationStatus(Me.cboStav, Val(reader("IDCustomerConfirmation") & ""))

                ' naplneni datumu posledni zmeny
                If Not IsDBNull(reader("IDCustomerConfirmationDate")) Then
                    lblDate.Text = Format(reader("IDCustomerConfirmationDate"), "dd.MM.yyyy HH:mm")
                Else
                    lblDate.Text = TSaver.TranslateObject("informace není k dispozici")
                End If

                ' naplneni poznamek
                txtVyhrady.Text = Trim(reader("IDCustomerConfirmationNotes") & "")

                ' nalpneni reseni
                txtReseni.Text = Trim(reader("IDCustomerConfirmationSolving") & "")
            End If

            reader.Close()

        Catch ex As Exception
            ' ošetření chyb
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' uzavření data readeru a připojení
            Core.NETCore.Database.Close(reader, cmdLoad)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim cmdSave As New SqlClient.SqlCommand

        cmdSave.Connection = Core.NETCore.Database.Connection
        Try
            ' sestaveni updatu
            cmdSave.CommandText = "UPDATE" & vbTab & vbTab & "DOKLADY_Prijemky SET" & vbTab & vbTab & "IDCustomerConfirmationDate=GetDate(), " & _
                vbTab & vbTab & vbTab & "IDCustomerConfirmation=@Stav, " & _
                vbTab & vbTab & vbTab & "IDCustomerConfirmationNotes=@Vyhrady, " & _
                vbTab & vbTab & vbTab & "IDCustomerConfirmationSolving=@Reseni " & _
                "WHERE" & vbTab & vbTab & "ID=@ID"
            cmdSave.Parameters.AddWithValue("@Stav", Me.cboStav.SelectedItem.DataValue)
            ' Both text fields are cut to their first 200 characters. For example, 250 typed
            ' characters are stored as the first 200, and shorter text is stored unchanged.
            cmdSave.Parameters.AddWithValue("@Vyhrady", Strings.Left(txtVyhrady.Text, 200))
            cmdSave.Parameters.AddWithValue("@Reseni", Strings.Left(txtReseni.Text, 200))
            cmdSave.Parameters.AddWithValue("@ID", Me.iIDDeliveryNote)

            ' uložení dat na server
            cmdSave.ExecuteNonQuery()

        Catch ex As Exception
            ' odchyceni chyby
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' uzavreni spojeni
            Core.NETCore.Database.Close(cmdSave)
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Close raises FormClosing, which sees DialogResult OK and saves. This is why the save is
        ' not called here directly.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmCustomerConfirmation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Ulozit passes its own errors to ErrorHandler and does not cancel the event. The form
        ' therefore closes even when the UPDATE fails.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ulozit()
        End If
    End Sub
End Class
