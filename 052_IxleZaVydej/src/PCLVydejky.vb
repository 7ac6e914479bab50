' Supplies the issue-slip operations for the shared document interface. Add has the user pick a
' partner, creates a material issue slip for that partner in the session's warehouse, and opens
' it; Open shows an existing slip. Both use the same display rule: inside the main window when the
' user's setting asks for it, otherwise modal or modeless according to the active form. The class
' also opens the fast stock-removal dialog and the credit-note wizard.
Imports Core.CurrentConnection
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Doklady.Vydane.Enums
Imports Ixleza.Controls
Imports Core.NETCore.Partneri
Imports Core.NETCore.Warehouse
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface


Public Class PCLVydejky
    Inherits IxlezaInterface_Vydejky


    ''' <summary>
    ''' Each access creates a new instance; no state is shared between callers.
    ''' </summary>
    Public Shared ReadOnly Property GetNew As PCLVydejky
        Get
            Return New PCLVydejky
        End Get
    End Property

    Public Overrides Function Add() As Int32
        Dim frm As Vydejka
        Dim id_partner As Int32
        Dim IDVydejka As Int32

        ' The picker returns an ID below 1 when the user picks nothing, and Add then returns -1
        ' without creating a document.
        id_partner = NETCore.Partneri.Partner.GetNew.List("", NETCore.Partneri.Enums.StavKarty.Both, NETCore.Partneri.Enums.PravniForma.OSVC_i_FO, Core.Enums.MetodaHledani.ANYWHERE, NETCore.Partneri.Enums.RozsahHledani.Vse, False)

        If id_partner < 1 Then Return -1

        IDVydejka = Core.NETCore.Database.NewID("DOKLADY_Prijemky")
        ' The picked partner is passed for both partner arguments, and the warehouse is taken from
        ' the current session.
        IDVydejka = Warehouse.Vydejka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, id_partner, id_partner, Warehouse.Enums.DruhVydeje.VydejkaMaterial, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False, -1, New Warehouse.Vydejka.CreateOptions)
        ' Only opening the form is inside the Try; exceptions from the picker or from Create reach
        ' the caller.
        Try
            frm = New Vydejka(IDVydejka, False)
            ' If an active form is modal, the slip is shown modally over it; a non-modal active
            ' form becomes the owner of a modeless slip; with no active form the slip is shown
            ' modally.
            If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
                MainForm.GetNew.AddForm(frm)
            Else
                If Form.ActiveForm IsNot Nothing Then
                    If Form.ActiveForm.Modal Then
                        frm.ShowDialog(Form.ActiveForm)
                    Else
                        frm.Show(Form.ActiveForm)
                    End If
                Else
                    frm.ShowDialog()
                End If
            End If
            ' When the slip is shown modeless or embedded, this returns while the slip is still
            ' open.
            Return IDVydejka
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return -1
        End Try
    End Function

    Public Overrides Sub Open(ByVal ID As Integer)
        Try
            Dim frm As Vydejka
            frm = New Vydejka(ID, False)
            If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
                MainForm.GetNew.AddForm(frm)
            Else
                If Form.ActiveForm IsNot Nothing Then
                    If Form.ActiveForm.Modal Then
                        frm.ShowDialog(Form.ActiveForm)
                    Else
                        frm.Show(Form.ActiveForm)
                    End If
                Else
                    frm.ShowDialog()
                End If
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Overrides Function FastInventaryRemove(IDProdukt As Int32) As Boolean
        Dim frm As New frmFastRemove(IDProdukt)
        ' Returns True only when the dialog closes with OK; any other result, such as closing the
        ' window, gives False.
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Overrides Sub UI_ShowCreditNoteWizard()
        Dim frm As frmFakturace_Dobropisy
        frm = New frmFakturace_Dobropisy
        ' FormManager shows the wizard, with this object passed in as the owner argument.
        FormManager.Show(frm, Me)
    End Sub

End Class
