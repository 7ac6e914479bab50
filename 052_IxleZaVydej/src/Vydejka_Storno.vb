' Shows the cancellation details of one record, loaded by its ID, and records the cancellation
' when the form is closed with OK. The constructor fills the labels and reason box through Nacist
' before setting Loaded. The Closing handler does the saving: an OK close runs ValidateForm and
' then, only in add-new mode, Ulozit. Any other OK close is cancelled.
Imports Ixleza

Public Class Vydejka_Storno
    Inherits Controls.IForm

    ''' <summary>
    ''' Stays -1 until the constructor stores the ID that Nacist, Ulozit and ValidateForm all use.
    ''' </summary>
    Dim iID As Integer = -1
    Dim AddNewMode As Boolean = False

    Sub New(ByVal ID As Integer, ByVal AddNewMode As Boolean)



        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        iID = ID
        Me.AddNewMode = AddNewMode
        Nacist()
        Loaded = True
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Dim Loaded As Boolean = False

    Private Sub Nacist()
        Dim cmdMain As New SqlClient.SqlCommand
        Dim TRead As SqlClient.SqlDataReader = Nothing

        cmdMain.Connection = Core.NETCore.Database.Connection

        Try

            ' The ID is joined into the SQL text. Only the first row is read, and if there is no
            ' row every field stays blank.
            cmdMain.CommandText = "SELECT * from DOKLADY_Prijemky where ID=" & iID

            TRead = cmdMain.ExecuteReader
            If TRead.Read() = True Then
                Me.LblCislo.Text = Trim(TRead.Item("Cislo") & "")
                Me.LblDatum.Text = Trim(TRead.Item("Datum") & "")
                ' Appending "" turns a DBNull column into an empty string, which Val reads as 0.
                Me.LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(TRead.Item("ID_Uzivatel") & ""), "")
                Me.LblDatumStorno.Text = Trim(TRead.Item("Je_Storno_Datum") & "")
                Me.LblStornoval.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(TRead.Item("Je_Storno_Uzivatel") & ""), "")
                Me.TxtDuvod.Text = Trim(TRead.Item("Je_Storno_Duvod") & "")
                ' The reason can be edited only in add-new mode or by the user stored as the
                ' canceller. Anyone else gets info text 1163 and a read-only box.
                If (Core.CurrentConnection.mdCurrent.User.ID <> Val(TRead.Item("Je_Storno_Uzivatel") & "")) And Me.AddNewMode = False Then
                    Me.InfoLabel1.SetInfoText(Translator.LocalizedString(1163), Me.Height)
                    Me.TxtDuvod.ReadOnly = True
                Else
                    Me.InfoLabel1.ResetInfoText()
                End If
            End If
            TRead.Close()

        Catch ex As System.Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and failure alike. It gets the reader, which is still Nothing if
            ' ExecuteReader failed.
            Core.NETCore.Database.Close(TRead, cmdMain)
        End Try

    End Sub

    Public Sub Ulozit()
        ' Outside add-new mode nothing is saved.
        If AddNewMode = True Then
            Core.NETCore.Warehouse.Vydejka.Storno(iID, Me.TxtDuvod.Text, True)
        End If
    End Sub


    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Function ValidateForm() As Boolean
        Dim datum As Date
        datum = Core.NETCore.Doklady.Vydane.Doklad.DatumStorno(iID)
        ' When Uzamceno returns True for the cancellation date, message 892 is shown and the
        ' reason is not checked.
        If Core.Periody.Overovani.Uzamceno(datum) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(892), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If Trim(TxtDuvod.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(893), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True

    End Function

    Private Sub Frm_Faktura_Storno_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' And evaluates both sides, so ValidateForm's messages still appear outside add-new
            ' mode, where an OK close is always cancelled.
            If ValidateForm() And AddNewMode Then
                Ulozit()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

End Class
