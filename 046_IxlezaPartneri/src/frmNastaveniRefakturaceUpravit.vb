''' <summary>
''' Dialog for viewing and editing one partner–supplier rebilling setting: whether it is on and what
''' percentage applies. The constructor stores both IDs and immediately loads any existing row into
''' the checkbox and numeric field. OK sets the dialog result and closes the form. The closing
''' handler saves only when that result is OK. Saving replaces the stored row rather than updating
''' it in place.
''' </summary>
Public Class frmNastaveniRefakturaceUpravit

    Dim iAddNewMode As Boolean = False
    Dim iIDPartner As Integer = -1
    Dim iIDDodavatel As Integer = -1

    Public Sub New(IDPartner As Integer, IDDodavatel As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.iIDPartner = IDPartner
        Me.iIDDodavatel = IDDodavatel
        ' Runs after InitializeComponent so the controls exist before the database values are
        ' written into them.
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        Dim reader As SqlClient.SqlDataReader = Nothing
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT * FROM SYSTEM_Kontakty_Refakturace where ID_Partner=" & iIDPartner & " AND ID_Dodavatel=" & iIDDodavatel
            reader = cmd.ExecuteReader()

            ' Only the first matching row is read. With no row, the checkbox and percentage keep
            ' their designer defaults.
            If reader.Read = True Then
                chkRefakturace.Checked = True
                ' Appending an empty string turns the column value into a string before cSysnum
                ' converts it.
                nmRefakturaceProcenta.Value = Core.NETCore.Database.cSysnum(reader.Item("Procenta") & "")
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(reader, cmd)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            ' Deleting first and then inserting only when the box is checked leaves this form's
            ' pair with either one active row or none.
            cmd.CommandText = "DELETE SYSTEM_Kontakty_Refakturace where ID_Partner=" & iIDPartner & " AND ID_Dodavatel=" & iIDDodavatel
            cmd.ExecuteNonQuery()
            If chkRefakturace.Checked = True Then
                cmd.CommandText = "INSERT INTO SYSTEM_Kontakty_Refakturace (ID_Partner,ID_Dodavatel,Aktivni,Procenta) SELECT " & iIDPartner & ", " & iIDDodavatel & ", 1 , " & Core.NETCore.Database.cSQLnum(CDbl(nmRefakturaceProcenta.Value))
                cmd.ExecuteNonQuery()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub frmNastaveniRefakturaceUpravit_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Any result other than OK closes the form without saving.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            Ulozit()
        End If
    End Sub

End Class
