' Edits one row of SKLAD_Produkty_Akce_PolozkyZaBody, which holds a product group and a point
' count for an action, in a modal form. The constructor stores the row ID, the action ID and the
' add-new flag, then loads the row into the controls. Saving happens only in the Closing handler.
' An OK close is validated and written as an UPDATE, and a failure in either step keeps the form
' open by resetting DialogResult to None. In add-new mode, any close other than OK deletes the row
' by its ID.
Imports Core
Imports Core.NETCore.Database
Imports Core.Ciselniky
Imports Ixleza.Controls
Public Class Add_ProduktAkcePolozkaZaBodyKarty

    ''' <summary>
    ''' Stays -1 until the constructor sets it; the load, save and delete queries all select by this
    ''' ID.
    ''' </summary>
    Dim iID As Integer = -1
    Dim iIDAkce As Integer = -1

    Dim AddNewMode As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDAkce As Integer, ByVal AddNewMode As Boolean)

        ' Toto volání je vyžadováno Windows Form Designerem.
        InitializeComponent()
        NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Přidejte kód inicializace po volání metody InitializeComponent().
        iID = ID
        iIDAkce = IDAkce
        Me.AddNewMode = AddNewMode

        Nacist()
    End Sub


    Public Sub Nacist()
        Dim cmdx As New Core.IxlezaSQLCommand
        Dim dtrx As SqlClient.SqlDataReader = Nothing

        Try
            lblClosedInfo.Text = ""
            ' If no row matches, Read returns False, the controls keep their designer values and
            ' the label stays empty.
            cmdx.CommandText = "SELECT * from SKLAD_Produkty_Akce_PolozkyZaBody WHERE ID = " & iID
            dtrx = cmdx.ExecuteReader
            If dtrx.Read Then
                ' Appending "" turns a database null into an empty string, which Val reads as 0.
                CtlProductGroup1.IDSkupina = Val(dtrx("ID_Skupina") & "")
                nm_Body.Value = NETCore.Database.cSysnum(dtrx("Body") & "")
                ' Only a Closed value of exactly 1 counts as ended; 0, null or any other number
                ' shows the item as valid.
                If Val(dtrx("Closed") & "") = 1 Then
                    lblClosedInfo.Text = "Položka byla ukončena: " & Format(dtrx("ClosedDate") & "", "") & " "
                Else
                    lblClosedInfo.Text = "Položka je platná."
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            NETCore.Database.Close(dtrx, cmdx)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim cmdx As New Core.IxlezaSQLCommand
        Try
            ' ID_Akce is rewritten from the constructor argument on every save, so the row ends up
            ' under that action even if it was stored under another.
            cmdx.CommandText = "" & _
            vbLf & " UPDATE      SKLAD_Produkty_Akce_PolozkyZaBody " & vbLf & " SET         ID_Skupina = " & CtlProductGroup1.IDSkupina & ", " & vbLf & _
            "             ID_Akce = " & iIDAkce & ", " & vbLf & _
            "             ID_Typ = 1, " & vbLf & _
            "             Body = " & nm_Body.Value & " " & vbLf & _
            " WHERE       ID = " & iID
            cmdx.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
            ' The Closing handler reads this None after Ulozit returns and cancels the close, so
            ' the user can retry instead of losing the edit.
            Me.DialogResult = Windows.Forms.DialogResult.None
        Finally
            NETCore.Database.Close(cmdx)
        End Try
    End Sub


    Private Function ValidateForm() As Boolean
        ' Group IDs below 1 are rejected here, before any UPDATE can run.
        If CtlProductGroup1.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(821), MsgBoxStyle.Information)
            CtlProductGroup1.Focus()
            Return False
        End If
        Return True
    End Function


    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Only sets the result and closes; validation and saving run in the Closing handler.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmPrideleni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                    If Me.DialogResult = Windows.Forms.DialogResult.None Then e.Cancel = True
                Else
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            ' Cancel or any other non-OK result lands here.
            Case Else
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub
    Private Sub DeleteOnCancelNew()
        ' Runs directly on the shared connection, and an exception here is not caught inside this
        ' method.
        Dim cmdit As New SqlClient.SqlCommand("DELETE FROM SKLAD_Produkty_Akce_PolozkyZaBody WHERE ID=" & iID, NETCore.Database.Connection)
        cmdit.ExecuteNonQuery()
        NETCore.Database.Close(cmdit)
    End Sub
End Class
