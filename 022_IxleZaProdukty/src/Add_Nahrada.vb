' A dialog that edits one row of SKLAD_Produkty_Nahrady, which links a product group (ID_Produkt)
' to a replacement group (ID_Nahrada) and holds a note. The constructor loads the row by its ID.
' Closing with OK validates the input and then saves it with an UPDATE, while any other close in
' add-new mode deletes that row. iIDSkupina is the group being replaced and is shared by loading,
' validation and saving. bUlozeniSelhalo carries a save failure back to FormClosing so the dialog
' stays open.
Imports Core

Public Class Add_Nahrada

    Dim iID As Integer = -1
    Dim iIDSkupina As Integer = -1
    Dim AddNewMode As Boolean = False
    ''' <summary>
    ''' Set to True by Ulozit when the UPDATE throws, and reset at the start of each save attempt.
    ''' </summary>
    Dim bUlozeniSelhalo As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDSkupina As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iID = ID
        iIDSkupina = IDSkupina
        Me.AddNewMode = AddNewMode
        ' Nacist runs only after iID, iIDSkupina and AddNewMode are assigned, because it reads all
        ' three.
        Nacist()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Nacist()
        Dim dbReader As SqlClient.SqlDataReader = Nothing
        Try

            Dim sSQL As String = "SELECT * from SKLAD_Produkty_Nahrady where ID=" & iID
            Dim dbcom As New SqlClient.SqlCommand(sSQL, NETCore.Database.Connection)

            dbReader = dbcom.ExecuteReader
            ' If no row matches, the controls keep their defaults and iIDSkupina keeps the value
            ' passed to the constructor.
            If dbReader.Read Then
                ' Appending an empty string before Val turns a NULL column into 0, which
                ' ValidateForm later rejects as no card chosen.
                Me.CtlProductGroup1.IDSkupina = Val(dbReader("ID_Nahrada") & "")
                ' In add mode the label shows the group passed in. Otherwise iIDSkupina is
                ' overwritten with the stored ID_Produkt, so validation and saving use the row's
                ' own product.
                If AddNewMode Then
                    lblPolozka.Text = NETCore.Produkty.Skupina.KodSkupiny(iIDSkupina)
                Else
                    iIDSkupina = Val(dbReader("ID_Produkt") & "")
                    lblPolozka.Text = NETCore.Produkty.Skupina.KodSkupiny(Val(dbReader("ID_Produkt") & ""))
                End If
                txtPoznamka.Text = dbReader("Poznamka") & ""
            End If
            NETCore.Database.Close(dbReader, dbcom)


        Catch ex As Exception
            If dbReader IsNot Nothing AndAlso Not dbReader.IsClosed Then dbReader.Close()
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Public Sub Ulozit()
        bUlozeniSelhalo = False
        Try
            Dim sSQL As String = "UPDATE" & _
                                "         SKLAD_Produkty_Nahrady" & _
                                " SET" & _
                                "            ID_Nahrada=" & Me.CtlProductGroup1.IDSkupina & "," & _
                                "                ID_Produkt=" & iIDSkupina & "," & _
                                "                Poznamka='" & NETCore.Database.CorrectSQLString(Me.txtPoznamka.Text, 150) & "'" & _
                                " WHERE" & _
                                "          ID=" & iID
            Dim DBcom As New SqlClient.SqlCommand(sSQL, NETCore.Database.Connection)
            DBcom.ExecuteNonQuery()
            NETCore.Database.Close(DBcom)
            ' Both the replaced and the replacing group are flagged only after the UPDATE has run
            ' without an exception.
            NETCore.Produkty.Skupina.ReplacingState(iIDSkupina) = True
            NETCore.Produkty.Skupina.ReplacingState(Me.CtlProductGroup1.IDSkupina) = True

        Catch ex As Exception
            bUlozeniSelhalo = True
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub Add_Nahrada_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            Me.CtlProductGroup1.Focus()
        Catch
        End Try
    End Sub

    Private Sub Add_Nahrada_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A failed validation or a failed save sets e.Cancel, so the form stays open with the
        ' user's input.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then '-- je-li potvrzeno
            If ValidateForm() Then
                Ulozit()
                If bUlozeniSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            ' Any close whose DialogResult is not OK, such as Storno, removes row iID when the
            ' dialog is in add mode.
            If AddNewMode = True Then DeleteOnCancelNew()
        End If
    End Sub
    Private Function ValidateForm() As Boolean
        If Me.CtlProductGroup1.IDSkupina < 1 Then
            ixleza.controls.ui.MsgboxTranslated("Není zadána karta.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        ' A group cannot replace itself. For example, if iIDSkupina is 12 and the chosen group is
        ' 12, the save is blocked.
        If Me.CtlProductGroup1.IDSkupina = iIDSkupina Then
            ixleza.controls.ui.MsgboxTranslated("Karta nemůže bát náhradou sama sobě.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        ' Exist receives both groups and the current row ID. A True result stops the save and
        ' shows the localized message.
        If Core.NETCore.Prevodniky.Nahrady.Exist(iIDSkupina, Me.CtlProductGroup1.IDSkupina, iID) Then
            ixleza.controls.ui.MsgboxTranslated(Translator.LocalizedString(863), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True
    End Function
    Private Sub DeleteOnCancelNew()
        Try
            Dim sSQL As String = "DELETE SKLAD_Produkty_Nahrady where ID=" & iID
            Dim dbCom As New SqlClient.SqlCommand(sSQL, NETCore.Database.Connection)
            dbCom.ExecuteNonQuery()
            NETCore.Database.Close(dbCom)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
