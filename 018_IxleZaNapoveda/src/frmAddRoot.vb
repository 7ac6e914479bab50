' Edits one SMERNICE row, chosen by the numeric value of the form's Tag. Nacist reads its name,
' code and cancelled flag into the controls and stores Tag as the parent ID. Ulozit reopens the
' same row and writes the controls back, so callers should set Tag and call Nacist before the form
' is shown. If no row matches, both methods do nothing.
Imports ADODB
Imports Infragistics.Win.UltraWinEditors

Public Class frmAddRoot
    Inherits Ixleza.Controls.IForm

    Public AddNewMode As Boolean = False
    Public Sub Nacist()
        Dim rec As ADODB.Recordset
        rec = New ADODB.Recordset

        rec.Open("SELECT * from SMERNICE where ID=" & Val(Tag), Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

        If rec.EOF = False Then
            txtTrida.Text = Trim(rec.Fields("Nazev").Value & "")
            Me.numKodTridy.Value = Val(Trim(rec.Fields("Kod").Value & ""))
            m_ID_Parent = Val(Tag)
            ' Only a stored 1 checks the box; a null becomes "" and then 0, which unchecks it.
            If Val(rec.Fields("Je_Zruseno").Value & "") = 1 Then
                Me.ChkZruseno.Checked = True
            Else
                Me.ChkZruseno.Checked = False
            End If
        End If

        rec.Close()
        rec = Nothing
    End Sub


    ''' <summary>
    ''' Stays 0 until Nacist runs, and Ulozit writes it to ID_Parent.
    ''' </summary>
    Dim m_ID_Parent As Integer
    Public Sub Ulozit()
        Dim rec As ADODB.Recordset
        rec = New ADODB.Recordset

        rec.Open("SELECT * from SMERNICE where ID=" & Val(Tag), Core.CurrentConnection.mdCurrent.ADO, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        Try

        If rec.EOF = False Then
            rec.Fields("Nazev").Value = txtTrida.Text
            rec.Fields("Kod").Value = Me.numKodTridy.Value
            rec.Fields("ID_Parent").Value = m_ID_Parent
            rec.Fields("ID_Vrstva").Value = 1

            If Me.ChkZruseno.Checked = True Then
                rec.Fields("Je_Zruseno").Value = 1
            Else
                rec.Fields("Je_Zruseno").Value = 0
            End If
            ' The caller sets AddNewMode, and only then is Datum stamped with the server date.
            If Me.AddNewMode Then
                rec.Fields("Datum").Value = Core.DateTime.ServerDateTime.ServerDate
            End If
            rec.Update()
        End If

        Finally
            ' If Update throws, the pending edit is cancelled so that Close can run.
            If rec.EditMode <> EditModeEnum.adEditNone Then rec.CancelUpdate()
            rec.Close()
            rec = Nothing
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' If saving throws, DialogResult is never set and the form stays open.
        Call Ulozit()
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
