' Dialog that replaces text in the Nazev_2 column of chosen SKLAD_Produkty rows. Nacist stores the
' product IDs and enables OK. OK runs Ulozit, which rewrites each row through the current ADO
' connection, then closes the form.
Imports Ixleza.Controls

Public Class dr_Nahradit_Text
    Inherits Ixleza.Controls.IForm
    Private Items As New List(Of Integer)
#Region " Metody "
#Region " Public Metody "
    Public Sub Nacist(ByVal cItems As List(Of Integer))
        Items = cItems
        Set_Tlacitka()
    End Sub
#End Region
#Region " Private Metody "
    Private Sub Ulozit()
        Dim rs As New ADODB.Recordset
        Try
            For Each Item As Integer In Items
                ' Cursor 2 and lock 3 are ADO's dynamic cursor and optimistic locking, which make
                ' the row updatable.
                rs.Open("SELECT * from SKLAD_Produkty WHERE ID=" & Item, Core.CurrentConnection.mdCurrent.ADO, 2, 3)
                If Not rs.EOF Then
                    ' Appending "" turns a Null field into text, so "AB-1" with "-" replaced by
                    ' "/" gives "AB/1".
                    rs.Fields("Nazev_2").Value = Replace(rs.Fields("Nazev_2").Value & "", TxtNajit.Text, TxtNahradit.Text)
                    rs.Update()
                End If
                ' Closing on each pass lets the same recordset reopen for the next ID.
                rs.Close()
            Next
            rs = Nothing
        Catch
            ' One failure stops the loop; rows already updated stay saved.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            If rs.State <> ADODB.ObjectStateEnum.adStateClosed Then
                If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
                rs.Close()
            End If
        End Try
    End Sub
#End Region

#Region " Events "
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        ' The form closes even when saving failed.
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub
    Private Sub Set_Tlacitka()
        BtnOK.Enabled = True
    End Sub
#End Region

#End Region

#Region " Events Form "
    Private Sub dr_DruhyNazev_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            TxtNajit.Focus()
        Catch
        End Try
    End Sub
    Private Sub dr_DruhyNazev_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
        Catch
            TxtNajit.Focus()
        End Try
    End Sub
#End Region

End Class
