' Exposes the bank-statement item entry points (add, open, import and a partner's
' payables/receivables view), each by building a form and showing it. Add, Open and
' Show_ZavazkyPohledavky share one display rule: if the per-user setting asks for it, the form is
' docked into the main window; otherwise it is owned by the active form, modal when that form is
' itself modal, or a standalone modal dialog when no form is active. Import instead prepares its
' form explicitly and hands it to FormManager. The class has no fields, so no state carries
' between calls.
Imports Ixleza.Controls
Imports Core.nControls
Imports Core.Setting.Structures
Imports Core.Settings
Imports Core.Settings.User
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Import
Imports Core.NETCore.Language

Public Class PCLBankovniDoklady
    Implements Core.NETCore.Banka.IxlezaInterface_BankovniDoklad

    ''' <summary>
    ''' Builds a new instance on every read; since the class holds no state, any instance behaves
    ''' the same.
    ''' </summary>
    Public Shared ReadOnly Property GetInterface As PCLBankovniDoklady
        Get
            Return New PCLBankovniDoklady
        End Get
    End Property

    Public Function Add() As Integer Implements Core.NETCore.Banka.IxlezaInterface_BankovniDoklad.Add

        ' The ID is taken before the form exists and is what Add returns; in the docked and
        ' non-modal branches Add returns it without waiting for the form to close.
        Dim ID As Integer = Core.NETCore.Database.NewID("BANKA_Vypisy_Polozky")
        Dim RetValue As Integer = ID

        'vytvoření a zobrazení formuláře
        Dim ipform As New FrmPlatba(ID, True)

        ' Docking is decided per user ID; when it is off, the owner's modality picks the call, so
        ' a modal owner gets a modal child and a non-modal owner gets a non-blocking owned window.
        If WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
            Core.NETCore.UserInterface.MainForm.GetNew.AddForm(ipform)
        Else
            If Not Form.ActiveForm Is Nothing Then
                If Form.ActiveForm.Modal Then
                    ipform.ShowDialog(Form.ActiveForm)
                Else
                    ipform.Show(Form.ActiveForm)
                End If
            Else
                ' With no active form there is no owner, so the form opens as an unowned modal
                ' dialog and Add returns only after it closes.
                ipform.ShowDialog()
            End If
        End If

        Return RetValue

    End Function

    ''' <summary>
    ''' Opens an existing item by ID under the same display rule as Add; nothing is returned, so the
    ''' caller cannot tell when the form is closed.
    ''' </summary>
    Public Sub Open(ByVal ID As Integer) Implements Core.NETCore.Banka.IxlezaInterface_BankovniDoklad.Open
        Dim ipFrm As New FrmPlatba(ID, False) 'vyvoření formuláře

        'zobrazení standardním způsobem
        If WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
            Core.NETCore.UserInterface.MainForm.GetNew.AddForm(ipFrm)
        Else
            If Not Form.ActiveForm Is Nothing Then
                If Form.ActiveForm.Modal Then
                    ipFrm.ShowDialog(Form.ActiveForm)
                Else
                    ipFrm.Show(Form.ActiveForm)
                End If
            Else
                ipFrm.ShowDialog()
            End If
        End If

    End Sub

    Public Sub Import() Implements Core.NETCore.Banka.IxlezaInterface_BankovniDoklad.Import

        Dim frm As Form = New FrmImport 'vytvoření formuláře
        ' The cast is needed because frm is typed as Form; nacist runs before FormManager.Show, so
        ' the form is prepared before it appears.
        CType(frm, FrmImport).nacist() 'volat load
        FormManager.Show(frm, Me) 'zobrazit

    End Sub

    ''' <summary>
    ''' Displays the payables/receivables form for IDPartner under the same docked/owned/modal rule
    ''' as Add and Open.
    ''' </summary>
    Public Sub Show_ZavazkyPohledavky(ByVal IDPartner As Integer) Implements Core.NETCore.Banka.IxlezaInterface_BankovniDoklad.Show_ZavazkyPohledavky

        'formulář zobrazující závazky a pohledávky daného dodavatele/odběratele
        Dim frmPoh As New frmPohledavky(IDPartner)

        'zobrazení standardním způsobem
        If WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) Then
            Core.NETCore.UserInterface.MainForm.GetNew.AddForm(frmPoh)
        Else
            If Not Form.ActiveForm Is Nothing Then
                If Form.ActiveForm.Modal Then
                    frmPoh.ShowDialog(Form.ActiveForm)
                Else
                    frmPoh.Show(Form.ActiveForm)
                End If
            Else
                frmPoh.ShowDialog()
            End If
        End If

    End Sub

End Class
