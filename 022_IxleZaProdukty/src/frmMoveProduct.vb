Imports Ixleza.Controls.UI

Public Class frmMoveProduct

    ''' <summary>
    ''' Kliknuti na tlacitko ok
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub IFormButton2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IFormButton2.Click
        ' This only asks to close. FormClosing validates and may keep the dialog open.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Kliknuti na tlacitko storno
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub IFormButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IFormButton1.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmMoveProduct_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Uzavirani formu
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmMoveProduct_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Checks run only when OK was pressed. Any other result closes the dialog without them.
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            ' IDSkupina below 1 means no card was chosen. The designer default is -1.
            If CtlProductGroup1.IDSkupina < 1 Then
                MsgboxTranslated("Není zadána karta.", vbExclamation, Nothing, "")
                e.Cancel = True
                ' Resetting the result to None along with e.Cancel keeps the dialog open, and a
                ' later close does not report OK.
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If

            If Not Core.NETCore.Produkty.Produkt.CanBeMoved(ID, CtlProductGroup1.IDSkupina) Then
                MsgboxTranslated("V cílové kartě se již produkt se stejným dodavatelem nachází.", vbExclamation, Nothing, "")
                e.Cancel = True
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        End If
    End Sub

    ''' <summary>
    ''' ID is the product being moved. FormClosing passes it to CanBeMoved.
    ''' </summary>
    Sub New(ByVal ID As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ID = ID
    End Sub
End Class
