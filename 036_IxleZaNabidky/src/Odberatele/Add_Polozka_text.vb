' Edits one text-only item of an offer, stored as a NABIDKY_Polozky row whose ID is given to the
' constructor. The constructor loads the row into the text and note boxes and hands the price part
' to CtlCeny1, then locks or unlocks the form according to the read-only flag. Closing drives
' everything else: an OK result validates the form and then writes the row and the prices, and a
' failed validation keeps the form open. Any other result in add mode deletes the item from the
' offer concept.
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Core.NETCore.UI.ErrorHandler
Imports Core.NETCore
Imports Core.NETCore.Doklady
Imports Core.NETCore.Shared
Imports Ixleza.Controls
Imports Core.NETCore.Doklady.Vydane.Enums

Namespace Odberatele
Public Class Add_Polozka_text
    ''' <summary>
    ''' True when the item was created just for this dialog; it sets the quantity to 1 on load and
    ''' makes a cancelled close delete the item.
    ''' </summary>
    Dim AddNewMode As Boolean = False

    Dim Loaded As Boolean = False

    Dim iIDNabidka As Integer = -1
    Dim iID As Integer = -1
    ''' <summary>
    ''' Starts as the constructor's rate and is used that way to load CtlCeny1, then is replaced by
    ''' the row's stored Kurz, which Ulozit writes back.
    ''' </summary>
    Dim iKurz As Double = 1
    Dim iIDMenaCizi As Integer = -1
    Dim iIDMena As Integer = -1
    Dim iIDKontakt As Integer = -1
    Dim iReadOnly As Boolean = False
    Dim iReadOnlyMsg As String = ""

    ''' <summary>
    ''' Loading runs before the read-only check, so the fields are filled even when editing is then
    ''' disabled.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDNabidka As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal Kurz As Double, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String)

        ' Volání vyžadováno návrhářem.
        InitializeComponent()


        Me.iID = ID
        Me.iIDNabidka = IDNabidka
        Me.iKurz = Kurz
        Me.iIDMena = IDMena
        Me.iIDMenaCizi = IDMenaCizi
        Me.iIDKontakt = IDKontakt
        Me.AddNewMode = AddNewMode
        Me.iReadOnly = isReadOnly
        Me.iReadOnlyMsg = isReadOnlyMsg


        Me.Nacist()

        If (iReadOnly = True) Then
            ' The unlock button is turned on only for supervisors.
            If (Core.CurrentConnection.mdCurrent.User.IsSupervisor) Then
                Me.InfoLabel1.UnlockButton = True
            End If
            Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.ReadOnly
            Me.InfoLabel1.SetInfoText(Me.iReadOnlyMsg, Me.Height)
            Me.CtlCeny1.Enabled = False
            Me.BtnOK.Enabled = False
            Me.BtnRetry.Enabled = False
        Else
            Me.CtlCeny1.Enabled = True
            Me.InfoLabel1.ResetInfoText()
            Me.BtnOK.Enabled = True
            Me.BtnRetry.Enabled = True

        End If

        Loaded = True


    End Sub

    ''' <summary>
    ''' Re-enables exactly the controls that the read-only branch of the constructor disabled,
    ''' leaving the form as the editable branch sets it up.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        Me.CtlCeny1.Enabled = True
        Me.InfoLabel1.ResetInfoText()
        Me.BtnOK.Enabled = True
        Me.BtnRetry.Enabled = True
    End Sub

    Private Sub Nacist()

        Dim myCmd As New SqlCommand
        Dim myRe As SqlDataReader = Nothing

        Try
            ' If no row has this ID, Read returns False and every field, CtlCeny1 included, keeps
            ' its designer state.
            myCmd.CommandText = "SELECT * from NABIDKY_Polozky where ID=" & iID
            myCmd.Connection = Database.Connection
            myRe = myCmd.ExecuteReader
            If myRe.Read Then                                 ' nacteni info o ceny... 
                ' Concatenating with "" turns a DBNull column into an empty string before Trim.
                Me.TxtPolozka.Text = Trim(CStr(myRe("Nazev_2") & ""))
                ' The price control gets the rate passed to the constructor, because iKurz is
                ' overwritten from the row only on the next line.
                Me.CtlCeny1.Nacist(iID, True, iIDMena, iIDMenaCizi, iKurz, AddNewMode, Core.Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDKontakt, -1, TypPolozky.Text)
                iKurz = Database.cSysnum(CStr(myRe("Kurz") & ""))
                Me.TxtPoznamka.Text = Trim(CStr(myRe("Poznamka") & ""))
                ' A new item starts with quantity 1, so the nonzero-quantity check passes unless
                ' the user changes it to 0.
                If AddNewMode = True Then Me.CtlCeny1.Mnozstvi = 1
            End If

        Catch exc As Exception
            HandleErr(exc, System.Reflection.MethodBase.GetCurrentMethod)


        Finally
            ' Runs on success and on failure, closing both the reader and the command.
            Database.Close(myRe, myCmd)

        End Try

    End Sub

    Private Sub Ulozit()

        Dim myCmd As New SqlCommand

        Try

            ' ID_Produkt is always written as -1, and ID_Typ uses the same TypPolozky.Text value
            ' that was passed to CtlCeny1 when loading; only the note goes in as a parameter.
            myCmd.CommandText = "UPDATE    NABIDKY_Polozky SET " & _
                                "             ID_Nabidka=" & Me.iIDNabidka & "," & _
                                "                    ID_Produkt=-1," & _
                                "                    Nazev_2='" & Database.CorrectSQLString(Me.TxtPolozka.Text, 80) & "'," & _
                                "                    Kurz=" & Database.cSQLnum(Me.iKurz) & "," & _
                                "                    Poznamka=@Poznamka ," & _
                                "                    ID_Typ=" & CStr(TypPolozky.Text) & _
                                " WHERE      ID=" & iID
            myCmd.Parameters.AddWithValue("@Poznamka", Me.TxtPoznamka.Text)
            myCmd.Connection = Database.Connection
            myCmd.ExecuteNonQuery()

            ' Prices are saved only after the row update has run; an exception in the UPDATE skips
            ' this call and goes to HandleErr.
            Me.CtlCeny1.Ulozit(Me.iID, False, 0)

        Catch exc As Exception
            HandleErr(exc, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            Database.Close(myCmd)

        End Try

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        ' Sets the same OK result as BtnOK, so the closing handler validates and saves in the same
        ' way.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' With Cancel, the closing handler skips saving and deletes the item only in add mode.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks text, then quantity, then price, stopping at the first failure with a message and
    ''' False; text made only of spaces counts as empty because of Trim.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If Trim(Me.TxtPolozka.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vyplněn text položky.", MsgBoxStyle.Information, Nothing, "")
            Me.TxtPolozka.Focus()
            Return False

        ElseIf Me.CtlCeny1.Mnozstvi = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Množství nesmí být rovno 0.", MsgBoxStyle.Information, Nothing, "")
            Me.CtlCeny1.nmeMnozstvi.Focus()
            Return False

        ElseIf Me.CtlCeny1.CenaMO = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Cena nesmí být rovna 0.", MsgBoxStyle.Information, Nothing, "")
            Return False

        Else
            Return True

        End If


    End Function

    Private Sub DeleteOnCancelNew()

        Core.NETCore.Nabidky.Odberatele.Nabidka.DeleteItemConcept(iID)

    End Sub

    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() = True Then
                Ulozit()
            Else
                ' Cancelling the close keeps the dialog open with the user's input so it can be
                ' corrected.
                e.Cancel = True
            End If
        Else
            'pokud uživatel dal storno a byla přidávána nová položka, je třeba jí z konceptu odstranit (protože se do konceptu uložila)
            If (Me.AddNewMode = True) Then
                Me.DeleteOnCancelNew()
            End If
        End If

    End Sub
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Puts the cursor in the item text each time the form is activated; any exception from
            ' Focus is ignored.
            TxtPolozka.Focus()
        Catch exc As Exception

        End Try
    End Sub

End Class
End Namespace
