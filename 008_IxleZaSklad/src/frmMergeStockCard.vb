' A dialog picks a warehouse and two product cards, then on OK merges the second card into the
' first. The constructor fills cboSklad and preselects the current session's warehouse. Both
' buttons only set DialogResult and close. The FormClosing handler does the work: it validates,
' resolves each product to its card in the chosen warehouse, and cancels the close on any failure
' so the user can correct the input.
Imports Core

Public Class frmMergeStockCard
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        NETCore.Warehouse.UI.SeznamSkladu(Me.cboSklad, New NETCore.Warehouse.UI.WarehouseListOptions With {.SelectID = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on every close, but does nothing unless OK was chosen, so Cancel or the window's close
    ''' box closes without merging.
    ''' </summary>
    Private Sub frmMergeStockCard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If Me.DialogResult = DialogResult.OK Then
            If ValidateForm() Then
                Dim CardKeepId As Integer = NETCore.Warehouse.SkladoveKarty.Karta.GetID(Me.CtlProductGroup1.IDPodprodukt, CType(Me.cboSklad.SelectedItem.DataValue, Integer), True)
                Dim CardForMergeId As Integer = NETCore.Warehouse.SkladoveKarty.Karta.GetID(Me.CtlProductGroup2.IDPodprodukt, CType(Me.cboSklad.SelectedItem.DataValue, Integer), True)

                ' A non-positive ID from either lookup counts as failure and keeps the dialog
                ' open.
                If (CardKeepId > 0) And (CardForMergeId > 0) Then
                    ' The product ID of the card being merged is read back from its card ID, and
                    ' chkUcto passes the user's checkbox choice.
                    NETCore.Produkty.Slucovani.SloucitKarty(CardKeepId, NETCore.Warehouse.SkladoveKarty.Karta.IDProdukt(CardForMergeId), CardForMergeId, Me.chkUcto.Checked, True)

                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Sloučení se nazdařilo.", MsgBoxStyle.Exclamation, Nothing, "")
                    e.Cancel = True
                End If
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the first picker before the second, so at most one message appears and focus moves to
    ''' the first empty picker.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Me.CtlProductGroup1.IDPodprodukt < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Naní zadána skladová karta.", MsgBoxStyle.Exclamation, Nothing, "")
            Me.CtlProductGroup1.Focus()
            Return False
        ElseIf Me.CtlProductGroup2.IDPodprodukt < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Naní zadána skladová karta ke sloučení.", MsgBoxStyle.Exclamation, Nothing, "")
            Me.CtlProductGroup2.Focus()
            Return False
        Else
            Return True
        End If
    End Function
End Class
