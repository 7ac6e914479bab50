' Dialog that writes one secondary name to every product whose ID is passed to Nacist: the caller
' loads the ID list, OK saves the text box value to each row and closes, and Storno closes without
' saving.
Imports System.ComponentModel
Imports Core
Imports IxleZa.Controls


Public Class dr_DruhyNazev
    Dim Items As New List(Of Integer)

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub Nacist(ByVal cItems As List(Of Integer))
        Items = cItems
        Set_Tlacitka()
    End Sub

    Private Sub Ulozit()
        Try
            ' provedeme upravu 
            Dim rsEdit As New ADODB.Recordset

            For Each Item As Integer In Items
                ' Single quotes are doubled so a name like O'Neil becomes O''Neil inside the SQL
                ' literal; each ID gets its own UPDATE statement.
                rsEdit.Open("UPDATE SKLAD_Produkty SET Nazev_2 = '" & Replace(Me.TxtDruhyNazev.Text, "'", "''") & "' WHERE ID=" & CStr(Item), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Next

            rsEdit = Nothing

        Catch
            ' An error leaves the loop, so IDs after the failing one keep their old name.
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Ulozit()
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub
    Private Sub Set_Tlacitka()
        Me.BtnOK.Enabled = True
    End Sub

    Private Sub dr_DruhyNazev_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        Try
            Me.TxtDruhyNazev.Focus()
        Catch

        End Try
    End Sub
    Private Sub dr_DruhyNazev_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.TxtDruhyNazev.Focus()

        Catch
        End Try
    End Sub
End Class
