' Edits one bonus-point usage row for a partner, identified by ID. The constructor stores the ID,
' partner and mode, then Nacist loads the row into the controls. The OK button only closes the
' form. FormClosing then validates the input and saves it with Ulozit, and it keeps the dialog
' open if either step fails. Cancelling in add-new mode deletes the row by its ID.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.UI

Public Class frmAddBonusUsing
    Private iIDPartner As Integer
    ''' <summary>
    ''' Add-new mode decides where the user label comes from, whether saving stamps UserID and Date,
    ''' and whether cancelling deletes the row.
    ''' </summary>
    Private iAddNewMode As Boolean = False
    ''' <summary>
    ''' Validation and saving are not done here; FormClosing does them and can cancel the close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New(ByVal ID As Integer, ByVal IDPartner As Integer, ByVal AddNewMode As Boolean)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ID = ID
        Me.iIDPartner = IDPartner
        iAddNewMode = AddNewMode
        ' Nacist must run after the fields are set, because it queries by ID and reads
        ' iAddNewMode.
        Nacist()
    End Sub
    Private Sub Nacist()
        Try
            Dim sSQL As String

            sSQL = "SELECT * FROM SYSTEM_Kontakty_BonusPointsUsing WHERE ID=" & ID

            Dim oCmd As New SqlClient.SqlCommand(sSQL, Database.Connection)
            Dim dr As SqlClient.SqlDataReader = oCmd.ExecuteReader
            ' When no row matches, the controls keep their designer defaults.
            If dr.Read Then
                ' Appending "" turns a DBNull into an empty string before the conversion.
                nmPoints.Value = cSysnum(dr("Points") & "")
                txtPopis.Text = Trim(dr("InfoText") & "")
                If iAddNewMode Then
                    lblUzivatel.Text = CurrentConnection.mdCurrent.User.UserName
                Else
                    ' Val gives 0 for an empty or non-numeric UserID.
                    lblUzivatel.Text = Users.User.JmenoUzivatele(CInt(Val(dr("UserID") & "")), "")
                End If
            End If
            Database.Close(dr, oCmd)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Function Ulozit() As Boolean
        Dim sSQL As String

        Try
            ' Only UPDATE is issued, so nothing changes if no row has this ID. UserID and Date are
            ' set only in add-new mode, so editing keeps the original author and date. ID_Document
            ' is always set to -1.
            sSQL = "UPDATE     SYSTEM_Kontakty_BonusPointsUsing " & _
                   "SET        Points=" & Database.cSQLnum(nmPoints.Value) & " , " & _
                   "           InfoText='" & Database.CorrectSQLString(txtPopis.Text, 150) & "', " & _
                   "           " & IIf(iAddNewMode, "UserID=" & CurrentConnection.mdCurrent.User.ID & ", ", "") & " " & _
                   "           " & IIf(iAddNewMode, "Date=GetDate(), ", "") & " " & _
                   "           ID_Partner =" & iIDPartner & ",  " & _
                   "           ID_Document =-1 " & _
                   "WHERE      ID=" & ID

            Dim oCmd As New System.Data.SqlClient.SqlCommand(sSQL, Database.Connection)
            oCmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' Returning False makes FormClosing cancel the close.
            Return False
        End Try
    End Function
    Private Function ValidateForm() As Boolean
        ' Only a value of exactly zero is rejected here.
        If nmPoints.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Nejsou zadány čerpané body.", MsgBoxStyle.Information, Nothing, "")
            nmPoints.Focus()
            nmPoints.SelectAll()
            Return False
        End If
        ' A description made only of whitespace counts as empty.
        If Trim(txtPopis.Text).Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není zadán popis.", MsgBoxStyle.Information, Nothing, "")
            txtPopis.Focus()
            Return False
        End If
        Return True
    End Function

    Private Sub frmAddBonusUsing_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Every close other than OK, including Storno and the window's close box, goes to the Else
        ' branch.
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                ' Keeps the dialog open when the save did not succeed.
                If Not Ulozit() Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            'Dialog probably returns cancel so point entries are not needed
            If iAddNewMode Then
                NETCore.BonusSystem.BonusPoints.RemoveUsedPointsByID(ID)
            End If
        End If
    End Sub
End Class
