' Edits one MAJETEK_Prideleni row, which ties the asset in iIDMajetek to a person, with from and
' to dates, a returned flag and date, and a note. The constructor stores the IDs and the mode,
' then Nacist copies the row into the controls. Saving happens in the Closing handler rather than
' in the buttons: OK validates the form and then runs an UPDATE. Any other close in add-new mode
' deletes the row, so a new record only survives if it is confirmed.
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.Users

Public Class FrmPrideleni
    Inherits IForm

#Region "Deklarace"

    ''' <summary>
    ''' Key of the edited row, used in the WHERE clause of every SELECT, UPDATE and DELETE here.
    ''' </summary>
    Private iIDPrideleni As Integer = -1
    Private iIDMajetek As Integer = -1
    ''' <summary>
    ''' True when the row was inserted just before the dialog opened. The start date is then reset
    ''' to now, and the row is deleted unless the dialog closes with OK.
    ''' </summary>
    Private AddNewMode As Boolean = False

#End Region

#Region "Init form"

    ''' <summary>
    ''' The fields must be set before Nacist, because its query and add-new check read them.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDMajetek As Integer, ByVal AddNewMode As Boolean)
        InitializeComponent()

        iIDMajetek = IDMajetek
        iIDPrideleni = ID
        Me.AddNewMode = AddNewMode
        Nacist()
    End Sub

#End Region

#Region "Metody"
    Public Sub Nacist()
        ' If no row matches the ID, the controls keep their designer values and only SetTlacitka
        ' runs.
        Dim Cmd As New SqlCommand("SELECT * from MAJETEK_Prideleni WHERE ID=" & iIDPrideleni, Database.Connection)
        Dim Dr As SqlDataReader = Cmd.ExecuteReader
        Try
        If Dr.Read Then
            ' Appending "" makes a null ID_Osoba become Val("") = 0 instead of throwing.
            Users.UI.FillListOfUsers(CboOsoba, CInt(Val(Dr("ID_Osoba") & "")), Users.Enums.UserTypes.All, False, False, False)
            DT_Od.Value = Dr("DatumOd")
            DT_Do.Value = Dr("DatumDo")
            ' Only a value of exactly 1 ticks the box; null or any other number leaves it clear.
            If Val(Dr("Vraceno") & "") = 1 Then
                ChkVraceno.Checked = True
            Else
                ChkVraceno.Checked = False
            End If

            DT_Vraceno.Value = Dr("DatumVraceno")
            CboOsoba.Text = Trim(Dr("Osoba") & "")
            TxtPoznamka.Text = Trim(Dr("Poznamka") & "")

            If AddNewMode Then
                DT_Od.Value = Now
            End If

        End If
        Finally
            ' The reader and command reach Database.Close even if reading a column throws.
            Database.Close(Dr, Cmd)
        End Try
        ' Syncs the returned-date picker with the loaded checkbox; if the box is clear, the loaded
        ' return date is wiped.
        SetTlacitka()
    End Sub

    Private Sub Ulozit()
        Dim Cmd As New SqlCommand("UPDATE MAJETEK_Prideleni SET ID_Majetek=" & iIDMajetek & ", " & _
                                  "DatumOd=" & Database.cSQLDat(DT_Od.Value) & ", " & _
                                  "DatumDo=" & Database.cSQLDat(DT_Do.Value) & ", " & _
                                  "Vraceno=" & IIf(ChkVraceno.Checked, 1, 0) & ", " & _
                                  "DatumVraceno=@DatumVraceno, " & _
                                  "Osoba=@Osoba, " & _
                                  "Poznamka=@Poznamka, " & _
                                  "ID_Osoba=@ID_Osoba" & _
                                  " WHERE ID=" & iIDPrideleni, Database.Connection)
        ' An empty picker is sent as DBNull, so DatumVraceno is stored as null.
        Cmd.Parameters.AddWithValue("@DatumVraceno", If(DT_Vraceno.Value, CObj(DBNull.Value)))
        Cmd.Parameters.AddWithValue("@Osoba", CboOsoba.Text & "")
        Cmd.Parameters.AddWithValue("@Poznamka", TxtPoznamka.Text & "")
        ' A name typed without choosing a list item gives no SelectedItem, so -1 is stored.
        Cmd.Parameters.AddWithValue("@ID_Osoba", If(CboOsoba.SelectedItem Is Nothing, -1, CboOsoba.SelectedItem.DataValue))
        Cmd.ExecuteNonQuery()
        Database.Close(Cmd)
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Function ValidateForm() As Boolean
        ' Only the person text and the start date are required; the end date is not checked.
        If Trim(CboOsoba.Text & "") = "" Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(171), MsgBoxStyle.OkOnly, Nothing, "")
            CboOsoba.Focus()
            Return False
        End If
        If DT_Od.Value Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(172), MsgBoxStyle.OkOnly, Nothing, "")
            DT_Od.Focus()
            Return False
        End If
        Return True
    End Function
    Private Sub DeleteOnCancelNew()
        Dim Cmd As New SqlCommand("DELETE FROM MAJETEK_Prideleni WHERE ID=" & iIDPrideleni, Database.Connection)
        Cmd.ExecuteNonQuery()
        Database.Close(Cmd)
    End Sub
#End Region

    Private Sub FrmPrideleni_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Select Case MyBase.DialogResult
            Case DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                Else
                    ' Resetting DialogResult together with e.Cancel keeps the dialog open so the
                    ' user can correct the input.
                    MyBase.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            ' Covers Storno and closing from the title bar alike.
            Case Else
                'pokud pridavam, vse smazat
                If AddNewMode Then DeleteOnCancelNew()

        End Select

    End Sub

    Private Sub ChkVraceno_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChkVraceno.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub SetTlacitka()
        If ChkVraceno.Checked Then
            DT_Vraceno.Enabled = True
        Else
            DT_Vraceno.Enabled = False
            ' Clearing the value here is what makes an unticked save write a null return date.
            DT_Vraceno.Value = Nothing
        End If
    End Sub
End Class
