''' <summary>
''' A dialog for editing the actual counted quantity of one inventory item, identified by the
''' numeric ID held in the form's Tag. Nacist reads the row from INVENTURA_Polozky into the labels
''' and quantity box. As the quantity is typed, the difference label is recalculated live. OK runs
''' Ulozit, which writes the quantity and the recomputed difference back to the same row. Both
''' methods find the row through Val(Me.Tag), so Tag must be set before either runs; if no row
''' matches, they do nothing.
''' </summary>
Public Class EditPolozka
    Inherits Ixleza.Controls.IForm

    Public Sub Nacist()
        ' Načtení aktuální položky
        Try
            Dim rs As ADODB.Recordset = New ADODB.Recordset
            rs.Open("SELECT * from INVENTURA_Polozky where ID=" & Val(Me.Tag), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF = False Then
                ' Appending "" turns a DBNull field into an empty string, so Val yields 0 instead
                ' of throwing.
                LblSkladCislo.Text = Core.NETCore.Produkty.Produkt.KodProduktu(CInt(Val(rs.Fields("ID_Podprodukt").Value & "")))
                LblNazev.Text = Core.NETCore.Produkty.Skupina.Nazev(CInt(Val(rs.Fields("ID_Produkt").Value & "")))
                Lbl_MJ_Skladem.Text = Core.NETCore.Database.cSysnum(rs.Fields("Mnozstvi_Sklad").Value & "")
                Nm_mnozstvi.Text = Core.NETCore.Database.cSysnum(rs.Fields("Mnozstvi_Skutecne").Value & "")
                Lbl_MJ_Rozdil.Text = Core.NETCore.Database.cSysnum(rs.Fields("Rozdil").Value & "")
            End If
            rs.Close()
            rs = Nothing
        Catch ex As Exception
            ' Any load error is only shown; the controls keep whatever values they already had.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Public Sub Ulozit()
        Dim rs As ADODB.Recordset = New ADODB.Recordset
        Try
            rs.Open("SELECT * from INVENTURA_Polozky where ID=" & Val(Me.Tag), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF = False Then
                rs.Fields("Mnozstvi_Skutecne").Value = Core.NETCore.Database.cSysnum(Nm_mnozstvi.Text)
                ' Stock comes back from the label Nacist filled, so the difference is actual minus
                ' stock: for example, 12 counted against 10 in stock stores 2.
                rs.Fields("Rozdil").Value = Core.NETCore.Database.cSysnum(Nm_mnozstvi.Text) - Core.NETCore.Database.cSysnum(Lbl_MJ_Skladem.Text)
                rs.Update()
            End If
        Finally
            If rs.State = ADODB.ObjectStateEnum.adStateOpen Then
                ' If Update threw, the pending edit is cancelled so that Close can release the
                ' record cleanly before the exception reaches the caller.
                If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
                rs.Close()
            End If
            rs = Nothing
        End Try
    End Sub

    Private Sub EditPolozka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Selecting the text means the first keystroke replaces the loaded quantity.
            Nm_mnozstvi.SelectAll()
            Nm_mnozstvi.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub EditPolozka_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            Nm_mnozstvi.SelectAll()
            Nm_mnozstvi.Focus()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Nm_mnozstvi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Nm_mnozstvi.TextChanged
        Try
            ' Text that cannot be parsed raises an error, which is ignored, so the label keeps its
            ' last difference.
            Lbl_MJ_Rozdil.Text = Core.NETCore.Database.cSysnum(Nm_mnozstvi.Text) - Core.NETCore.Database.cSysnum(Lbl_MJ_Skladem.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' A failed save shows the error and leaves the dialog open.
        Try
            Ulozit()
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(ex.Message, MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End Try
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
