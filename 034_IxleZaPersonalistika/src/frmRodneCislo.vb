' A dialog for viewing and editing one person's RC1 value in the UZIVATELE table. The constructor
' stores the ID and loads the current value into the text box. OK and Storno only set DialogResult
' and close. The FormClosing handler then validates and saves only for OK, and cancels the close
' if validation fails.
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Imports Core
Imports Ixleza.Controls

Public Class frmRodneCislo

    ''' <summary>
    ''' Stays -1 until the constructor assigns it; both queries build their WHERE clause from it.
    ''' </summary>
    Dim iIDOsoba As Integer = -1

    ''' <summary>
    ''' Konstruktor, uloží prvky do objektu
    ''' </summary>
    ''' <param name="IDOsoba">ID zaměstnance</param>
    Public Sub New(ByVal IDOsoba As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDOsoba = IDOsoba

        Call Nacist()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' kontrola zadaných hodnot ve formuláři
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ' Length is counted after trimming, so " 12345 " counts as 5 characters and is rejected.
        If (Len(Trim(tRodneCislo1.Text)) < 6) Then
            UI.MsgboxTranslated("Rodné číslo nebo jiné identifikační číslo musí mít nejméně 6 znaků.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If
        Return True
    End Function

    Private Sub frmRodneCislo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If ValidateForm() Then
                    Call Ulozit()
                Else
                    ' Keeps the dialog open so the value can be corrected; a close with any other
                    ' result skips validation and saving.
                    e.Cancel = True
                End If
        End Select
    End Sub

    Private Sub Nacist()
        Dim xCmd As New SqlClient.SqlCommand("SELECT RC1 FROM UZIVATELE WHERE ID=" & iIDOsoba, NETCore.Database.Connection)
        Dim xReader As SqlClient.SqlDataReader = xCmd.ExecuteReader

        If xReader.Read Then
            ' Appending "" turns a database null into an empty string; if no row matches, the box
            ' keeps its initial text.
            tRodneCislo1.Text = Trim(xReader("RC1") & "")
        End If

        NETCore.Database.Close(xReader, xCmd)
    End Sub

    Private Sub Ulozit()
        Dim xCmd As New SqlClient.SqlCommand("UPDATE UZIVATELE SET RC1=@RC1 WHERE ID=" & iIDOsoba, NETCore.Database.Connection)
        xCmd.Parameters.AddWithValue("@RC1", Trim(tRodneCislo1.Text))
        xCmd.ExecuteNonQuery()

        NETCore.Database.Close(xCmd)
    End Sub

End Class
