' Implements the inherited interface for a second kind of order record by showing WinForms
' dialogs. Add creates the record in the database before any form appears and then opens
' Objednavka_Odberatel on it. Open shows an existing record by the same display rules. Those rules
' are: inside the main window when the user setting asks for it; otherwise as a dialog over an
' active modal form, owned by a non-modal active form, or as a standalone dialog. The remaining
' subs each show one modal form and pass exceptions to ErrorHandler.
Imports IxleZa.Controls


Public Class PCLObjednavkyOdberatele
    Inherits Core.NETCore.Objednavky.Odberatele.IxlezaInterface_Objednavky

    ''' <summary>
    ''' Set only while UIShowEshopOrderDialog is running its dialog. Because GetInterface returns a
    ''' new instance each time, the guard covers only calls on the same instance.
    ''' </summary>
    Private OrderInfoForm As frmEshopOrdersInfo



    Public Shared Shadows ReadOnly Property GetInterface() As PCLObjednavkyOdberatele
        Get
            Return New PCLObjednavkyOdberatele
        End Get
    End Property


    Public Overloads Overrides Function Add() As Integer
        ' -1 is below 1, so the user is always asked to pick a partner.
        Return Add(-1)
    End Function

    Public Overloads Overrides Function Add(IDPartner As Integer) As Integer
        Try
            If IDPartner < 1 Then
                IDPartner = Core.NETCore.Partneri.Partner.GetNew.List()
            End If
            ' If the partner list also yields an ID below 1, nothing is created and the method
            ' returns -1.
            If IDPartner < 1 Then Return -1

            Dim IDObjednavka As Integer = -1
            ' When JeProvozovna is true, the record is created for IDSidla of the partner, with
            ' the partner itself and its IDDopravniSluzba as of Now() as extra arguments.
            If Not Core.NETCore.Partneri.Partner.JeProvozovna(IDPartner) Then
                IDObjednavka = Core.NETCore.Objednavky.Odberatele.Objednavka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDPartner)
            Else
                IDObjednavka = Core.NETCore.Objednavky.Odberatele.Objednavka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Partneri.Partner.IDSidla(IDPartner), IDPartner, Core.NETCore.Partneri.Partner.IDDopravniSluzba(IDPartner, Now()))
            End If

            ' The return value is set before any form is shown, so the caller still receives the
            ' new ID if displaying the form throws.
            Add = IDObjednavka

            ' The True flag here differs from Open, which passes False for an existing record.
            Dim frm As New Objednavka_Odberatel(IDObjednavka, True)
            If (Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna()) Then

                Core.NETCore.UserInterface.MainForm.GetNew.AddForm(frm)
            Else
                If (Form.ActiveForm IsNot Nothing) Then
                    ' An active modal form must own the new dialog, or the new form could not take
                    ' input. Only the ShowDialog paths dispose the form here, because Show returns
                    ' at once while the form is still open.
                    If (Form.ActiveForm.Modal) Then
                        frm.ShowDialog(Form.ActiveForm)
                        frm.Dispose()
                    Else
                        frm.Show(Form.ActiveForm)
                    End If
                Else
                    frm.ShowDialog()
                    frm.Dispose()
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function


    Public Overrides Function Open(ID As Integer) As Boolean
        Try

            Dim frm As New Objednavka_Odberatel(ID, False)
            If (Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna()) Then
                Core.NETCore.UserInterface.MainForm.GetNew.AddForm(frm)
            Else
                If (Form.ActiveForm IsNot Nothing) Then
                    If (Form.ActiveForm.Modal) Then
                        frm.ShowDialog(Form.ActiveForm)
                        frm.Dispose()
                    Else
                        frm.Show(Form.ActiveForm)
                    End If
                Else
                    frm.ShowDialog()
                    frm.Dispose()
                End If
            End If
            ' True means the form was shown without an exception. It does not reflect what the
            ' user did in it.
            Open = True
        Catch ex As Exception
            Open = False
        End Try
    End Function


    Public Overrides Sub UIShowOrderRealization(IDPartner As Integer)
        Try
            ' The form is shown modally and disposed after it closes; any exception goes to
            ' ErrorHandler instead of the caller.
            Dim frm As New FrmVydejObjednavek(IDPartner)
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    Public Overrides Sub UIShowProformaDLDialog(ID As Integer)
        Try
            Dim frm As New Tisk_ProformaDL(ID)
            frm.ShowDialog()
            frm.Dispose()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' zobrazni informacni dialog při přijetí nové objednavky v e-shopu
    ''' </summary>
    Public Overrides Sub UIShowEshopOrderDialog()
        ' Returns at once if this instance's dialog is already visible, so repeated notifications
        ' do not stack dialogs.
        If OrderInfoForm IsNot Nothing AndAlso OrderInfoForm.Visible Then Exit Sub

        OrderInfoForm = New frmEshopOrdersInfo()
        OrderInfoForm.ShowDialog()
        OrderInfoForm.Dispose()
        OrderInfoForm = Nothing
    End Sub

End Class
