' Creates and opens product records for the product interface this class implements. Add finds a
' supplier, asking the user when none is given, and refuses a group and supplier pair that already
' has a product. It then gets a new product ID and lets the add dialog confirm it; a cancelled
' dialog, or an error before confirmation, deletes that ID again. The confirmed card, like the one
' Open shows, goes into the main window when the user's setting asks for it, and otherwise follows
' the modality of the active form. AddSuplierCode stores a supplier's code for an existing
' product.
Imports Core
Imports Core.NETCore.SystemEnums
Imports Core.NETCore.Database
Imports Core.NETCore.Produkty.Produkt
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Core.Ciselniky
Imports Core.Ciselniky.NETCore.Mena
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core.Produkty.Validace
Imports IxleZa.Produkty.Skupina
Public Class PCLProdukty
    Implements Core.NETCore.Produkty.IxlezaInterface_Produkt
    ''' <summary>
    ''' Each read returns a fresh instance, so no state is shared between calls.
    ''' </summary>
    Public Shared ReadOnly Property GetNew() As PCLProdukty
        Get
            Return New PCLProdukty
        End Get
    End Property
    ''' <summary>
    ''' Passing -1 as the supplier makes the full overload ask the user to pick one.
    ''' </summary>
    Public Function Add(ByVal IDSkupina As Integer, ByVal Open As Boolean) As Integer Implements NETCore.Produkty.IxlezaInterface_Produkt.Add
        Return Add(IDSkupina, -1, Open)
    End Function
    Public Function Add(ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer, ByVal Open As Boolean) As Integer Implements NETCore.Produkty.IxlezaInterface_Produkt.Add
        Dim NewID As Integer = -1
        Dim Ulozeno As Boolean = False
        Try
            ' -1 means no supplier was given; if the user also cancels the picker, -1 comes back
            ' and the method stops with -1.
            If IDDodavatel = -1 Then IDDodavatel = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
            If IDDodavatel = -1 Then Return -1
            ' If this lookup with False gives an ID above zero, a product for this group and
            ' supplier is already present, so the user is told and nothing is created.
            Dim Ex As Integer = Core.NETCore.Produkty.Produkt.GetID(IDSkupina, IDDodavatel, False)
            If Ex > 0 Then
                MsgboxTranslated(Translator.LocalizedString(876), MsgBoxStyle.Information, Nothing, "")
                Return -1
            End If
            ' This call passes True, and its ID is the one deleted below if the dialog is
            ' cancelled or an error happens before confirmation.
            NewID = Core.NETCore.Produkty.Produkt.GetID(IDSkupina, IDDodavatel, True)
            Dim F As New frmAddProdukt(NewID, IDSkupina, IDDodavatel)
            If F.ShowDialog <> DialogResult.OK Then
                Core.NETCore.Produkty.Produkt.Delete(NewID, False, False, True)
                Return -1
            End If
            ' From here the product counts as saved, so a failure while opening its card must no
            ' longer delete it.
            Ulozeno = True
            If Open Then
                Dim K As New Karta_Produktu(NewID, IDSkupina, IDDodavatel, True)
                ' Main-window hosting is a per-user setting. Otherwise a modal active form gets a
                ' modal card owned by it, a modeless one gets an owned modeless card, and with no
                ' active form the card is shown modally on its own.
                If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
                    MainForm.GetNew.AddForm(K)
                Else
                    If Form.ActiveForm IsNot Nothing Then
                        If Form.ActiveForm.Modal Then
                            K.ShowDialog(Form.ActiveForm)
                        Else
                            K.Show(Form.ActiveForm)
                        End If
                    Else
                        K.ShowDialog()
                    End If
                End If
            End If
            Return NewID
        Catch ex As Exception
            MsgboxTranslated(Translator.LocalizedString(875) & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
            ' Errors during cleanup are swallowed, so the caller still receives -1 after the error
            ' message.
            Try
                If NewID > 0 AndAlso Not Ulozeno Then Core.NETCore.Produkty.Produkt.Delete(NewID, False, False, True)
            Catch
            End Try
            Return -1
        End Try
    End Function
    Public Function AddSuplierCode(ByVal IDProdukt As Integer) As Integer Implements NETCore.Produkty.IxlezaInterface_Produkt.AddSuplierCode
        Dim Fr As New addSupplierCode(IDProdukt)
        ' A cancelled dialog returns -1. On OK the product's group and supplier are read back, the
        ' code is stored with the brand and prefix typed in, and the result of that call is
        ' returned.
        If Fr.ShowDialog = DialogResult.OK Then
            Dim c As Integer = Core.NETCore.Produkty.Produkt.IDSkupina(IDProdukt)
            Dim d As Integer = Core.NETCore.Produkty.Produkt.IDDodavatel(IDProdukt)

            Return Core.NETCore.Prevodniky.Minicross.Add(d, c, Fr.TxtCiziKod.Text, "", "", 1, Fr.txtZnacka.Text, Fr.txtPrefix.Text, 1)

        End If
        Return -1
    End Function
    Public Sub Open(ByVal ID As Integer) Implements NETCore.Produkty.IxlezaInterface_Produkt.Open
        ' Calling DoEvents on both sides of SetCursor lets the wait cursor be painted before the
        ' card is built. The same pair at the end restores the default cursor, which for a modal
        ' card happens only after it is closed.
        System.Windows.Forms.Application.DoEvents()
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()
        Try
            Dim K As New Karta_Produktu(ID)
            If Core.Settings.User.WelcomePage.OtevritFormularUvnitrHlavnihoOkna(CurrentConnection.mdCurrent.User.ID) Then
                MainForm.GetNew.AddForm(K)
            Else
                If Form.ActiveForm IsNot Nothing Then
                    If Form.ActiveForm.Modal Then
                        K.ShowDialog(Form.ActiveForm)
                    Else
                        K.Show(Form.ActiveForm)
                    End If
                Else
                    K.ShowDialog()
                End If
            End If

        Catch ex As Exception
            ' Errors are reported here instead of being rethrown, so the cursor is still reset
            ' below.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
        System.Windows.Forms.Application.DoEvents()
        MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub
End Class
