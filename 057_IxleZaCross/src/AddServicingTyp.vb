' Lets the user choose between opening AddServicing_Vlastni or AddServicing_OEM to add a record
' for the part in iIDDil. Each button sets up the chosen child dialog, shows it modally and
' returns its outcome as this form's own DialogResult.
Imports Core.NETCore

Public Class AddServicingTyp
    Inherits Ixleza.Controls.IForm
    Public Enum crs_TypKarty
        crs_Vlastni = 1
        crs_Vyrobce = 2
    End Enum

    ''' <summary>
    ''' The caller sets these two fields before showing the form, and both are copied into whichever
    ''' child dialog opens.
    ''' </summary>
    Public iTypDilu As crs_TypKarty
    Public iIDDil As Integer

    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub BtnVlastni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnVlastni.Click
        Dim obj As New AddServicing_Vlastni
        obj.iIDDil = Me.iIDDil
        obj.iTypDilu = Me.iTypDilu
        ' Tag gets a new ID from Database.NewID for CROSS_Rozklady, and all four values are set
        ' before Nacist runs.
        obj.Tag = Database.NewID("CROSS_Rozklady")
        obj.AddNewMode = True
        obj.Nacist()
        ' Only an OK from the child becomes OK here; any other result becomes Cancel.
        If obj.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        obj.Dispose()
        Me.Close()
    End Sub

    Private Sub BtnOem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOem.Click
        Dim obj As New AddServicing_OEM
        obj.iIDDil = Me.iIDDil
        obj.iTypDilu = Me.iTypDilu
        ' This is the same sequence as BtnVlastni_Click, but it opens AddServicing_OEM.
        obj.Tag = Database.NewID("CROSS_Rozklady")
        obj.AddNewMode = True
        obj.Nacist()
        If obj.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
        obj.Dispose()
        Me.Close()
    End Sub
End Class
