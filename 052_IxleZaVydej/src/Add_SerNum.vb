' A dialog that loads one serial-number row by ID into a text box and, when closed with OK, writes
' the trimmed text back to that row. The constructor reads the row. The closing handler saves only
' for an OK result and cancels the close unless Ulozit succeeded. bUlozeno carries that outcome
' from Ulozit to the handler.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Public Class Add_SerNum
    Inherits Ixleza.Controls.IForm
    Private iID As Integer = -1
    ''' <summary>
    ''' Written only by Ulozit and read by the closing handler.
    ''' </summary>
    Private bUlozeno As Boolean = False

    Sub New(ByVal ID As Integer)
        MyBase.New()

        ' Tento hovor je vyžadován Návrhářem.
        InitializeComponent()

        ' Přidat libovolnou inicializaci za volání InitializeComponent().
        iID = ID
        ' Called after InitializeComponent because it fills TxtNazev.
        Call Nacist()
    End Sub

    Private Sub Nacist()
        Dim cmdA As New SqlCommand
        Dim rstA As SqlDataReader = Nothing
        cmdA.Connection = Core.NETCore.Database.Connection
        Try
            cmdA.CommandText = "SELECT * from DOKLADY_Polozky_Sernum where ID=" & iID
            rstA = cmdA.ExecuteReader
            ' With no matching row, the text box keeps whatever text it already had.
            If rstA.Read Then
                ' Appending "" turns a DBNull value into an empty string before Trim.
                Me.TxtNazev.Text = Trim(rstA.Item("Cislo") & "")
            End If
            rstA.Close()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(rstA, cmdA)
        End Try
    End Sub

    Private Sub Ulozit()
        Dim cmdA As New SqlCommand
        ' Reset first, so that an earlier successful save cannot let a later failed one close the
        ' dialog.
        bUlozeno = False
        cmdA.Connection = Core.NETCore.Database.Connection
        Try
            cmdA.CommandText = "UPDATE	DOKLADY_Polozky_Sernum SET Cislo=@Cislo where ID=" & iID
            cmdA.Parameters.AddWithValue("@Cislo", Trim(Me.TxtNazev.Text))
            ' A failure here is reported and the dialog stays open.
            cmdA.ExecuteNonQuery()
            ' Reached only when ExecuteNonQuery did not throw.
            bUlozeno = True
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmdA)
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' The OK result is what makes FormClosing attempt the save.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub On_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            TxtNazev.Focus()
        Catch
        End Try
    End Sub

    Private Sub Add_SerNum_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Select Case DialogResult
            Case DialogResult.OK
                ' If the update throws, bUlozeno stays False, so the next line cancels the close.
                ' A Cancel result skips both lines and closes without writing.
                If ValidateForm() Then Call Ulozit() Else e.Cancel = True
                If Not e.Cancel AndAlso Not bUlozeno Then e.Cancel = True
        End Select
    End Sub

    Private Function ValidateForm() As Boolean
        Return True
    End Function

    Private Sub On_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            TxtNazev.Focus()
        Catch
        End Try
    End Sub
End Class
