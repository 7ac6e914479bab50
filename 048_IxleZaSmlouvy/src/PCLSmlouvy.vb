' Creates or opens Smlouva records and their items by building the matching form and showing it
' with one shared placement rule. Add reserves a new ID first and returns it, while OpenItem looks
' up the parent Smlouva and its partner before building the item form. If the current user's
' setting asks for it, the form is docked in the main window. Otherwise it is owned by the active
' form, or it is shown as a standalone dialog when no form is active.
Imports Core
Imports Core.NETCore
Imports System.Data.SqlClient

Public Class PCLSmlouvy
    Implements Core.NETCore.Doklady.Ostatni.IxlezaInterface_Smlouvy

    ''' <summary>
    ''' Each access returns a fresh instance, so callers share no state through it.
    ''' </summary>
    Public Shared ReadOnly Property GetNew() As PCLSmlouvy
        Get
            Return New PCLSmlouvy
        End Get
    End Property

    Public Function Add() As Integer Implements Core.NETCore.Doklady.Ostatni.IxlezaInterface_Smlouvy.Add
        ' The ID is reserved before the form exists and is returned without checking what happens
        ' in the form.
        Dim IDSmlouva As Integer = Database.NewID("SMLOUVY")
        ' Open passes False to the same constructor for an existing record.
        Dim FrmSmlouva As New FrmSmlouva(IDSmlouva, True)
        If Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
            '' Pokud chcete otevirat formulář uvnitr hlavního okna 
            UserInterface.MainForm.GetNew().AddForm(FrmSmlouva)
        Else
            ' An owned form matches its owner's modality: a modal owner gets ShowDialog, a
            ' modeless owner gets Show.
            If Not Form.ActiveForm Is Nothing Then
                If Form.ActiveForm.Modal Then
                    FrmSmlouva.ShowDialog(Form.ActiveForm)
                Else
                    FrmSmlouva.Show(Form.ActiveForm)
                End If
            Else
                ' With no active form, Add returns only after this dialog closes.
                FrmSmlouva.ShowDialog()
            End If
        End If
        Return IDSmlouva
    End Function

    Public Sub Open(ByVal ID As Integer) Implements Core.NETCore.Doklady.Ostatni.IxlezaInterface_Smlouvy.Open
        Dim opener As New FrmSmlouva(ID, False)
        If Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
            '' Pokud chcete otevirat formulář uvnitr hlavního okna 
            UserInterface.MainForm.GetNew().AddForm(opener)
        Else
            If Not Form.ActiveForm Is Nothing Then
                If Form.ActiveForm.Modal Then
                    opener.ShowDialog(Form.ActiveForm)
                Else
                    opener.Show(Form.ActiveForm)
                End If
            Else
                opener.ShowDialog()
            End If
        End If
    End Sub

    Public Sub OpenItem(ByVal ID As Integer) Implements Core.NETCore.Doklady.Ostatni.IxlezaInterface_Smlouvy.OpenItem
        Dim IDSmlouva As Integer
        Dim IDPartner As Integer
        IDSmlouva = Doklady.Ostatni.Smlouva.IDSmlouva(ID)
        ' This lookup needs the IDSmlouva found on the line above, so the two lookups must run in
        ' this order.
        IDPartner = Doklady.Ostatni.Smlouva.IDPartner(IDSmlouva)
        Dim opener As New AddSmlouvaPolozka(ID, IDSmlouva, IDPartner, False)

        If Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
            '' Pokud chcete otevirat formulář uvnitr hlavního okna 
            UserInterface.MainForm.GetNew().AddForm(opener)
        Else
            If Not Form.ActiveForm Is Nothing Then
                If Form.ActiveForm.Modal Then
                    opener.ShowDialog(Form.ActiveForm)
                Else
                    opener.Show(Form.ActiveForm)
                End If
            Else
                opener.ShowDialog()
            End If
        End If
    End Sub
End Class
