' A dialog for editing one contact row in UZIVATELE_Kontakty, keyed by the ID passed to the
' constructor. The constructor stores that ID and loads the row into the controls. OK writes the
' control values back to the same row and closes with OK. Storno closes with Cancel and writes
' nothing.
Imports System.Reflection
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Core.Utils
Namespace Zamestnanci
Public Class frm_Kontakt_Edit
    ''' <summary>
    ''' Row key set once in the constructor; both the load and the save use it.
    ''' </summary>
    Private _ID As Integer
    Public Sub New(ByVal ID As Integer)
        InitializeComponent()
        _ID = ID
        Me.Nacist()
    End Sub

    Public Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim dbReader As SqlDataReader = Nothing

        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "SELECT * FROM UZIVATELE_Kontakty WHERE ID = " & _ID

            dbReader = cmd.ExecuteReader

            If dbReader.Read Then

                ' Fills the type combo and preselects the stored type. Appending "" turns a DB
                ' null into an empty string, so Val yields 0.
                NETCore.Ciselniky.Ciselnik.FillList(31, cboTypKontaktu, 1, Val(dbReader("TypKontaktuID") & ""), False, " ", Core.CoreOld.enums_CntrSortType.None, Core.CoreOld.enums_CntrSortOrder.Ascending)
                TxtKontakt.Text = Trim(dbReader("ObsahKontaktu") & "")
                TxtPoznamka.Text = Trim(dbReader("Popis") & "")
                ' Only a stored value of 1 checks the box; any other value leaves it unchecked.
                If Val(dbReader("Je_Hlavni")) = 1 Then
                    ChkHlavni.CheckState = CheckState.Checked
                Else
                    ChkHlavni.CheckState = CheckState.Unchecked
                End If
            End If

            dbReader.Close()

        Catch ex As Exception
            ' Errors are passed to the handler rather than rethrown, so the constructor still
            ' finishes and shows whatever controls were already filled.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            Database.Close(dbReader, cmd)
        End Try

    End Sub

    Public Sub Ulozit()
        Dim dat As SqlDataAdapter

        dat = New SqlDataAdapter("UPDATE UZIVATELE_Kontakty SET TypKontaktuID = @TypKontaktuID" & _
                                  ", ObsahKontaktu = @ObsahKontaktu, Popis = @Popis, Je_Hlavni = " & _
                                  "@Je_Hlavni, ObsahKontaktu_Unicode = @ObsahKontaktu_Unicode" & _
                                  " WHERE ID = @ID", Core.NETCore.Database.Connection)
        dat.SelectCommand.Parameters.AddWithValue("@TypKontaktuID", CInt(Val(cboTypKontaktu.SelectedItem.DataValue)))
        dat.SelectCommand.Parameters.AddWithValue("@ObsahKontaktu", Trim(TxtKontakt.Text))
        dat.SelectCommand.Parameters.AddWithValue("@Popis", Trim(TxtPoznamka.Text))
        ' Checked converts to 1 and Unchecked to 0, matching the test used when loading.
        dat.SelectCommand.Parameters.AddWithValue("@Je_Hlavni", CInt(ChkHlavni.CheckState))
        ' Saves a normalized copy of the same trimmed text next to the raw value.
        dat.SelectCommand.Parameters.AddWithValue("@ObsahKontaktu_Unicode", UtilsString.Normalize(Trim(TxtKontakt.Text)))
        dat.SelectCommand.Parameters.AddWithValue("@ID", _ID)

        ' No handler here, so a failure propagates to BtnOK_Click before DialogResult is set, and
        ' the dialog stays open.
        dat.SelectCommand.ExecuteNonQuery()

        Database.Close(dat)
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.Ulozit()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
End Namespace
