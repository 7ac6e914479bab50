' Implements the stock-group interface by opening group, reservation, order and
' supplier-reservation windows for a group, partner or supplier ID. Hosting follows one rule
' throughout: under a modal active form the new window becomes a dialog that form owns, under a
' modeless one a modeless window it owns, and with no active form an ownerless dialog. Only Open
' checks the per-user main-window embedding setting, and only ShowUI_RezervaceDodavatel returns
' data taken from its form.
Imports IxleZa.Controls

Public Class PCLSkupiny
    Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Skupina
    ''' <summary>
    ''' Creates a new instance on each access; there is no instance state to share.
    ''' </summary>
    Public Shared ReadOnly Property GetNew As PCLSkupiny
        Get
            Return New PCLSkupiny
        End Get
    End Property
    ''' <summary>
    ''' Fills in IDSklad from the current session, so this overload opens the group in the session's
    ''' context.
    ''' </summary>
    Public Function Open(ByVal ID As Integer) As Boolean Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Skupina.Open
        Return Open(ID, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
    End Function
    Public Function Open(ByVal ID As Integer, ByVal IDSklad As Integer) As Boolean Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Skupina.Open
        Dim frm As New frmSkladovaSkupina(ID, IDSklad)
        If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(Core.CurrentConnection.mdCurrent.User.ID) = True Then
            Core.NETCore.UserInterface.MainForm.GetNew.AddForm(frm)
        ElseIf Form.ActiveForm IsNot Nothing Then
            If Form.ActiveForm.Modal = True Then
                frm.ShowDialog(Form.ActiveForm)
            Else
                frm.Show(Form.ActiveForm)
            End If
        Else
            frm.ShowDialog()
        End If
        ' Always True, whichever hosting branch ran.
        Return True
    End Function

    Public Sub ShowUI_Rezervace(ByVal IDSkupina As Integer) Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Skupina.ShowUI_Rezervace
        ' The group ID occupies the first constructor slot and -1 fills the product and partner
        ' slots, the reverse arrangement of the PCLKarty product variant.
        Dim frm As New Frm_Rezervace(IDSkupina, -1, -1)

        If Form.ActiveForm IsNot Nothing Then
            If Form.ActiveForm.Modal = True Then
                frm.ShowDialog(Form.ActiveForm)
            Else
                frm.Show(Form.ActiveForm)
            End If
        Else
            frm.ShowDialog()
        End If
    End Sub

    Public Sub ShowUI_RezervaceZakaznik(ByVal IDPartner As Integer) Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Skupina.ShowUI_RezervaceZakaznik
        Dim frm As New Frm_Rezervace(-1, -1, IDPartner)

        If Form.ActiveForm IsNot Nothing Then
            If Form.ActiveForm.Modal = True Then
                frm.ShowDialog(Form.ActiveForm)
            Else
                frm.Show(Form.ActiveForm)
            End If
        Else
            frm.ShowDialog()
        End If
    End Sub

    Public Sub ShowUI_Objednavky(ByVal IDSkupina As Integer) Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Skupina.ShowUI_Objednavky
        Dim frm As New Frm_Objednavky(IDSkupina, -1)

        If Form.ActiveForm IsNot Nothing Then
            If Form.ActiveForm.Modal = True Then
                frm.ShowDialog(Form.ActiveForm)
            Else
                frm.Show(Form.ActiveForm)
            End If
        Else
            frm.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' With ConfirmButton True the form is an ownerless modal picker: OK yields the ID_Skupina of
    ''' the grid's selected row, and any other result gives -1. With False the form is hosted like
    ''' the other windows and the method falls through to -1.
    ''' </summary>
    Public Function ShowUI_RezervaceDodavatel(ByVal IDDodavatel As Integer, ByVal ConfirmButton As Boolean) As Integer Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Skupina.ShowUI_RezervaceDodavatel
        Dim frm As New frmRezervaceDodavatel(IDDodavatel, ConfirmButton)
        If ConfirmButton = True Then
            Dim dr As DialogResult = frm.ShowDialog()
            If dr = DialogResult.OK Then
                Return frm.Grd.SelectedID("ID_Skupina")
            Else
                Return -1
            End If
        Else
            If Form.ActiveForm IsNot Nothing Then
                If Form.ActiveForm.Modal = True Then
                    frm.ShowDialog(Form.ActiveForm)
                Else
                    frm.Show(Form.ActiveForm)
                End If
            Else
                frm.ShowDialog()
            End If
        End If
        Return -1
    End Function
End Class
