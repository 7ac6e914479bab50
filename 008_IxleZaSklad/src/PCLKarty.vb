''' <summary>
''' Implements the stock-card interface by opening WinForms windows: the card form for an ID, and
''' reservation or order forms for a product or partner. Every display method picks hosting by one
''' rule: under a modal active form the new window is a dialog that form owns, under a modeless one
''' it is a modeless window that form owns, and with no active form it is an ownerless modal dialog.
''' Open first checks the user's setting for embedding into the main window. No state is kept
''' between calls.
''' </summary>
Public Class PCLKarty
    Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Karta
    ''' <summary>
    ''' Returns a fresh instance on every access rather than a shared one, which works because the
    ''' class holds no fields.
    ''' </summary>
    Public Shared ReadOnly Property GetNew As PCLKarty
        Get
            Return New PCLKarty
        End Get
    End Property
    Public Function Add(ByVal IDProdukt As Integer, ByVal IDSklad As Integer) As Integer Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Karta.Add
        Ixleza.Controls.UI.MsgboxTranslated("(none)", MsgBoxStyle.OkOnly, Nothing, "")
    End Function

    ''' <summary>
    ''' Returns True in every branch, so callers cannot tell how the card was hosted or whether the
    ''' user saved anything; after an embedded or modeless Show it returns before the card closes.
    ''' </summary>
    Public Function Open(ByVal ID As Integer) As Boolean Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Karta.Open
        Dim frm As New frmSkladovaKarta(ID, False)
        ' The per-user setting, looked up by the logged-in user's ID, wins over the active-form
        ' check, so embedding ignores whether a modal dialog is open.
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
        Return True
    End Function

    Public Sub ShowUI_Rezervace(ByVal IDProdukt As Integer) Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Karta.ShowUI_Rezervace
        ' The product ID takes the second constructor slot; -1 fills the other two, which
        ' PCLSkupiny uses for a group and this class's partner variant for the partner.
        Dim frm As New Frm_Rezervace(-1, IDProdukt, -1)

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
    Public Sub ShowUI_RezervaceZakaznik(ByVal IDPartner As Integer) Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Karta.ShowUI_RezervaceZakaznik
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
    Public Sub ShowUI_Objednavky(ByVal IDProdukt As Integer) Implements Core.NETCore.Warehouse.SkladoveKarty.IxlezaInterface_Karta.ShowUI_Objednavky
        Dim frm As New Frm_Objednavky(-1, IDProdukt)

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
End Class
